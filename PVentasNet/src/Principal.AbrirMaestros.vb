' Menu handlers of the main MDI window that open the maintenance forms for suppliers, categories,
' units and salespeople, plus restore and exit commands. Each form handler calls CambiarCursor
' first and MOk last, and uses the child form's Tag as a flag: empty on the first click, so the
' form is attached and shown; True afterwards, so later clicks only raise and maximize it.
Imports JRBtnNet
Imports System.Deployment.Application
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Partial Friend Class Principal
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public Sub Proveedores_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Proveedores.Click
        Call CambiarCursor()
        ' Tag is an Object; an unset Tag (Nothing) converts to False here, which sends the first
        ' click to the Else branch.
        If ABMProveedores.Tag Then
            ABMProveedores.BringToFront()
            ABMProveedores.WindowState = FormWindowState.Maximized
        Else
            ' The parent is set before Show so the form opens inside this window as a child.
            ABMProveedores.MdiParent = Me
            ABMProveedores.Show()
            ABMProveedores.Tag = True
        End If
        Call MOk()
    End Sub
    Public Sub Restaurar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Restaurar.Click
        Rest.ShowDialog()
        MsgBox("Reinicie el Sistema para actualizar los datos")
        Dim res As MsgBoxResult = MsgBox("¿Cerrar el sistema ahora?", MsgBoxStyle.YesNo)
        ' End stops the process at once, skipping the normal form closing that Me.Close in
        ' Salir_Click goes through.
        If res = MsgBoxResult.Yes Then End
    End Sub
    Public Sub Rubros_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Rubros.Click
        Call CambiarCursor()
        ' Same open-or-raise pattern as Proveedores_Click, keyed on this form's own Tag.
        If ABMRubros.Tag Then
            ABMRubros.BringToFront()
            ABMRubros.WindowState = FormWindowState.Maximized
        Else
            ABMRubros.MdiParent = Me
            ABMRubros.Show()
            ABMRubros.Tag = True
        End If
        Call MOk()
    End Sub
    Public Sub Salir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Salir.Click
        Me.Close()
    End Sub
    Public Sub Unidades_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Unidades.Click
        Call CambiarCursor()
        If ABMUnidades.Tag Then
            ABMUnidades.BringToFront()
            ABMUnidades.WindowState = FormWindowState.Maximized
        Else
            ABMUnidades.MdiParent = Me
            ABMUnidades.Show()
            ABMUnidades.Tag = True
        End If
        Call MOk()
    End Sub
    Public Sub Vendedores_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vendedores.Click
        Call CambiarCursor()
        If ABMVendedores.Tag Then
            ABMVendedores.BringToFront()
            ABMVendedores.WindowState = FormWindowState.Maximized
        Else
            ABMVendedores.MdiParent = Me
            ABMVendedores.Show()
            ABMVendedores.Tag = True
        End If
        Call MOk()
    End Sub


#End Region


End Class
