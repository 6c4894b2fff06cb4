' Switches the sales window between three screen levels taken from My.Settings.Nivel by showing or
' hiding groups of controls and moving panels and the grid. CambiarNivel calls Titulos, then the
' helpers LineaCliente, listpreciosact, Opciones and Cabecera, each of which sets the Visible flag
' of a fixed set of controls from one Boolean. Level 1 moves PanelPrecios into PanelPrincipal and
' level 2 moves it into PanelCliente, so the price panel's parent depends on the last level
' applied. Each level resets ListaPrecios and CodigoOperacion to their first item and Porcentaje
' to "100".
Partial Friend Class CajaVentas
    Inherits System.Windows.Forms.Form

    Public Sub CambiarNivel()
        Titulos()
        ' The sellers list is hidden in single-user mode whatever the level.
        Me.Vendedores.Visible = Not My.Settings.MonoUsuario
        ' A Nivel other than 0, 1 or 2 matches no case, so only the sellers visibility, grid
        ' refresh and window toggle take effect.
        Select Case My.Settings.Nivel
            ' Level 0 hides the header fields, options, client line and prices; in single-user
            ' mode the header panel also disappears, so the main panel and grid move up to 36 and
            ' 160 instead of 88 and 210.
            Case = 0

                If My.Settings.MonoUsuario = True Then Me.PanelCabecera.Visible = False Else Me.PanelCabecera.Visible = True
                Me.PanelCliente.Visible = False
                Cabecera(False)
                Opciones(False)
                LineaCliente(False)
                listpreciosact(False)
                Me.ListaPrecios.SelectedIndex = 0
                If My.Settings.MonoUsuario = True Then Me.PanelPrincipal.Top = 36 Else Me.PanelPrincipal.Top = 88
                If My.Settings.MonoUsuario = True Then Me.DataGrid1.Top = 160 Else Me.DataGrid1.Top = 210
                Me.Porcentaje.Text = "100"
                Me.CodigoOperacion.SelectedIndex = 0
            Case = 1
                Me.PanelCabecera.Visible = True
                Me.PanelCliente.Visible = False
                Cabecera(False)
                LineaCliente(False)
                listpreciosact(True)
                Opciones(True)
                ' Remove then Add moves PanelPrecios to a new parent, so the Top and Left set
                ' below are relative to PanelPrincipal.
                Me.PanelCliente.Controls.Remove(Me.PanelPrecios)
                Me.PanelPrincipal.Controls.Add(Me.PanelPrecios)
                Me.PanelPrincipal.Top = 88
                Me.ListaPrecios.SelectedIndex = 0
                Me.PanelPrecios.Top = 28
                Me.PanelPrecios.Left = 216
                Me.DataGrid1.Top = 210
                Me.Porcentaje.Text = "100"
                Me.CodigoOperacion.SelectedIndex = 0
            Case = 2
                Me.PanelCabecera.Visible = True
                Me.PanelCliente.Visible = True
                Cabecera(True)
                LineaCliente(True)
                listpreciosact(True)
                Opciones(True)
                ' Reverse move of PanelPrecios; its Left of 843 is measured inside PanelCliente.
                Me.PanelPrincipal.Controls.Remove(Me.PanelPrecios)
                Me.PanelCliente.Controls.Add(Me.PanelPrecios)
                Me.PanelPrincipal.Top = 88
                Me.PanelPrecios.Top = 0
                Me.PanelPrecios.Left = 843
                Me.ListaPrecios.SelectedIndex = 0

                Me.Porcentaje.Text = "100"
                Me.CodigoOperacion.SelectedIndex = 0
                ' The grid sits lower here to leave room for the visible client panel.
                Me.DataGrid1.Top = 254
        End Select
        Me.DataGrid1.Refresh()
        ' Necesario para que cambie la visibilidad y el tamanno
        Me.WindowState = FormWindowState.Minimized
        Me.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' Client lookup, code, name, document, debt fields, add button and their labels are shown or
    ''' hidden together.
    ''' </summary>
    Public Sub LineaCliente(ByVal Activo As Boolean)
        Me.BuscarCliente.Visible = Activo
        Me.CodigoCliente.Visible = Activo
        Me.Cliente.Visible = Activo
        Me.DocumCliente.Visible = Activo
        Me.Deuda.Visible = Activo
        Me.DeudaTotal.Visible = Activo
        Me.CmdAdd.Visible = Activo
        Me.Label9.Visible = Activo
        Me.Label2.Visible = Activo
        Me.Label7.Visible = Activo
        Me.Label8.Visible = Activo
        Me.Label1.Visible = Activo
    End Sub
    Public Sub listpreciosact(ByVal Activo As Boolean)
        Me.PanelPrecios.Visible = Activo

    End Sub
    Public Sub Opciones(ByVal Activo As Boolean)
        Me.ImprimirComprobante.Visible = Activo
        Me.PararEnPrecios.Visible = Activo
        Me.ActualizarStock.Visible = Activo
    End Sub
    ''' <summary>
    ''' Percentage, operation code, image, item counters, dollar controls and their labels share one
    ''' visibility switch.
    ''' </summary>
    Public Sub Cabecera(ByVal Activo As Boolean)
        Me.Porcentaje.Visible = Activo
        Me.CodigoOperacion.Visible = Activo
        Me.Label11.Visible = Activo
        Me.Label15.Visible = Activo
        Me.labelJR10.Visible = Activo
        Me.LabelJR11.Visible = Activo
        Me.LabelJR21.Visible = Activo
        Me.ImagenPic.Visible = Activo
        Me.ContadorArticulos.Visible = Activo
        Me.ContadorItems.Visible = Activo
        Me.Dolares.Visible = Activo
        Me.USADolar.Visible = Activo
        Me.LabelJR22.Visible = Activo
    End Sub

End Class
