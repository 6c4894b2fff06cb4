' Saves an article record from the form and handles the form's keyboard shortcuts and field edits.
' CmdUpdate_Click checks the required fields and fills in defaults. It then builds a parameterized
' OleDb INSERT or UPDATE, chosen by ABMsel, runs it on the shared dbConnection, and returns the
' form to browse mode with the fields read-only and the list reloaded through CargaArticulos. Each
' field's KeyDown handler passes a fixed index plus the key code to Teclas, which maps F8/F9 to
' add or edit actions for that field and also handles Escape, F12, Enter and Z. TextChanged
' handlers validate input through vali and reload lookups; PorcentajeUtilidad recomputes
' PrecioFactura from Costo.
Imports System.Data.OleDb
Partial Class ABMArticulos
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ABMsel must be 1 (insert) or 2 (update) before this runs. Every error from parsing,
    ''' conversion or the database lands in the single Catch, which leaves the form in edit mode so
    ''' the user can correct and retry.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        Dim SQL As New OleDbCommand
        Dim IDParameter, FecParameter, varParameter, varParameter2 As OleDbParameter

        SQL.CommandType = CommandType.Text
        Try

            ' These are the mandatory fields. Seccion, Proveedor, the second and third
            ' margin/price pairs, Observaciones and the expiry date may be empty; they fall back
            ' to 0 or DBNull further down.
            If CodigoBarras.Text = "" Or CodigoRubro.Text = "" Or CodigoMarca.Text = "" Or TextoDescripcion.Text = "" Or CodigoUnidad.Text = "" Or CodigoEnvase.Text = "" Or CantidadPorUnidad.Text = "" Or CantidadStock.Text = "" Or Costo.Text = "" Or PorcentajeUtilidad.Text = "" Or PrecioFactura.Text = "" Or PorcentajeIVA.Text = "" Then
                MsgBox("¡Debe completar los Campos Coloreados!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            ' The defaults (minimum 0, order quantity 1) are written back into the textboxes, so
            ' the user sees the values that get stored.
            If StockMinimo.Text = "" Then
                StockMinimo.Text = "0"
            End If
            If StockPedido.Text = "" Then
                StockPedido.Text = 1
            End If

            Select Case ABMsel
                Case 1
                    ' OleDb binds the ? placeholders by position, not by parameter name. The
                    ' Parameters.Add calls below must follow this exact column order, and adding,
                    ' removing or reordering a column means changing both the SQL and the Add
                    ' sequence together.
                    SQL.CommandText = "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, StockMinimo, StockPedido, FechaPedido, Costo, CantidadXUnidad, Utilidades, PrecioFactura, Utilidades2, PrecioFactura2, Utilidades3, PrecioFactura3, IVA, CodProveedor, ArticuloActivo, Imagen, Observaciones, [Fecha Caducidad]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                    SQL.Parameters.Clear()

                    ' The code is trimmed and cut to 13 characters to fit the parameter size; a
                    ' 15-character entry stores only its first 13.
                    SQL.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Mid(Trim(CodigoBarras.Text), 1, 13)
                    ' An empty section is stored as 0. The text values are converted to SmallInt
                    ' when the command runs, so non-numeric or out-of-range text fails at
                    ' ExecuteNonQuery and is reported by the Catch.
                    SQL.Parameters.Add("@CodSeccion", OleDbType.SmallInt).Value = IIf(CodigoSeccion.Text = "", 0, CodigoSeccion.Text)
                    SQL.Parameters.Add("@CodRubro", OleDbType.SmallInt).Value = CodigoRubro.Text
                    SQL.Parameters.Add("@CodMarca", OleDbType.SmallInt).Value = CodigoMarca.Text
                    SQL.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Mid(TextoDescripcion.Text, 1, 255)
                    SQL.Parameters.Add("@CodUnidad", OleDbType.SmallInt).Value = CodigoUnidad.Text
                    SQL.Parameters.Add("@CodEnvase", OleDbType.SmallInt).Value = CodigoEnvase.Text
                    SQL.Parameters.Add("@Stock", OleDbType.Double).Value = CantidadStock.Text
                    SQL.Parameters.Add("@StockMinimo", OleDbType.Double).Value = StockMinimo.Text
                    SQL.Parameters.Add("@StockPedido", OleDbType.Double).Value = StockPedido.Text
                    ' The masked order-date text is sent as-is and converted to a date by the
                    ' provider.
                    SQL.Parameters.Add("@FechaPedido", OleDbType.DBDate).Value = FechaPedidoMask.Text


                    SQL.Parameters.Add("@Costo", OleDbType.Currency).Value = Costo.Text
                    SQL.Parameters.Add("@CantidadXUnidad", OleDbType.WChar, 60).Value = Mid(CantidadPorUnidad.Text, 1, 60)
                    SQL.Parameters.Add("@Utilidades", OleDbType.Double).Value = PorcentajeUtilidad.Text

                    SQL.Parameters.Add("@PrecioFactura", OleDbType.Currency).Value = PrecioFactura.Text
                    SQL.Parameters.Add("@Utilidades2", OleDbType.Double).Value = IIf(PorcentajeUtilidad2.Text = "", 0, PorcentajeUtilidad2.Text)
                    SQL.Parameters.Add("@PrecioFactura2", OleDbType.Currency).Value = IIf(PrecioFactura2.Text = "", 0, PrecioFactura2.Text)
                    SQL.Parameters.Add("@Utilidades3", OleDbType.Double).Value = IIf(PorcentajeUtilidad3.Text = "", 0, PorcentajeUtilidad3.Text)
                    SQL.Parameters.Add("@PrecioFactura3", OleDbType.Currency).Value = IIf(PrecioFactura3.Text = "", 0, PrecioFactura3.Text)
                    SQL.Parameters.Add("@IVA", OleDbType.Single).Value = PorcentajeIVA.Text
                    SQL.Parameters.Add("@CodProveedor", OleDbType.SmallInt).Value = IIf(CodigoProveedor.Text = "", 0, CodigoProveedor.Text)
                    ' The ArticuloActivo column receives the checked state of the ArticuloAGranel
                    ' checkbox.
                    SQL.Parameters.Add("@ArticuloActivo", OleDbType.Boolean).Value = IIf(ArticuloAGranel.Checked = True, True, False)

                    ' An empty picture box stores DBNull, clearing any stored image; otherwise
                    ' InicioCarga.ImagenABytes supplies the bytes.
                    varParameter = New OleDbParameter("@imagen", OleDbType.VarBinary)

                      If ImagenPic.Image Is Nothing Then varParameter.Value = DBNull.Value _
                        Else varParameter.Value = InicioCarga.ImagenABytes(ImagenPic.Image)
                    SQL.Parameters.Add(varParameter)
                    SQL.Parameters.Add("@Observaciones", OleDbType.WChar, 255).Value = Mid(Trim(Observaciones.Text), 1, 255)
                    ' An empty expiry date is stored as NULL. Otherwise CDate parses the text with
                    ' the current culture, and invalid text throws into the Catch before anything
                    ' is executed.
                    FecParameter = New OleDbParameter("@FechaCaducidad", OleDbType.Date)
                    If FechaCaducidad.Text = "" Then
                        FecParameter.Value = DBNull.Value
                    Else
                        FecParameter.Value = CDate(FechaCaducidad.Text)
                    End If
                    SQL.Parameters.Add(FecParameter)

                Case 2
                    ' Same column list as the insert plus one extra trailing ?, the WHERE key.
                    ' Because the key is taken from Buscar rather than CodigoBarras, the barcode
                    ' itself can be edited: the old code finds the row and the new one is written.
                    SQL.CommandText = "UPDATE Articulos SET  Codbarras=?, CodSeccion=?, CodRubro=?, CodMarca=?, Descripcion=?, CodUnidad=?, CodEnvase=?, Stock=?, StockMinimo=?, StockPedido=?, FechaPedido=?, Costo=?, CantidadXUnidad=?, Utilidades=?, PrecioFactura=?, Utilidades2=?, PrecioFactura2=? , Utilidades3=?, PrecioFactura3=?, IVA=?, CodProveedor=?, ArticuloActivo=? , Imagen=?  , Observaciones=?, [Fecha Caducidad]=? where Codbarras=? "

                    SQL.Parameters.Clear()

                    SQL.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Mid(Trim(CodigoBarras.Text), 1, 13)
                    SQL.Parameters.Add("@CodSeccion", OleDbType.SmallInt).Value = IIf(CodigoSeccion.Text = "", 0, CodigoSeccion.Text)
                    SQL.Parameters.Add("@CodRubro", OleDbType.SmallInt).Value = CodigoRubro.Text
                    SQL.Parameters.Add("@CodMarca", OleDbType.SmallInt).Value = CodigoMarca.Text
                    SQL.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Mid(TextoDescripcion.Text, 1, 255)
                    SQL.Parameters.Add("@CodUnidad", OleDbType.SmallInt).Value = CodigoUnidad.Text
                    SQL.Parameters.Add("@CodEnvase", OleDbType.SmallInt).Value = CodigoEnvase.Text
                    SQL.Parameters.Add("@Stock", OleDbType.Double).Value = CantidadStock.Text
                    SQL.Parameters.Add("@StockMinimo", OleDbType.Double).Value = StockMinimo.Text
                    SQL.Parameters.Add("@StockPedido", OleDbType.Double).Value = StockPedido.Text
                    SQL.Parameters.Add("@FechaPedido", OleDbType.DBDate).Value = FechaPedidoMask.Text

                    SQL.Parameters.Add("@Costo", OleDbType.Currency).Value = Costo.Text
                    ' This parameter is named differently from the INSERT branch; only its
                    ' position matters.
                    SQL.Parameters.Add("@CantidadPorUnidad", OleDbType.WChar, 60).Value = Mid(CantidadPorUnidad.Text, 1, 60)
                    SQL.Parameters.Add("@Utilidades", OleDbType.Double).Value = PorcentajeUtilidad.Text
                    SQL.Parameters.Add("@PrecioFactura", OleDbType.Currency).Value = PrecioFactura.Text

                    SQL.Parameters.Add("@Utilidades2", OleDbType.Double).Value = IIf(PorcentajeUtilidad2.Text = "", 0, PorcentajeUtilidad2.Text)
                    SQL.Parameters.Add("@PrecioFactura2", OleDbType.Currency).Value = IIf(PrecioFactura2.Text = "", 0, PrecioFactura2.Text)
                    SQL.Parameters.Add("@Utilidades3", OleDbType.Double).Value = IIf(PorcentajeUtilidad3.Text = "", 0, PorcentajeUtilidad3.Text)
                    SQL.Parameters.Add("@PrecioFactura3", OleDbType.Currency).Value = IIf(PrecioFactura3.Text = "", 0, PrecioFactura3.Text)
                    SQL.Parameters.Add("@IVA", OleDbType.Single).Value = PorcentajeIVA.Text
                    SQL.Parameters.Add("@CodProveedor", OleDbType.SmallInt).Value = IIf(CodigoProveedor.Text = "", 0, CodigoProveedor.Text)
                    SQL.Parameters.Add("@ArticuloActivo", OleDbType.Boolean).Value = IIf(ArticuloAGranel.Checked = True, True, False)

                    varParameter2 = New OleDbParameter("@imagen", OleDbType.VarBinary)
                    If ImagenPic.Image Is Nothing Then varParameter2.Value = DBNull.Value _
                        Else varParameter2.Value = InicioCarga.ImagenABytes(ImagenPic.Image)
                    SQL.Parameters.Add(varParameter2)
                    SQL.Parameters.Add("@Observaciones", OleDbType.WChar, 255).Value = Mid(Trim(Observaciones.Text), 1, 255)
                    ' IDParameter holds the expiry date here, following the same empty-means-NULL
                    ' rule as the insert branch.
                    IDParameter = New OleDbParameter("@FechaCaducidad", OleDbType.Date)
                    If FechaCaducidad.Text = "" Then
                        IDParameter.Value = DBNull.Value
                    Else
                        IDParameter.Value = CDate(FechaCaducidad.Text)
                    End If
                    SQL.Parameters.Add(IDParameter)
                    ' The WHERE key is trimmed and cut to 13 characters the same way as the stored
                    ' code, so it can match it.
                    SQL.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Mid(Trim(Buscar.Text), 1, 13)

            End Select

            ' The shared connection is open only for the duration of the single command.
            SQL.Connection = dbConnection
            dbConnection.Open()
            SQL.ExecuteNonQuery()
            dbConnection.Close()

            ' After a successful save the form goes back to browse mode: no pending add or edit,
            ' the navigation buttons are visible again, and every data field plus the lookup add
            ' buttons are locked.
            ABMSel = 0
            ModoEdicion = False
            cmdAdd.Visible = True
            cmdModif.Visible = True
            cmdDelete.Visible = True
            cmdClose.Visible = True
            cmdUpdate.Visible = False
            cmdRefresh.Visible = False
            CodigoBarras.ReadOnly = True
            CodigoRubro.ReadOnly = True
            CodigoMarca.ReadOnly = True
            TextoDescripcion.ReadOnly = True
            CodigoUnidad.ReadOnly = True
            CodigoEnvase.ReadOnly = True
            CantidadStock.ReadOnly = True
            Costo.ReadOnly = True
            CantidadPorUnidad.ReadOnly = True
            PorcentajeUtilidad.ReadOnly = True
            PrecioFactura.ReadOnly = True
            PorcentajeUtilidad2.ReadOnly = True
            PrecioFactura2.ReadOnly = True
            PorcentajeUtilidad3.ReadOnly = True
            PrecioFactura3.ReadOnly = True
            CodigoProveedor.ReadOnly = True
            Observaciones.ReadOnly = True
            StockMinimo.ReadOnly = True
            StockPedido.ReadOnly = True
            CodigoSeccion.ReadOnly = True
            PorcentajeIVA.ReadOnly = True
            FechaCaducidad.ReadOnly = True
            FechaPedidoMask.ReadOnly = True

            ArticuloAGranel.Enabled = False
            BuscarCodigo.Enabled = True
            AddRubro.Enabled = False
            AddMarca.Enabled = False
            AddUnidad.Enabled = False
            AddProveedor.Enabled = False
            AddEnvase.Enabled = False
            AddDescripcion.Enabled = False
            AgregarImagen.Enabled = False
            BorrarImagen.Enabled = False
            AddSeccion.Enabled = False
            ' Buscar is unlocked and given the saved barcode before CargaArticulos runs, then
            ' focused for the next search.
            Buscar.ReadOnly = False
            Buscar.Text = CodigoBarras.Text
            CargaArticulos()
            Buscar.Focus()


        Catch ex As Exception
            ' Closing here releases the connection if the failure happened after Open. Calling
            ' Close on an already closed OleDbConnection does not throw.
            MsgBox(ex.Message)
            dbConnection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Index identifies the field the key came from: 0 Buscar, 2 rubro, 3 marca, 5 unidad, 6
    ''' envase, 22 proveedor, plus 4 and 223. F8 runs that field's Add handler and F9 its Edit
    ''' handler. An index with no matching branch, such as 14 from PorcentajeUtilidad, gets only the
    ''' form-wide keys below.
    ''' </summary>
    Sub Teclas(ByRef Index As Short, ByRef KeyCode As Short)

    If KeyCode = Keys.F8 And Index = 0 Then
        BuscarCodigo_Click(BuscarCodigo, New System.EventArgs())
    End If

    If KeyCode = Keys.F8 And Index = 2 Then
        AddRubro_Click(AddRubro, New System.EventArgs())
    End If
    If KeyCode = Keys.F8 And Index = 3 Then
        AddMarca_Click(AddMarca, New System.EventArgs())
    End If
    If KeyCode = Keys.F8 And Index = 5 Then
        AddUnidad_Click(AddUnidad, New System.EventArgs())
    End If
    If KeyCode = Keys.F8 And Index = 6 Then
        AddEnvase_Click(AddEnvase, New System.EventArgs())
    End If
    If KeyCode = Keys.F8 And Index = 22 Then
        AddProveedor_Click(AddProveedor, New System.EventArgs())
    End If
    If KeyCode = Keys.F8 And Index = 4 Then
        AddDescripcion_Click(AddDescripcion, New System.EventArgs())
    End If
    If KeyCode = Keys.F8 And Index = 223 Then
        AddSeccion_Click(AddSeccion, New System.EventArgs())
    End If


    If KeyCode = Keys.F9 And Index = 223 Then
        EditSeccion_Click(EditSeccion, New System.EventArgs())
    End If

    If KeyCode = Keys.F9 And Index = 2 Then
        EditRubro_Click(EditRubro, New System.EventArgs())
    End If
    If KeyCode = Keys.F9 And Index = 3 Then
        EditMarca_Click(EditMarca, New System.EventArgs())
    End If
    If KeyCode = Keys.F9 And Index = 5 Then
        EditUnidad_Click(EditUnidad, New System.EventArgs())
    End If
    If KeyCode = Keys.F9 And Index = 6 Then
        EditEnvase_Click(EditEnvase, New System.EventArgs())
    End If
    If KeyCode = Keys.F9 And Index = 22 Then
        EditProveedor_Click(EditProveedor, New System.EventArgs())
    End If

    ' Escape clears the search, reloads the articles, resets the order-date mask to a fixed value,
    ' and focuses CodigoBarras when editing or Buscar otherwise.
    If KeyCode = Keys.Escape Then
        Buscar.Text = ""
        CargaArticulos()
        FechaPedidoMask.Text = #10/10/2014 12:01:00 AM#
        If ModoEdicion = True Then CodigoBarras.Focus() Else Buscar.Focus()
    End If

    ' Setting KeyCode to 0 changes only the caller's local copy, because the KeyDown handlers pass
    ' locals rather than e.KeyCode.
    If KeyCode = Keys.F12 Then
        KeyCode = 0
        Me.Close()
    End If

    ' While editing, Enter acts like Tab and moves focus to the next control.
    If KeyCode = Keys.Enter And ModoEdicion = True Then
        SendKeys.Send("{TAB}")
    End If

    ' Z opens the zoom view, but only when no add or edit is in progress.
    If KeyCode = Keys.Z And ABMsel = 0 Then
        ' The zoom form is shown modally with the current picture and disposed once it closes.
        ' KeyCode Z matches the key regardless of Shift, so typing Z in Buscar while browsing also
        ' opens it.
        With Zoom
            .Image1.Image = ImagenPic.Image
            .ShowDialog()
            .Dispose()
        End With
    End If

    End Sub

    ''' <summary>
    ''' Buscar reports index 0, so F8 here runs BuscarCodigo_Click.
    ''' </summary>
    Private Sub Buscar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Buscar.KeyDown
        Dim Index As Short = 0
        Dim KeyCode As Short = e.KeyCode
        Teclas(Index, KeyCode)

    End Sub

    Private Sub Buscar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Buscar.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' ASCII 13 is Enter; pressing it in Buscar reloads the articles for the typed text.
        If KeyAscii = 13 Then
            CargaArticulos()
        End If
    End Sub

    Private Sub Buscar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buscar.TextChanged

    End Sub

    Private Sub ArticuloAGranel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArticuloAGranel.CheckedChanged
        ' The checkbox caption mirrors its state as Si or No.
        If ArticuloAGranel.Checked Then
            ArticuloAGranel.Text = "Si"
        Else
            ArticuloAGranel.Text = "No"
        End If
    End Sub

    ''' <summary>
    ''' Index 14 matches no F8/F9 branch in Teclas, so only Escape, F12, Enter and Z act here.
    ''' </summary>
    Private Sub PorcentajeUtilidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PorcentajeUtilidad.KeyDown
        Dim Index As Short = 14
        Dim KeyCode As Short = e.KeyCode
        Teclas(Index, KeyCode)
    End Sub

    Private Sub PorcentajeUtilidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PorcentajeUtilidad.TextChanged
        Try
            ' Validation runs on every change, before the price is recomputed. The recalculation
            ' happens only in edit mode and only when the needed fields are non-empty; a value
            ' CDec cannot parse shows its message instead.
            Res = vali.ValidaDb(PorcentajeUtilidad)
            ' Example with Costo 100, margin 30 and IVA 21. SinIVA gives 1.30 × 100 = 130.
            ' IVASimple adds the rates, giving (0.30 + 0.21 + 1) × 100 = 151. IVACompuesto
            ' multiplies them, giving 1.30 × 1.21 × 100 = 157.30. The result is formatted as
            ' currency text.
            If SinIVA.Checked = True Then
                If ModoEdicion = True And PorcentajeUtilidad.Text <> "" And Costo.Text <> "" Then
                    PrecioFactura.Text = Format((CDec(PorcentajeUtilidad.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
                End If

            Else
                ' If none of the three options is checked, PrecioFactura is left unchanged.
                If IVASimple.Checked = True Then
                    If ModoEdicion = True And PorcentajeUtilidad.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                        PrecioFactura.Text = Format((CDec(PorcentajeUtilidad.Text) / 100 + CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
                    End If
                Else
                    If IVACompuesto.Checked = True Then
                        If ModoEdicion = True And PorcentajeUtilidad.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                            PrecioFactura.Text = Format((CDec(PorcentajeUtilidad.Text) / 100 + 1) * (CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CodigoRubro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CodigoRubro.KeyDown
        Dim Index As Short = 2
        Dim KeyCode As Short = e.KeyCode
        Teclas(Index, KeyCode)
    End Sub

    Private Sub CodigoRubro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CodigoRubro.TextChanged
        ' Label10 is cleared in both branches; only a non-empty code goes on to CargaRubros. The
        ' Marca, Unidad, Envase and Proveedor handlers below follow the same pattern with their
        ' own label and loader.
        Res = vali.ValidaEn(CodigoRubro)
        If CodigoRubro.Text = "" Then
            Label10.Text = ""
        Else
            Label10.Text = ""
            CargaRubros()
        End If
    End Sub

    Private Sub CodigoMarca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CodigoMarca.KeyDown
        Dim Index As Short = 3
        Dim KeyCode As Short = e.KeyCode
        Teclas(Index, KeyCode)
    End Sub

    Private Sub CodigoMarca_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CodigoMarca.TextChanged
        ' Same pattern as CodigoRubro, using Label11 and CargaMarcas.
        Res = vali.ValidaEn(CodigoMarca)
        If CodigoMarca.Text = "" Then
            Label11.Text = ""
        Else
            Label11.Text = ""
            CargaMarcas()
        End If
    End Sub

    Private Sub CodigoUnidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CodigoUnidad.KeyDown
        Dim Index As Short = 5
        Dim KeyCode As Short = e.KeyCode
        Teclas(Index, KeyCode)
    End Sub

    Private Sub CodigoUnidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CodigoUnidad.TextChanged
        ' Same pattern, using Label12 and CargaUnidades.
        Res = vali.ValidaEn(CodigoUnidad)
        If CodigoUnidad.Text = "" Then
            Label12.Text = ""
        Else
            Label12.Text = ""
            CargaUnidades()
        End If
    End Sub

    Private Sub CodigoEnvase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CodigoEnvase.KeyDown
        Dim Index As Short = 6
        Dim KeyCode As Short = e.KeyCode
        Teclas(Index, KeyCode)
    End Sub

    Private Sub CodigoEnvase_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CodigoEnvase.TextChanged
        ' Same pattern, using Label13 and CargaEnvases.
        Res = vali.ValidaEn(CodigoEnvase)
        If CodigoEnvase.Text = "" Then
            Label13.Text = ""
        Else
            Label13.Text = ""
            CargaEnvases()
        End If
    End Sub

    Private Sub CodigoProveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CodigoProveedor.KeyDown
        ' Proveedor reports index 22, so F8 and F9 open the supplier add and edit handlers.
        Dim Index As Short = 22
        Dim KeyCode As Short = e.KeyCode
        Teclas(Index, KeyCode)
    End Sub

    Private Sub CodigoProveedor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CodigoProveedor.TextChanged
        ' Same pattern, using Label14 and CargaProveedores.
        Res = vali.ValidaEn(CodigoProveedor)
        If CodigoProveedor.Text = "" Then
            Label14.Text = ""
        Else
            Label14.Text = ""
            CargaProveedores()
        End If
    End Sub

End Class
