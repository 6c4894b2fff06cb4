' Handlers on the main MDI window open child forms inside it, update user-level settings, check
' for application updates and run a first-time setup wizard. Most menu handlers share one pattern:
' a child form's Tag acts as an "already open" flag. On first use the form is parented to this
' window and shown; on later clicks it is brought to the front. Some entries first require a login
' when the program is not in single-user mode. The wizard shows a fixed chain of modal
' configuration dialogs, with an on-screen step counter.
Imports System.Net.NetworkInformation
Imports System.Deployment.Application


Partial Friend Class Principal
    Inherits System.Windows.Forms.Form

    Private Sub MenuConfiguraciónImpresoras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuConfiguraciónImpresoras.Click
        ConfiguracionImpresora.ShowDialog()
    End Sub

    ''' <summary>
    ''' Outside single-user mode this entry is gated by the login dialog with its employee field
    ''' hidden. The dialog is disposed right after closing, so the outcome is read from
    ''' LoginSucceeded rather than from the form itself, and a failed login leaves without touching
    ''' the child form.
    ''' </summary>
    Private Sub ComandosEpsonYHasar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComandosEpsonYHasar.Click
        If Not My.Settings.MonoUsuario Then
            frmLogin.Empleado.Visible = False
            frmLogin.ShowDialog()
            frmLogin.Dispose()
            If Not LoginSucceeded Then
                Exit Sub
            End If
        End If

        CambiarCursor()
        ' Tag starts as Nothing, which converts to False, so the first click takes the Else
        ' branch. Once Tag is True, later clicks only bring the open form forward and restore it
        ' to Normal size, where the other entries maximize it.
        If FrmComandosFiscales.Tag Then
            FrmComandosFiscales.BringToFront()
            FrmComandosFiscales.WindowState = System.Windows.Forms.FormWindowState.Normal
        Else
            FrmComandosFiscales.MdiParent = Me
            FrmComandosFiscales.Show()
            FrmComandosFiscales.Tag = True

        End If
        ' CambiarCursor runs before and MOk after the open-or-focus step, so any new entry
        ' following this pattern should keep both calls around it.
        MOk()
    End Sub

    ''' <summary>
    ''' Each payment entry passes its page address to Process.Start, which hands it to the system's
    ''' default handler instead of opening anything inside the program.
    ''' </summary>
    Private Sub PagosLicenciaFueraDeArgentinaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PagosLicenciaFueraDeArgentinaToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.paypal.me/VendedorEjemplo/55")
    End Sub

    Private Sub PagosLicenciaDentroDeArgentinaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PagosLicenciaDentroDeArgentinaToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://mpago.la/EJEMPLO1")
    End Sub

    Private Sub PagoDentroDeArgentinaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PagoDentroDeArgentinaToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://mpago.la/EJEMPLO2")
    End Sub

    Private Sub PagoFueraEArgentinaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PagoFueraEArgentinaToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.paypal.me/VendedorEjemplo/10")
    End Sub


    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        CambiarCursor()
        ' Same Tag-as-flag pattern as the fiscal commands entry, but an already open form is
        ' maximized rather than restored.
        If BalanceDeStock.Tag Then
            BalanceDeStock.BringToFront()
            BalanceDeStock.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Else
            BalanceDeStock.MdiParent = Me
            BalanceDeStock.Show()
            BalanceDeStock.Tag = True

        End If
        MOk()
    End Sub

    Private Sub MenuBalanzas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuBalanzas.Click
        CambiarCursor()
        If ConfiguraciónBalanzas.Tag Then
            ConfiguraciónBalanzas.BringToFront()
            ConfiguraciónBalanzas.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Else
            ConfiguraciónBalanzas.MdiParent = Me
            ConfiguraciónBalanzas.Show()
            ConfiguraciónBalanzas.Tag = True

        End If
        MOk()
    End Sub

    ''' <summary>
    ''' Uses the same login gate as the fiscal commands entry before the Tag-flag open; a failed
    ''' login returns before CambiarCursor is called.
    ''' </summary>
    Private Sub VentasAgrupadasItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VentasAgrupadasItem.Click
        If Not My.Settings.MonoUsuario Then
            frmLogin.Empleado.Visible = False
            frmLogin.ShowDialog()
            frmLogin.Dispose()
            If Not LoginSucceeded Then
                Exit Sub
            End If
        End If

        CambiarCursor()
        If VentasAgrupadas.Tag Then
            VentasAgrupadas.BringToFront()
            VentasAgrupadas.WindowState = System.Windows.Forms.FormWindowState.Maximized

        Else
            VentasAgrupadas.MdiParent = Me
            VentasAgrupadas.Show()

            VentasAgrupadas.Tag = True
        End If
        MOk()
    End Sub

    Private Sub ComprasAgrupadasMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComprasAgrupadasMenu.Click
        CambiarCursor()
        If ComprasAgrupadas.Tag Then
            ComprasAgrupadas.BringToFront()
            ComprasAgrupadas.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Else
            ComprasAgrupadas.MdiParent = Me
            ComprasAgrupadas.Show()
            ComprasAgrupadas.Tag = True

        End If
        MOk()
    End Sub

    Private Sub ClientesPorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientesPorToolStripMenuItem.Click
        CambiarCursor()
        If ClientesPorLocalidad.Tag Then
            ClientesPorLocalidad.BringToFront()
            ClientesPorLocalidad.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Else
            ClientesPorLocalidad.MdiParent = Me
            ClientesPorLocalidad.Show()
            ClientesPorLocalidad.Tag = True

        End If
        MOk()
    End Sub

    Private Sub Bkup_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bkup.MouseEnter
    End Sub
    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click

    End Sub

    Private Sub MenuInformeGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuInformeGeneral.Click

        CambiarCursor()
        If InformeGeneral.Tag Then
            InformeGeneral.BringToFront()
            InformeGeneral.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Else
            InformeGeneral.MdiParent = Me
            InformeGeneral.Show()
            InformeGeneral.Tag = True

        End If
        MOk()
    End Sub

    ''' <summary>
    ''' On every tick, a copy installed through network deployment asks the deployment server
    ''' whether a newer version exists. Running locally skips the whole check.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' (When deployed with ClickOnce.)
            If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
                ' Get deployment information.
                Dim ad As ApplicationDeployment = ApplicationDeployment.CurrentDeployment
                If ad.CheckForUpdate Then '   Verdadero si hay una nueva versión disponible.
                    ' Response is fixed at Ok, so the Select always reaches Update whenever
                    ' CheckForUpdate reports a new version, with no prompt. Any exception from the
                    ' check or the download is caught and dropped, so a failing tick shows nothing
                    ' to the user.
                    Dim Response As MsgBoxResult = MsgBoxResult.Ok
                    Select Case Response
                        Case MsgBoxResult.Ok
                            System.Deployment.Application.ApplicationDeployment.CurrentDeployment.Update()
                    End Select
                End If

            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The three level items behave like a radio group: each click clears the other two and then
    ''' calls UNivel, which reads the checked state back.
    ''' </summary>
    Private Sub UBasico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UBasico.Click
        UBasico.Checked = True
        UMedio.Checked = False
        UAlto.Checked = False
        UNivel()
    End Sub

    ''' <summary>
    ''' Maps the checked level item to 0, 1 or 2 and also updates the status label. If no item is
    ''' checked, n keeps its default of 0 while the label text is left unchanged. The value is
    ''' stored in My.Settings.Nivel before Titulos runs, and the sales and purchase cash forms are
    ''' told only when visible.
    ''' </summary>
    Public Sub UNivel()
        Dim n As Integer

        If UBasico.Checked Then
            NivelUser.Text = "Nivel Usuario : Básico"
            n = 0
        ElseIf UMedio.Checked Then
            NivelUser.Text = "Nivel Usuario : Medio"
            n = 1
        ElseIf UAlto.Checked Then
            NivelUser.Text = "Nivel Usuario : Alto"
            n = 2
        End If

        My.Settings.Nivel = n
        Titulos()
        If CajaVentas.Visible Then CajaVentas.CambiarNivel()
        If CajaCompras.Visible Then CajaCompras.CambiarNivel()
    End Sub


    Private Sub UMedio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UMedio.Click
        UBasico.Checked = False
        UMedio.Checked = True
        UAlto.Checked = False
        UNivel()
    End Sub

    Private Sub UAlto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UAlto.Click
        UBasico.Checked = False
        UMedio.Checked = False
        UAlto.Checked = True
        UNivel()
    End Sub

    Private Sub Link_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Link.Click
        System.Diagnostics.Process.Start("www.tienda-demo.example")
    End Sub

    ''' <summary>
    ''' Shows the setup dialogs one after another as modal windows, so each step waits for the
    ''' previous one to close. The counter normally reads from "1 de 6" to "6 de 6". In multi-user
    ''' mode the sellers step is added and the total becomes 7, so the counter goes 1, 2, then "3 de
    ''' 7" through "7 de 7".
    ''' </summary>
    Sub Asistente()

        Dim numerar As Integer = 1
        Dim numAsistente As Integer = 6
        Mensajes.Font = New System.Drawing.Font("Arial", 10, FontStyle.Bold)
        Mensajes.ForeColor = Color.Red
        Mensajes.Visible = True
        Contador.Visible = True
        BarraAsitente.Visible = True
        Contador.Texto = numerar & " de " & numAsistente
        Mensajes.Text = "Complete los Datos de los campos color Verde y opcionalmente los Blancos, en el caso de la cond.IVA puede seleccionar el código en el simbolo de interrogación '?', al terminar cliquee en salir y continue con el asistente"
        ConfigComercio.StartPosition = FormStartPosition.Manual
        ' Centers the dialog horizontally on this window and pins it 20 pixels from the top of the
        ' screen. Integer division is used: with Location.X 0, Width 1000 and a dialog 600 wide, X
        ' is 0 + 500 - 300 = 200.
        ConfigComercio.Location = New Point(Location.X + Width \ 2 - ConfigComercio.Width \ 2, 20)
        ConfigComercio.ShowDialog()
        numerar += 1
        Contador.Texto = numerar & " de " & numAsistente
        Mensajes.Text = "Elija el nivel de usuario, este puede ser cambiado en cualquier momento en la barra inferior. Luego seleccione el modo de usuario: Monousuario/Multiusuario. en el segundo caso se le pedirá que Agregue Vendedores con su correspondiente Contraseña. si va a controlar el Stock seleccione el primer item de Stock y precios, y los demás items según su criterio. Tenga en cuenta que si seleciona precios en dolares el precio de los productos se multiplicara por el valor establecido, por defecto '100'.  "
        ConfiguracionRegionalyGeneral.StartPosition = FormStartPosition.Manual
        ConfiguracionRegionalyGeneral.Location = New Point(Location.X + Width \ 2 - ConfiguracionRegionalyGeneral.Width \ 2, 20)
        ConfiguracionRegionalyGeneral.ShowDialog()
        ' MonoUsuario is read only after the regional and general dialog has closed, because that
        ' dialog is where the user picks the mode.
        If My.Settings.MonoUsuario = False Then
            numerar += 1
            numAsistente += 1
            Contador.Texto = numerar & " de " & numAsistente
            Mensajes.Text = "Agregue Vendedores cliqueando en el Botón 'Agregar' y completando los campos color Verde, y opcionalmente los demás, luego de 'Aceptar' y 'Salir' "
            ABMVendedores.StartPosition = FormStartPosition.Manual
            ABMVendedores.Location = New Point(Location.X + Width \ 2 - ABMVendedores.Width \ 2, 20)
            ABMVendedores.ShowDialog()

        End If
        ' Both counters were already raised in the multi-user branch, so this step keeps counting
        ' from there.
        numerar += 1
        Contador.Texto = numerar & " de " & numAsistente
        Mensajes.Text = "Agregue texto o una imagen, la imagen puede ser usada como marca de agua de las impresiones o facturas"
        ConfiguracionLogo.StartPosition = FormStartPosition.Manual
        ConfiguracionLogo.Location = New Point(Location.X + Width \ 2 - ConfiguracionLogo.Width \ 2, 20)
        ConfiguracionLogo.ShowDialog()

        numerar += 1
        Contador.Texto = numerar & " de " & numAsistente
        Mensajes.Text = "Si utiliza Balanzas con impresión de tickets o Balanzas con conexión directa Serie o TCP/IP configure las opciones según su necesidad, sino cliquee 'Salir'"
        ' ShowDialog cannot be called on a form that is already visible, so a scales window left
        ' open from its menu entry is closed first.
        If ConfiguraciónBalanzas.Visible Then ConfiguraciónBalanzas.Close()
        ConfiguraciónBalanzas.StartPosition = FormStartPosition.Manual
        ConfiguraciónBalanzas.Location = New Point(Location.X + Width \ 2 - ConfiguraciónBalanzas.Width \ 2, 20)
        ConfiguraciónBalanzas.ShowDialog()

        numerar += 1
        Contador.Texto = numerar & " de " & numAsistente
        Mensajes.Text = "Si utiliza impresora Fiscal selecciones dentro de las 3 primeras opciones , configurando tambien el puerto y velocidad, para otro tipo de impresoras seleccione 'NO' fiscal o directamente 'Sin impresora' si no imprimirá documentos"
        ConfigTipoImpresora.StartPosition = FormStartPosition.Manual
        ConfigTipoImpresora.Location = New Point(Location.X + Width \ 2 - ConfigTipoImpresora.Width \ 2, 20)
        ConfigTipoImpresora.ShowDialog()

        numerar += 1
        Contador.Texto = numerar & " de " & numAsistente
        Mensajes.Text = "Seleccione una de las cuatro opciones superiores , 1 impresora Serie y su puerto asociado, 2 Impresora Chorro de tinta, Laser o Matriz de puntos (multiproposito), 3 ticketera o comandera USB, 4 opcion combinada de tiquetera (Tickets) y impresora común (Facturas A,B,C,X)´, Luego Configure Las Impresoras elejidas con sus respectivos botones de configuración y demás opciones (configuración ticket, tamaño Fuente, etc.), y por último configure la impresora de Informes que puede ser la misma que la impresora 1 u otra (PDF, XPS, etc.) "
        ConfiguracionImpresora.StartPosition = FormStartPosition.Manual
        ConfiguracionImpresora.Location = New Point(Location.X + Width \ 2 - ConfiguracionImpresora.Width \ 2, 20)
        ConfiguracionImpresora.ShowDialog()

        ' The wizard banner, counter and bar are hidden only after the last dialog closes.
        Mensajes.Visible = False
        Contador.Visible = False
        BarraAsitente.Visible = False
        ' In multi-user mode End ends the process right after the message, so the new settings
        ' only take effect on the next start.
        If My.Settings.MonoUsuario = False Then

            MsgBox("se cerrara el sistema, para que la configuración tenga efecto, inicielo nuevamente")
            End
        End If


    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Asistente()
    End Sub
End Class
