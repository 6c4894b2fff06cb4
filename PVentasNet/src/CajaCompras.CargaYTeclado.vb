' Drives barcode entry of purchase lines on the CajaCompras form. Enter in the code box runs
' Carga, which reloads the article table, finds the article and fills the Reg* fields and the
' Buff* display boxes. A 13-character code that starts with Digitos, while the scale setting is
' on, is read as a weighed-item label: its first 7 characters pick the article and characters 8 to
' 12 carry an amount. Enter then moves from unit price to quantity, and Enter on the total calls
' CargarCompra. Modo, Local, RegPrecioCompra and the other Reg* fields are form state shared by
' all these handlers, so the order in which they run matters. Teclas maps function and Ctrl keys
' to form actions, Iniciar blanks the entry boxes, and GuardarCompra runs payment and then
' numbering.
Option Explicit On
Imports System.Data.OleDb


Partial Friend Class CajaCompras
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Looks up the current code. Any exception from the database or a conversion is caught at the
    ''' end and only shown in a message box, so fields set before the failure keep their new values.
    ''' </summary>
    Public Sub Carga()
        Try
            ' Shows the quantity left by the previous line (Iniciar sets it to 1); a weighed label
            ' below overwrites it.
            BuffCantidad.Text = CStr(RegCantidad)
            ' Enter in an empty code box while an article is still displayed calls CargarCompra
            ' instead of doing a lookup.
            If BuffArticulo.Text <> "" And CodigoBarras.Text = "" Then
                CargarCompra()
            End If

            If CodigoBarras.Text <> "" Then
                ' The table is refilled on every lookup, so each scan sees the current database
                ' rows rather than an earlier copy.
                ArticulosdbDatatable.Clear()
                ArticulosdbAdapter.Fill(ArticulosdbDatatable)
                'CONFIGURAR LA PRIMARY KEY DE DATATABLE ArticulosdbDataTable para poder hacer la busqueda
                Dim Columnas(1) As DataColumn
                ' Find below matches on this column only, so CodBarras values must be unique and
                ' non-null or setting the key throws.
                Columnas(0) = ArticulosdbDatatable.Columns("CodBarras")
                ArticulosdbDatatable.PrimaryKey = Columnas

                With ArticulosdbDatatable.Rows
                    ' Local must start False on every lookup because the later branches test it to
                    ' decide how the code is read.
                    Local = False
                    ' 13 characters with SelModo off counts as a scan (Modo False). Anything else,
                    ' such as a short code typed by hand, is manual entry (Modo True), which
                    ' changes which fields are filled and how the total is taken.
                    If CodigoBarras.Text.Length = 13 And Not SelModo Then
                        If My.Settings.UsarBalanzaImpresora And CodigoBarras.Text.StartsWith(Trim(Digitos)) Then Local = True
                        If Local Then
                            ' For a label such as 2001234012505 the article is found by 2001234,
                            ' and the remaining digits carry the amount.
                            ArticulosdbDataRow = .Find(CodigoBarras.Text.Substring(0, 7))
                        Else
                            ArticulosdbDataRow = .Find(CodigoBarras.Text)
                        End If
                        Modo = False
                    Else
                        ArticulosdbDataRow = .Find(CodigoBarras.Text)
                        Modo = True
                    End If
                End With

                If Not IsNothing(ArticulosdbDataRow) Then
                    With ArticulosdbDataRow
                        If Local Then
                            ' A label keeps the full scanned code as RegCodBarras, so the amount
                            ' stays with the line; normal articles use the stored code.
                            RegCodBarras = CodigoBarras.Text
                        Else
                            RegCodBarras = CStr(.Item("CodBarras"))
                        End If
                        If .Item("Imagen") Is DBNull.Value Then
                            ImagenPic.Image = Nothing
                        Else
                            ImagenPic.Image = BytesAImagen(.Item("Imagen"))
                        End If

                        RegSeccion = CStr(.Item("CodSeccion"))
                        RegRubro = CStr(.Item("CodRubro"))
                        RegCodMarca = CLng(.Item("CodMarca"))
                        RegDescripcion = CStr(.Item("Descripcion2"))
                        ' Both descriptions are cut to their first 100 characters and then
                        ' trimmed.
                        RegDescripcion = Trim$(Mid(RegDescripcion, 1, 100))
                        RegProducto = CStr(.Item("Descripcion"))
                        RegProducto = Trim$(Mid(RegProducto, 1, 100))
                        RegCodUnidad = CInt(.Item("CodUnidad"))
                        RegUnidad = CStr(.Item("Unidad"))
                        ' Null contents and a null cost become 0. Stock, IVA, CodMarca and the
                        ' other fields are converted directly, so a null there ends in the Catch.
                        RegContenido = CStr(IIf(IsDBNull(.Item("CantidadXUnidad")), 0, .Item("CantidadXUnidad")))
                        RegStock = CSng(.Item("Stock"))
                        ' Porcentaje is a percent, so 100 gives a factor of 1.
                        RegPorcentaje = CSng(CDbl(Porcentaje.Text) / 100.0#)
                        RegCosto = CDec(IIf(IsDBNull(.Item("Costo")), 0, .Item("Costo")))
                        If Local Then
                            ' Formatting with "C" & D and reading the text back rounds the cost to
                            ' D decimals.
                            If CDec(Format(.Item("Costo"), "C" & D)) > 0 Then
                                RegPrecioUnitario = CDec(Format(.Item("Costo"), "C" & D))
                                ' Characters 8-10 and 11-12 are joined with a comma decimal, which
                                ' CDbl reads under the current culture. Quantity is that amount
                                ' divided by the unit cost: 012 and 50 give 12,50, and a cost of
                                ' 5,00 gives 2,500.
                                RegCantidad = CSng(CDec(Format(CDbl(CodigoBarras.Text.Substring(7, 3) & "," & CodigoBarras.Text.Substring(10, 2)), "0.000")) / RegPrecioUnitario)
                                BuffCantidad.Text = Format(RegCantidad, "0.000")
                            Else
                                ' With no cost on file, the label amount itself becomes the unit
                                ' price and the quantity is left as it was.
                                RegPrecioUnitario = CDec(Format(CDbl(CodigoBarras.Text.Substring(7, 3) & "," & CodigoBarras.Text.Substring(10, 2)), "C" & D))
                            End If
                        Else
                            RegPrecioUnitario = CDec(Format(.Item("Costo"), "C" & D))
                        End If
                        RegIVA = CSng(.Item("IVA"))
                        ' The line total is quantity × unit price × percent / 100, rounded to D
                        ' decimals; for example 2,5 × 5,00 × 100 / 100 = 12,50.
                        RegPrecioCompra = CDec(Format(RegCantidad * RegPrecioUnitario * CDbl(Porcentaje.Text) / 100.0#, "C" & D))
                        RegTipoFactura = TipoFacturaImpresionItem
                        RegCodOperacion = "+"c

                        ' In manual entry the fields are filled for editing and focus goes to the
                        ' unit price. Two high beeps plus the system sound tell this mode apart
                        ' from a scan.
                        If Modo Then
                            BuffArticulo.Text = CStr(.Item("Descripcion2"))
                            BuffStock.Text = CStr(.Item("Stock"))
                            BuffUnidad.Text = CStr(.Item("Unidad"))
                            BuffContenido.Text = CStr(IIf(IsDBNull(.Item("CantidadXUnidad")), 0, .Item("CantidadXUnidad")))
                            BuffPrecioUnidad.Text = Format(.Item("Costo"), "N" & D)
                            BuffPrecio.Text = Format(RegPrecioCompra, "N" & D)
                            BuffCodigo.Text = RegCodBarras
                            BuffPrecioUnidad.Focus()
                            For n As Integer = 1 To 2
                                Console.Beep(1020, 100)
                            Next
                            System.Media.SystemSounds.Beep.Play()
                        Else
                            BuffArticulo.Text = CStr(.Item("Descripcion2"))
                            BuffStock.Text = CStr(.Item("Stock"))
                            BuffUnidad.Text = CStr(.Item("Unidad"))
                            BuffContenido.Text = CStr(IIf(IsDBNull(.Item("CantidadXUnidad")), 0, .Item("CantidadXUnidad")))
                            If Local Then
                                BuffPrecioUnidad.Text = Format(RegPrecioUnitario, "N" & D)
                            Else
                                BuffPrecioUnidad.Text = Format(.Item("Costo"), "N" & D)
                            End If
                            If Local Then
                                ' For a label, the total shown and stored is the label amount
                                ' itself, not quantity × price, so rounding in the quantity does
                                ' not change the amount charged.
                                BuffPrecio.Text = CStr(CDec(Format(CDbl(CodigoBarras.Text.Substring(7, 3) & "," & CodigoBarras.Text.Substring(10, 2)), "N" & D)))
                                RegPrecioCompra = CDec(Format(CDbl(CodigoBarras.Text.Substring(7, 3) & "," & CodigoBarras.Text.Substring(10, 2)), "N" & D))
                            Else
                                BuffPrecio.Text = Format(RegPrecioCompra, "N" & D)
                            End If
                            Local = False
                            BuffCodigo.Text = RegCodBarras
                            BuffPrecioUnidad.Focus()
                            Console.Beep(880, 100)
                            If Local Then
                                CodigoBarras.Text = ""
                                BuffArticulo.Text = ""
                                BuffStock.Text = ""
                                BuffPrecioUnidad.Text = ""
                                BuffPrecio.Text = ""
                                BuffUnidad.Text = ""
                                BuffContenido.Text = ""
                                BuffCodigo.Text = ""
                                Porcentaje.Text = CStr(100)
                            End If
                        End If
                    End With
                Else
                    ' Unknown code: the text is selected so the next scan replaces it, the display
                    ' is cleared, and the article search opens, the same as pressing F8.
                    CodigoBarras.SelectionStart = 0
                    CodigoBarras.SelectionLength = Len(CodigoBarras.Text)
                    BuffArticulo.Text = ""
                    BuffStock.Text = ""
                    BuffPrecioUnidad.Text = ""
                    BuffPrecio.Text = ""
                    BuffUnidad.Text = ""
                    BuffContenido.Text = ""
                    BuffCodigo.Text = ""
                    Porcentaje.Text = CStr(100)
                    BotArticulos_Click(BotArticulos, New System.EventArgs())
                End If
            End If
        Catch excp As Exception
            MsgBox(excp.Message)
        End Try
    End Sub

	Private Sub CodigoBarras_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CodigoBarras.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			' Enter in the code box starts the lookup; any other key only edits the text.
			Carga()
		End If
	End Sub
	
	Private Sub Porcentaje_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Porcentaje.TextChanged
		Dim Res As Boolean
		Res = vali.ValidaDbPos(Porcentaje)
		
		' An empty box is set back to 100, which raises TextChanged again, this time with a valid
		' value.
		If Porcentaje.Text = "" Then
			Porcentaje.Text = "100"
		End If
		
		' A lone "-" is skipped because CDbl cannot read it. Only RegPorcentaje and
		' RegPrecioCompra are updated here; BuffPrecio keeps its text until the unit price
		' changes.
		If Porcentaje.Text <> "" And Porcentaje.Text <> "-" And BuffPrecioUnidad.Text <> "" And BuffCantidad.Text <> "" Then
			RegPorcentaje = CSng(CDbl(Porcentaje.Text) / 100.0#)
			RegPrecioCompra = CDec(Format(CDbl(BuffCantidad.Text) * CDbl(BuffPrecioUnidad.Text) * CDbl(Porcentaje.Text) / 100.0#, "C" & D))
		End If
	End Sub
	
	Private Sub Porcentaje_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Porcentaje.Enter
		Porcentaje.SelectionStart = 0
		Porcentaje.SelectionLength = Len(Porcentaje.Text)
	End Sub
	
	Private Sub Porcentaje_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Porcentaje.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			CodigoBarras.Focus()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		' A key code of 0 is marked Handled so the box ignores it; every other key passes through
		' unchanged.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub BuffStock_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffStock.TextChanged
		' Any change to the stock text, as Carga makes, runs the validation on BuffCantidad.
		Res = vali.ValidaDbPos(BuffCantidad)
	End Sub

	Private Sub BuffStock_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles BuffStock.KeyDown
	End Sub
	
	Private Sub BuffPrecioUnidad_KeyDown(ByVal sender As Object, ByVal EventArgs As System.Windows.Forms.KeyEventArgs) Handles BuffPrecioUnidad.KeyDown
		Dim KeyCode As Short = EventArgs.KeyCode

		' This only warns, and Enter still goes on. Mid is 1-based, so the text from position
		' Divisa.Length onward is measured. With a one-character Divisa that is the whole text,
		' and 123456789 (9 characters) triggers the warning.
		If KeyCode = System.Windows.Forms.Keys.Return And Mid(BuffPrecioUnidad.Text, Divisa.Length).Length > 8 Then
			MsgBox("Posible Error en Precios")
		End If

		If KeyCode = System.Windows.Forms.Keys.Return And BuffPrecioUnidad.Text <> "" Then
			' A zero price is rejected with a message, and focus stays on this box.
			If CDbl(BuffPrecioUnidad.Text) = 0 Then
				MsgBox("¡El Precio no puede ser cero!")
				BuffPrecioUnidad.Focus()
			End If
		End If
	End Sub

	Private Sub BuffPrecioUnidad_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffPrecioUnidad.TextChanged
		Dim Res As Boolean
		' Runs on every change, including when Carga or Iniciar set the text.
		Res = vali.ValidaDbPesos(BuffPrecioUnidad)

		' Quantity defaults to 1 so that a total can be computed as soon as a price is typed.
		If BuffCantidad.Text = "" Then
			BuffCantidad.Text = "1"
		End If

		If BuffCantidad.Text <> "" And BuffCantidad.Text <> "-" Then
			RegCantidad = CSng(BuffCantidad.Text)
			If BuffPrecioUnidad.Text <> "" And BuffPrecioUnidad.Text <> "-" Then
				' The total is recomputed on each keystroke and shown; quantity 3, price 2,50 and
				' percent 100 give 7,50.
				RegPrecioCompra = CDec(Format(CDbl(BuffCantidad.Text) * CDbl(BuffPrecioUnidad.Text) * CDbl(Porcentaje.Text) / 100.0#, "C" & D))
				BuffPrecio.Text = CStr(RegPrecioCompra)
			End If
		End If

	End Sub

	Private Sub BuffPrecioUnidad_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffPrecioUnidad.Enter
		BuffPrecioUnidad.SelectionStart = 0
		BuffPrecioUnidad.SelectionLength = Len(BuffPrecioUnidad.Text)
	End Sub
	
	Private Sub BuffPrecioUnidad_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles BuffPrecioUnidad.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii = System.Windows.Forms.Keys.Return And BuffPrecioUnidad.Text <> "" Then
			RegPrecioUnitario = CDec(BuffPrecioUnidad.Text)
			
			Dim Res As Boolean
			Res = vali.ValidaDbPesos(BuffPrecioUnidad)
			
			' The total is recomputed here only in manual mode; after a scan, the total set by
			' Carga stays. Either way, Enter moves on to the quantity.
			If Modo And BuffPrecioUnidad.Text <> "" And BuffCantidad.Text <> "" Then
				BuffPrecio.Text = Format(CDbl(BuffCantidad.Text) * CDbl(BuffPrecioUnidad.Text) * CDbl(Porcentaje.Text) / 100.0#, "C" & D)
				RegPrecioCompra = CDec(Format(CDbl(BuffCantidad.Text) * CDbl(BuffPrecioUnidad.Text) * CDbl(Porcentaje.Text) / 100.0#, "C" & D))
				
				BuffCantidad.Focus()
			Else
				BuffCantidad.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub BuffPrecio_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffPrecio.TextChanged
		Res = vali.ValidaDbPesos(BuffPrecio)
	End Sub
	
	Private Sub BuffPrecio_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffPrecio.Enter
		BuffPrecio.SelectionStart = 0
		BuffPrecio.SelectionLength = Len(BuffPrecio.Text)
	End Sub
	
	Private Sub BuffPrecio_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles BuffPrecio.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			' With no article loaded (BuffCodigo empty), Enter just goes back to the code box.
			If BuffCodigo.Text = "" Then
				CodigoBarras.Focus()
				Exit Sub
			End If

			' In manual mode the total typed in this box overrides the computed one; typing 10 for
			' a 3 × 2,50 line charges 10.
			If Modo And BuffPrecio.Text <> "" Then
				RegPrecioCompra = CDec(BuffPrecio.Text)
			End If
			
			' Modo is turned off before CargarCompra runs, so CargarCompra and the later handlers
			' see scan mode until the next lookup sets it again.
			Modo = False
			
			CargarCompra()
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Each key is tested in its own If rather than ElseIf, and Control is the modifier flag
	''' supplied by the caller. Both parameters are only read.
	''' </summary>
	Public Sub Teclas(ByRef KeyCode As System.Windows.Forms.Keys, ByRef Control As Boolean)
		If KeyCode = System.Windows.Forms.Keys.F9 Then
			' F9 saves the purchase and then resets the entry (see JRBtnNet9_Click).
			JRBtnNet9_Click(JRBtnNet9, New System.EventArgs())
		End If
		If KeyCode = System.Windows.Forms.Keys.F5 Then
			JRBtnNet8_Click(JRBtnNet8, New System.EventArgs())
		End If
		If KeyCode = System.Windows.Forms.Keys.F6 Then
			JRBtnNet7_Click(JRBtnNet7, New System.EventArgs())
		End If
		If KeyCode = System.Windows.Forms.Keys.F10 Then
			JrBtnNet18_Click(JrBtnNet18, New System.EventArgs())
		End If
		If KeyCode = System.Windows.Forms.Keys.F8 Then
			BotArticulos_Click(BotArticulos, New System.EventArgs())
		End If
		' Ctrl with keypad /, 7 or 5 jumps to the percentage box.
		If (KeyCode = System.Windows.Forms.Keys.Divide And Control) Or (KeyCode = System.Windows.Forms.Keys.D7 And Control) Or (KeyCode = System.Windows.Forms.Keys.D5 And Control) Then Porcentaje.Focus()
		If (KeyCode = System.Windows.Forms.Keys.L And Control) Then
			' Ctrl+L colours the grid selection red before focusing the grid, matching
			' DataGrid1_GotFocus.
			DataGrid1.DefaultCellStyle.SelectionBackColor = Color.Red
			DataGrid1.Focus()
		End If
		If (KeyCode = System.Windows.Forms.Keys.P And Control) Then BuffPrecioUnidad.Focus()
		If (KeyCode = System.Windows.Forms.Keys.K And Control) Or (KeyCode = System.Windows.Forms.Keys.Print) Then BuffCantidad.Focus()
		' RegCodOperacion is set back to '+' on every call, whatever the key.
		RegCodOperacion = "+"c
		If KeyCode = System.Windows.Forms.Keys.Escape Then
			Iniciar()
		End If
		If KeyCode = System.Windows.Forms.Keys.F12 Then
			Me.Close()
		End If
		If KeyCode = System.Windows.Forms.Keys.F4 Then
			Compradores_Click(Compradores, New System.EventArgs())
		End If
		If (KeyCode = System.Windows.Forms.Keys.Z And Control) Then
			' Ctrl+Z shows the current article image in the Zoom dialog, which is disposed once it
			' closes.
			Zoom.Image1.Image = ImagenPic.Image
			Zoom.ShowDialog()
			Zoom.Dispose()
		End If
	End Sub
	
	''' <summary>
	''' Returns the entry area to a blank state, with percentage 100 and quantity 1. Clearing
	''' BuffPrecioUnidad and setting Porcentaje fire their TextChanged handlers, which skip the
	''' recalculation because the price box is empty.
	''' </summary>
	Public Sub Iniciar()
		CodigoBarras.Text = ""
		BuffArticulo.Text = ""
		BuffStock.Text = ""
		BuffPrecioUnidad.Text = ""
		BuffPrecio.Text = ""
		BuffUnidad.Text = ""
		BuffContenido.Text = ""
		BuffCodigo.Text = ""
		ImagenPic.Image = Nothing
		FechaCaducidad.Text = ""
		Porcentaje.Text = CStr(100)
		RegCantidad = CSng(1)
		BuffCantidad.Text = CStr(RegCantidad)
		CodigoBarras.Focus()
	End Sub
	
	Private Sub DataGrid1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid1.DataError
		MsgBox("Error en Grilla")
		' After the message, Ctrl+Z is sent as keystrokes to whichever control has focus.
		System.Windows.Forms.SendKeys.Send("^Z")
	End Sub
	
	Private Sub DataGrid1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.GotFocus
		' The red selection marks that the grid has the keyboard; LostFocus restores the system
		' highlight colour.
		DataGrid1.DefaultCellStyle.SelectionBackColor = Color.Red
	End Sub
	
	Private Sub DataGrid1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.LostFocus
		DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
	End Sub
	Private Sub JRBtnNet3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Impresion()
	End Sub
	
	Private Sub JRBtnNet2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Documento()
	End Sub
	
	Private Sub Compradores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Compradores.Click
		Vendedor()
	End Sub
	
	Private Sub JRBtnNet9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JRBtnNet9.Click
		' Iniciar runs after GuardarCompra even when GuardarCompra returns early or the payment is
		' not completed.
		GuardarCompra()
		Iniciar()
	End Sub
	
	Private Sub JRBtnNet8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JRBtnNet8.Click
		EliminarCompras()
	End Sub
	
	Private Sub JRBtnNet7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JRBtnNet7.Click
		CancelarCompra()
	End Sub
	
	Private Sub CajaCompras_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
		Try
			' After the grid is set up and the total is recomputed from zero, the first cell of
			' the last row is selected so the latest line is the selected one.
			ConfigGrid()
			RegPrecioTotalCompras = 0
			Sumar()
			
			If DataGrid1.RowCount > 0 Then
				DataGrid1.ClearSelection()
				DataGrid1.Rows(DataGrid1.RowCount - 1).Cells.Item(0).Selected = True
			End If
			CodigoBarras.Focus()
		Catch excp As Exception
			MsgBox(excp.Message)
		End Try
	End Sub
	
	Public Sub GuardarCompra()
		Try
			' There is nothing to save if the working table has no rows.
			If CajadbDataTable.Rows.Count = 0 Then
				MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
				Exit Sub
			End If
			' Pagado is cleared before the modal PagoCompras dialog opens, so the save goes on
			' only if Pagado is True when the dialog returns.
			Pagado = False
			PagoCompras.ShowDialog()
			PagoCompras.Dispose()
			
			' DoEvents lets pending window messages run once the dialog has closed.
			DoEvents()
			If Pagado Then
				CambiarCursor()
				' The next number is computed and stored before BorrarCompras clears the lines.
				' The caption pads it to six digits, so 42 shows as Compra Nº 000042.
				NroCompra = CalcularUltimoNumeroDeCompra(NroCompra)
				GuardarNroCompra(NroCompra)
				Compra.Texto = "Compra Nº " & Format$(NroCompra, "000000")
				BorrarCompras()
				MOk()
			End If
			CodigoBarras.Focus()
		Catch excp As Exception
			MsgBox(excp.Message)
		End Try
	End Sub
End Class
