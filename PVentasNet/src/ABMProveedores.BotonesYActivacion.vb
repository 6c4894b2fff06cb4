Partial Friend Class ABMProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the loaded supplier into edit mode; CmdUpdate_Click writes it with ABMSel 2, keyed on
    ''' txtFields0, so the code itself stays read-only here.
    ''' </summary>
    Private Sub CmdModif_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModif.Click
        ' An empty code means no supplier is loaded, so nothing changes and ABMSel and ModoEdicion
        ' keep their previous values.
        If txtFields0.Text = "" Then Exit Sub
        ABMSel = 2
        ' Setting ModoEdicion makes the Activated handler stop moving focus to txtFields101, so
        ' after a look-up dialog closes the cursor stays on the field it filled.
        ModoEdicion = True
        ' With these four buttons hidden, cmdUpdate and cmdRefresh are the only actions left
        ' visible in this group while editing.
        cmdAdd.Visible = False
        cmdModif.Visible = False
        cmdDelete.Visible = False
        cmdClose.Visible = False
        cmdUpdate.Visible = True
        cmdRefresh.Visible = True
        txtFields0.ReadOnly = True
        txtFields1.ReadOnly = False
        txtFields2.ReadOnly = False
        txtFields3.ReadOnly = False
        txtFields4.ReadOnly = False
        txtFields5.ReadOnly = False
        txtFields6.ReadOnly = False
        txtFields7.ReadOnly = False
        txtFields8.ReadOnly = False
        txtFields9.ReadOnly = False
        TextBox1.ReadOnly = False
        txtFields10.ReadOnly = False
        ' Disabling the supplier search stops a new supplier being loaded over the one being
        ' edited; Command2_Click also checks Enabled and exits.
        Command2.Enabled = False
        Command1.Enabled = True
        Command3.Enabled = True
        Command4.Enabled = True
        Command5.Enabled = True
        txtFields101.ReadOnly = True
        txtFields1.Focus()
    End Sub

    ''' <summary>
    ''' Each of the six command buttons passes 17 and the pressed key to Teclas, so any change to
    ''' key handling there affects all of them. KeyCode carries no modifier bits, so its value fits
    ''' the Short that CShort produces.
    ''' </summary>
    Private Sub CmdAdd_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdAdd.KeyDown
        Teclas(17, CShort(eventArgs.KeyCode))
    End Sub
    Private Sub CmdClose_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdClose.KeyDown
        Teclas(17, CShort(eventArgs.KeyCode))
    End Sub
    Private Sub CmdDelete_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdDelete.KeyDown
        Teclas(17, CShort(eventArgs.KeyCode))
    End Sub
    Private Sub CmdModif_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdModif.KeyDown
        Teclas(17, CShort(eventArgs.KeyCode))
    End Sub
    Private Sub CmdRefresh_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdRefresh.KeyDown
        Teclas(17, CShort(eventArgs.KeyCode))
    End Sub
    Private Sub CmdUpdate_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdUpdate.KeyDown
        Teclas(17, CShort(eventArgs.KeyCode))
    End Sub

    ''' <summary>
    ''' F8 look-ups through ItemSel, as in ABMClientes: Command2 searches the supplier (Sel 9),
    ''' Command3 the locality (11), Command1 the province (12), Command4 the seller's VAT condition
    ''' (13) and Command5 the rubro provided (5). Only Command2 works outside edit mode.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        ' Because of this Enabled check, the handler does nothing while the button is disabled,
        ' for example during edit mode.
        If Command2.Enabled = False Then Exit Sub
        ' Sel is set before the dialog opens, and Salida and NroItem are read only after
        ' ShowDialog returns.
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        ' If Salida is False the fields stay as they were, but focus still moves to txtFields101.
        If Salida = True Then
            ' The chosen code is written to txtFields101 before CargarProveedores runs, so the
            ' display follows the new selection.
            txtFields101.Text = CStr(NroItem)
            CargarProveedores()
        End If
        txtFields101.Focus()
    End Sub
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        If Command3.Enabled = False Then Exit Sub
        Sel = 11
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            ' Locality and province receive the item's description text, while the IVA condition
            ' and rubro receive its number.
            txtFields4.Text = DescripcionItem
        End If
        txtFields4.Focus()
    End Sub
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        If Command1.Enabled = False Then Exit Sub
        Sel = 12
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            txtFields5.Text = DescripcionItem
        End If
        txtFields5.Focus()
    End Sub
    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        If Command4.Enabled = False Then Exit Sub
        Sel = 13
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            ' The number is stored as text; for example, a chosen item with NroItem 3 puts "3"
            ' into txtFields7.
            txtFields7.Text = CStr(NroItem)
        End If
        txtFields7.Focus()
    End Sub
    Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
        If Command5.Enabled = False Then Exit Sub
        Sel = 5
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            txtFields9.Text = CStr(NroItem)
        End If
        txtFields9.Focus()
    End Sub

    ''' <summary>
    ''' Outside edit mode, every activation returns focus to the supplier code field.
    ''' </summary>
    Private Sub ABMProveedores_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' While editing, focus stays with the field a look-up dialog has just filled.
        If Not ModoEdicion Then txtFields101.Focus()
    End Sub
    ''' <summary>
    ''' The handler is empty, so deactivating the form keeps the current focus and field state.
    ''' </summary>
    Private Sub ABMProveedores_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Deactivate
    End Sub

End Class
