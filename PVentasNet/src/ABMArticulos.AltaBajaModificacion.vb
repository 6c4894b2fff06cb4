Partial Friend Class ABMArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CargaArticulos with an empty search blanks the fields and sets FechaPedidoMask, which the
    ''' insert needs. The VAT mode comes from the SinIVA and SumaIVA settings.
    ''' </summary>
    Private Sub ABMArticulos_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Read first: each Checked change runs EtiquetasUtilidades, which writes both settings.
        Dim Sin As Boolean = My.Settings.SinIVA
        Dim Suma As Boolean = My.Settings.SumaIVA
        SinIVA.Checked = Sin
        IVASimple.Checked = Not Sin And Suma
        IVACompuesto.Checked = Not Sin And Not Suma
        EtiquetasUtilidades()
        CargaArticulos()
    End Sub

    Private Sub ABMArticulos_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' While editing, focus stays with the field a look-up dialog has just filled.
        If Not ModoEdicion Then Buscar.Focus()
    End Sub
    Private Sub ABMArticulos_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Deactivate
    End Sub
    Private Sub ABMArticulos_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        InicioCarga.MOk()
    End Sub

    ''' <summary>
    ''' The margin labels say whether the price adds VAT, and the chosen mode is kept in the
    ''' settings for the next time the form opens.
    ''' </summary>
    Sub EtiquetasUtilidades()
        Dim IVA As String = IIf(SinIVA.Checked, ":", " (+IVA):")
        Util01.Text = "Utilidades 1 %" & IVA
        Util02.Text = "Utilidades 2 %" & IVA
        Util03.Text = "Utilidades 3 %" & IVA
        My.Settings.SinIVA = SinIVA.Checked
        My.Settings.SumaIVA = IVASimple.Checked
    End Sub

    ''' <summary>
    ''' Agregar keeps the article on screen, so its data can be reused for the new one; only the
    ''' barcode is cleared. CmdUpdate_Click inserts with ABMSel 1.
    ''' </summary>
    Private Sub CmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        Editar(1)
        CodigoBarras.Text = ""
    End Sub

    ''' <summary>
    ''' CmdUpdate_Click updates with ABMSel 2 where CodBarras is the code in Buscar, which is the
    ''' article loaded.
    ''' </summary>
    Private Sub CmdModif_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModif.Click
        If CodigoBarras.Text = "" Then Exit Sub
        Editar(2)
    End Sub

    ''' <summary>
    ''' Opens the fields and look-up buttons that CmdUpdate_Click closes again after saving.
    ''' </summary>
    Private Sub Editar(ByVal Opcion As Byte)
        ABMSel = Opcion
        ModoEdicion = True
        cmdAdd.Visible = False
        cmdModif.Visible = False
        cmdDelete.Visible = False
        cmdClose.Visible = False
        cmdUpdate.Visible = True
        cmdRefresh.Visible = True
        CodigoBarras.ReadOnly = False
        CodigoRubro.ReadOnly = False
        CodigoMarca.ReadOnly = False
        TextoDescripcion.ReadOnly = False
        CodigoUnidad.ReadOnly = False
        CodigoEnvase.ReadOnly = False
        CantidadStock.ReadOnly = False
        Costo.ReadOnly = False
        CantidadPorUnidad.ReadOnly = False
        PorcentajeUtilidad.ReadOnly = False
        PrecioFactura.ReadOnly = False
        PorcentajeUtilidad2.ReadOnly = False
        PrecioFactura2.ReadOnly = False
        PorcentajeUtilidad3.ReadOnly = False
        PrecioFactura3.ReadOnly = False
        CodigoProveedor.ReadOnly = False
        Observaciones.ReadOnly = False
        StockMinimo.ReadOnly = False
        StockPedido.ReadOnly = False
        CodigoSeccion.ReadOnly = False
        PorcentajeIVA.ReadOnly = False
        FechaCaducidad.ReadOnly = False
        FechaPedidoMask.ReadOnly = False
        ArticuloAGranel.Enabled = True
        BuscarCodigo.Enabled = False
        AddRubro.Enabled = True
        AddMarca.Enabled = True
        AddUnidad.Enabled = True
        AddProveedor.Enabled = True
        AddEnvase.Enabled = True
        AddDescripcion.Enabled = True
        AgregarImagen.Enabled = True
        BorrarImagen.Enabled = True
        AddSeccion.Enabled = True
        Buscar.ReadOnly = True
        CodigoBarras.Focus()
    End Sub

    Private Sub CmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Dim SQL As New OleDb.OleDbCommand
        Try
            If CodigoBarras.Text = "" Then Exit Sub
            If MsgBox("¿Esta Seguro de Eliminar el Registro Seleccionado?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            SQL.CommandType = CommandType.Text
            SQL.CommandText = "DELETE Articulos.* from Articulos WHERE CodBarras=?"
            SQL.Parameters.Add("@CodBarras", OleDb.OleDbType.WChar, 13).Value = CodigoBarras.Text
            SQL.Connection = dbConnection
            dbConnection.Open()
            SQL.ExecuteNonQuery()
            dbConnection.Close()
            ' Buscar still holds the deleted code, so the reload finds nothing and blanks the form.
            CargaArticulos()
        Catch ex As Exception
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cancelar leaves edit mode without writing, with the same browse state CmdUpdate_Click sets,
    ''' and reloads the article in Buscar.
    ''' </summary>
    Private Sub CmdRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefresh.Click
        Try
            ABMSel = 0
            ModoEdicion = False
            dbConnection.Close()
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
            Buscar.ReadOnly = False
            CargaArticulos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CmdClose_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdClose.KeyDown
        Teclas(0, eventArgs.KeyCode)
    End Sub
    Private Sub CmdDelete_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdDelete.KeyDown
        Teclas(0, eventArgs.KeyCode)
    End Sub
    Private Sub CmdModif_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdModif.KeyDown
        Teclas(0, eventArgs.KeyCode)
    End Sub
    Private Sub CmdRefresh_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdRefresh.KeyDown
        Teclas(0, eventArgs.KeyCode)
    End Sub
    Private Sub CmdUpdate_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdUpdate.KeyDown
        Teclas(0, eventArgs.KeyCode)
    End Sub

    ''' <summary>
    ''' F8 look-ups through ItemSel (Teclas calls them by these names): Command2 finds the article
    ''' (Sel 1, the barcode comes back in DescripcionItem); the others fill a code in edit mode:
    ''' Command1 rubro (5), Command3 marca (6), Command4 unidad (7), Command7 envase (8) and
    ''' Command5 proveedor (9).
    ''' </summary>
    Private Sub BuscarCodigo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuscarCodigo.Click
        If BuscarCodigo.Enabled = False Then Return
        Sel = 1
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Buscar.Text = DescripcionItem
            CargaArticulos()
        End If
        Buscar.Focus()
    End Sub
    Private Sub AddRubro_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddRubro.Click
        If AddRubro.Enabled = False Then Return
        Sel = 5
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then CodigoRubro.Text = NroItem
        CodigoRubro.Focus()
    End Sub
    Private Sub AddMarca_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddMarca.Click
        If AddMarca.Enabled = False Then Return
        Sel = 6
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then CodigoMarca.Text = NroItem
        CodigoMarca.Focus()
    End Sub
    Private Sub AddUnidad_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddUnidad.Click
        If AddUnidad.Enabled = False Then Return
        Sel = 7
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then CodigoUnidad.Text = NroItem
        CodigoUnidad.Focus()
    End Sub
    Private Sub AddEnvase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddEnvase.Click
        If AddEnvase.Enabled = False Then Return
        Sel = 8
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then CodigoEnvase.Text = NroItem
        CodigoEnvase.Focus()
    End Sub
    Private Sub AddProveedor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddProveedor.Click
        If AddProveedor.Enabled = False Then Return
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then CodigoProveedor.Text = NroItem
        CodigoProveedor.Focus()
    End Sub

End Class
