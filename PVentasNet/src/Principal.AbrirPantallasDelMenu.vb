' Menu click handlers of the main window, each opening the screen for its item. Most handlers show
' a form as a child window inside Principal and use the form's Tag as an "already opened" flag, so
' later clicks raise and maximize that child instead of showing it again. Other items open modal
' dialogs, launch the calculator, send editing keystrokes, or run ClickOnce updates and settings
' reloads. When MonoUsuario is False, the payments and client-debts items first require a login
' through frmLogin and read the result from LoginSucceeded; client debts also checks Fin after
' calling Vendedor. The update and empty-database items can end the whole process with End.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Math
Imports System.Data.OleDb

Partial Class Principal
    Inherits System.Windows.Forms.Form

    Private Sub ConfiguraciónComercioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraciónComercioToolStripMenuItem.Click
        ' Opens ConfigComercio as a modal dialog, so the main window is blocked until it closes.
        ' Unlike Registrar, InicioCaja or ExtraccionDeCaja below, it is not disposed after it
        ' closes.
        ConfigComercio.ShowDialog()
    End Sub
    Private Sub TIposDePago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TIposDePago.Click
        ' CambiarCursor runs before any window work and MOk runs after it. Every child-window
        ' handler in this file keeps this bracket except the GenerarCodigoEan one.
        CambiarCursor()
        ' Tag works as an opened flag. Tag is Nothing unless set, and the late-bound If converts
        ' Nothing to False, so the first click takes the Else branch. Once Tag is True, later
        ' clicks skip MdiParent and Show and only raise and maximize the existing child. Because
        ' the test converts the Object Tag to Boolean, Tag must hold Nothing or a value
        ' convertible to Boolean.
        If ABMTiposDePagos.Tag Then
            ABMTiposDePagos.BringToFront()
            ABMTiposDePagos.WindowState = FormWindowState.Maximized
        Else
            ' MdiParent is assigned before Show so the form appears inside Principal from the
            ' start. The assignment requires Principal to be an MDI container, otherwise Windows
            ' Forms throws ArgumentException.
            ABMTiposDePagos.MdiParent = Me
            ABMTiposDePagos.Show()
            ABMTiposDePagos.Tag = True
        End If
        MOk()
    End Sub
    Private Sub Articulos_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Articulos.Click
        CambiarCursor()
        If ABMArticulos.Tag Then
            ABMArticulos.BringToFront()
            ' Maximized is applied on every repeat click, even if the user had restored or resized
            ' the child. The first opening leaves whatever WindowState the form sets for itself.
            ABMArticulos.WindowState = FormWindowState.Maximized
        Else
            ABMArticulos.MdiParent = Me
            ABMArticulos.Show()
            ABMArticulos.Tag = True
        End If
        MOk()
    End Sub

    Private Sub PagosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PagosToolStripMenuItem.Click
        ' With MonoUsuario False, payments are gated by a login, and the Empleado control of
        ' frmLogin is hidden for this check. The dialog is disposed right after it closes. Success
        ' is read from LoginSucceeded rather than from the form, so checking it after Dispose
        ' still works.
        If Not My.Settings.MonoUsuario Then
            frmLogin.Empleado.Visible = False
            frmLogin.ShowDialog()
            frmLogin.Dispose()
            ' When LoginSucceeded is False the handler returns before CambiarCursor, so neither
            ' CambiarCursor nor MOk runs on that path.
            If Not LoginSucceeded Then
                Exit Sub
            End If
        End If

        CambiarCursor()
        If VisorPagosVentas.Tag Then
            VisorPagosVentas.BringToFront()
            VisorPagosVentas.WindowState = FormWindowState.Maximized
        Else
            VisorPagosVentas.MdiParent = Me
            VisorPagosVentas.Show()
            VisorPagosVentas.Tag = True
        End If
        MOk()


    End Sub

    Private Sub ComprasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComprasToolStripMenuItem.Click
        CambiarCursor()
        If CajaCompras.Tag Then
            CajaCompras.BringToFront()
            CajaCompras.WindowState = FormWindowState.Maximized
        Else
            CajaCompras.MdiParent = Me
            CajaCompras.Show()
            CajaCompras.Tag = True
        End If
        MOk()
    End Sub

    Private Sub PagosComprasToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PagosComprasToolStripMenuItem1.Click
        CambiarCursor()
        If VisorPagosCompras.Tag Then
            VisorPagosCompras.BringToFront()
            VisorPagosCompras.WindowState = FormWindowState.Maximized
        Else
            VisorPagosCompras.MdiParent = Me
            VisorPagosCompras.Show()
            VisorPagosCompras.Tag = True
        End If
        MOk()
    End Sub

    Private Sub InfromeDiarioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfromeDiarioToolStripMenuItem.Click
        CambiarCursor()
        If InformeDeVentas.Tag Then
            InformeDeVentas.BringToFront()
            InformeDeVentas.WindowState = FormWindowState.Maximized
        Else
            InformeDeVentas.MdiParent = Me
            InformeDeVentas.Show()
            InformeDeVentas.Tag = True
        End If
        MOk()
    End Sub

    Private Sub InformeDiarioComprasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformeDiarioComprasToolStripMenuItem.Click
        CambiarCursor()
        If InformeDeCompras.Tag Then
            InformeDeCompras.BringToFront()
            InformeDeCompras.WindowState = FormWindowState.Maximized
        Else
            InformeDeCompras.MdiParent = Me
            InformeDeCompras.Show()
            InformeDeCompras.Tag = True
        End If
        MOk()

    End Sub

    Private Sub ActualizarPreciosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActualizarPreciosToolStripMenuItem.Click
        CambiarCursor()
        If ActualizarPrecios.Tag Then
            ActualizarPrecios.BringToFront()
            ActualizarPrecios.WindowState = FormWindowState.Maximized
        Else
            ActualizarPrecios.MdiParent = Me
            ActualizarPrecios.Show()
            ActualizarPrecios.Tag = True
        End If
        MOk()
    End Sub

    Private Sub ActualizarStockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActualizarStockToolStripMenuItem.Click
        CambiarCursor()
        If ActualizarStock.Tag Then
            ActualizarStock.BringToFront()
            ActualizarStock.WindowState = FormWindowState.Maximized
        Else
            ActualizarStock.MdiParent = Me
            ActualizarStock.Show()
            ActualizarStock.Tag = True
        End If
        MOk()
    End Sub

    Private Sub RegistrarPVentaNetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrarPVentaNetToolStripMenuItem.Click
        ' Registrar is disposed right after its modal run. InicioCaja and ExtraccionDeCaja follow
        ' the same ShowDialog-then-Dispose order.
        Registrar.ShowDialog()
        Registrar.Dispose()
    End Sub

    Private Sub VentasPorMesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VentasPorMesToolStripMenuItem.Click
        CambiarCursor()
        If GraficoVentas.Tag Then
            GraficoVentas.BringToFront()
            GraficoVentas.WindowState = FormWindowState.Maximized
        Else
            GraficoVentas.MdiParent = Me
            GraficoVentas.Show()
            GraficoVentas.Tag = True
        End If
        MOk()
    End Sub

    Private Sub ComprasPorMesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComprasPorMesToolStripMenuItem.Click
        CambiarCursor()
        If GraficoCompras.Tag Then
            GraficoCompras.BringToFront()
            GraficoCompras.WindowState = FormWindowState.Maximized
        Else
            GraficoCompras.MdiParent = Me
            GraficoCompras.Show()
            GraficoCompras.Tag = True
        End If
        MOk()
    End Sub

    Private Sub ConfiguraciónImpresoraFiscalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraciónImpresoraFiscalToolStripMenuItem.Click
        CambiarCursor()
        If ConfigTipoImpresora.Tag Then
            ConfigTipoImpresora.BringToFront()
            ConfigTipoImpresora.WindowState = FormWindowState.Maximized
        Else
            ConfigTipoImpresora.MdiParent = Me
            ConfigTipoImpresora.Show()
            ConfigTipoImpresora.Tag = True
        End If
        MOk()
    End Sub

    Private Sub ImprimirCodigosEANToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirCodigosEANToolStripMenuItem.Click
        ' There is no Tag check and no CambiarCursor/MOk bracket here. Each click assigns
        ' MdiParent and calls Show on the same GenerarCodigoEan object again, without the maximize
        ' step used by the other child screens.
        GenerarCodigoEan.MdiParent = Me
        GenerarCodigoEan.Show()
    End Sub

    Private Sub Planillas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Planillas.Click

    End Sub

    Private Sub EstadísticasVentasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstadísticasVentasToolStripMenuItem.Click
        CambiarCursor()
        If RanquingVentas.Tag Then
            RanquingVentas.BringToFront()
            RanquingVentas.WindowState = FormWindowState.Maximized
        Else
            RanquingVentas.MdiParent = Me
            RanquingVentas.Show()
            RanquingVentas.Tag = True
        End If
        MOk()
    End Sub

    Private Sub EstadisticasComprasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstadisticasComprasToolStripMenuItem.Click
        CambiarCursor()
        If RanquingCompras.Tag Then
            RanquingCompras.BringToFront()
            RanquingCompras.WindowState = FormWindowState.Maximized
        Else
            RanquingCompras.MdiParent = Me
            RanquingCompras.Show()
            RanquingCompras.Tag = True
        End If
        MOk()
    End Sub

    Private Sub EvoluciónVentaDeProductosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EvoluciónVentaDeProductosToolStripMenuItem.Click
        CambiarCursor()
        If GraficoVentasPorProducto.Tag Then
            GraficoVentasPorProducto.BringToFront()
            GraficoVentasPorProducto.WindowState = FormWindowState.Maximized
        Else
            GraficoVentasPorProducto.MdiParent = Me
            GraficoVentasPorProducto.Show()
            GraficoVentasPorProducto.Tag = True
        End If
        MOk()

    End Sub

    Private Sub BuscarActualizacionesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarActualizacionesToolStripMenuItem.Click
        Try
            ' CurrentDeployment throws when the application was not deployed through ClickOnce, so
            ' IsNetworkDeployed is checked first. The outer Else only reports that case.
            If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
                With System.Deployment.Application.ApplicationDeployment.CurrentDeployment
                    ' CheckForUpdate contacts the deployment location synchronously, so the
                    ' interface waits for the answer. Network or deployment errors surface in the
                    ' Catch below.
                    If (.CheckForUpdate) Then
                        Dim respuesta As MsgBoxResult = MsgBox("Hay una nueva Actualización, ¿Desea descargarla?", MsgBoxStyle.OkCancel, "PVentasNet")
                        If respuesta = MsgBoxResult.Ok Then
                            ' Update downloads and installs the new version synchronously. The
                            ' running process keeps executing the old code, which is why the user
                            ' is asked to restart.
                            .Update()
                            MsgBox("¡El Sistema se ha actualizado! ¡Reincie el sistema para que la actualización tome efecto! ")
                            respuesta = MsgBox("¿Cerrar el sistema ahora?", MsgBoxStyle.YesNo)
                            ' Answering Yes runs End, which stops the process at once without
                            ' raising the FormClosing or FormClosed events of any open screen.
                            If respuesta = MsgBoxResult.Yes Then
                                End

                            End If
                        End If
                    Else
                        MsgBox("El Sistema está actualizado")

                    End If

                End With

            Else
                MsgBox("No es una implementación 'Clic Once'")
            End If

        Catch ex As Exception
            ' Any exception from the check or the download ends here and is only shown as its
            ' message. Nothing is retried and no state is changed.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub EvoluciónCompraDeProductosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EvoluciónCompraDeProductosToolStripMenuItem.Click
        CambiarCursor()
        If GraficoComprasPorProducto.Tag Then
            GraficoComprasPorProducto.BringToFront()
            GraficoComprasPorProducto.WindowState = FormWindowState.Maximized
        Else
            GraficoComprasPorProducto.MdiParent = Me
            GraficoComprasPorProducto.Show()
            GraficoComprasPorProducto.Tag = True
        End If
        MOk()
    End Sub

    Private Sub PedidosAProveedoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PedidosAProveedoresToolStripMenuItem.Click
        CambiarCursor()

        If PedidosProveedores.Tag Then
            PedidosProveedores.BringToFront()
            PedidosProveedores.WindowState = FormWindowState.Maximized
        Else

            PedidosProveedores.MdiParent = Me
            PedidosProveedores.Show()
            PedidosProveedores.Tag = True

        End If
        MOk()
    End Sub

    Private Sub ToolStripMenuItem4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        CambiarCursor()
        If ABMSecciones.Tag Then
            ABMSecciones.BringToFront()
            ABMSecciones.WindowState = FormWindowState.Maximized
        Else
            ABMSecciones.MdiParent = Me
            ABMSecciones.Show()
            ABMSecciones.Tag = True
        End If
        MOk()
    End Sub

    Private Sub BorrarNúmeroDeCajaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarNúmeroDeCajaToolStripMenuItem.Click
        CambiarNroCaja.ShowDialog()


    End Sub

    Private Sub ÚltimaVersiónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÚltimaVersiónToolStripMenuItem.Click
        NuevasVersiones.ShowDialog()
    End Sub

    Private Sub ImprimirPreciosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirPreciosToolStripMenuItem.Click
        CambiarCursor()
        If ImprimirPrecios.Tag Then
            ImprimirPrecios.BringToFront()
            ImprimirPrecios.WindowState = FormWindowState.Maximized
        Else
            ImprimirPrecios.MdiParent = Me
            ImprimirPrecios.Show()
            ImprimirPrecios.Tag = True
        End If
        MOk()
    End Sub

    Private Sub RealizarConsultaOComentarioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RealizarConsultaOComentarioToolStripMenuItem.Click
        Consulta.ShowDialog()
    End Sub

    Private Sub DeudasClientesToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeudasClientesToolStripMenuItem.Click
        ' Same login gate as the payments handler, with one extra step after a successful login:
        ' Vendedor is called before the screen may open.
        If Not My.Settings.MonoUsuario Then
            frmLogin.Empleado.Visible = False
            frmLogin.ShowDialog()
            frmLogin.Dispose()
            If Not LoginSucceeded Then
                Exit Sub
            Else
                ' Fin is cleared before Vendedor so that a True left from an earlier run cannot
                ' cancel this opening. If Fin is True after Vendedor returns, the handler exits
                ' before CambiarCursor and DeudasClientes is not shown.
                Fin = False
                Vendedor()
                If Fin Then
                    Exit Sub
                Else
                    Fin = False
                End If
            End If
        End If
        CambiarCursor()
        If DeudasClientes.Tag Then
            DeudasClientes.BringToFront()
            DeudasClientes.WindowState = FormWindowState.Maximized
        Else
            DeudasClientes.MdiParent = Me
            DeudasClientes.Show()
            DeudasClientes.Tag = True
        End If
        MOk()
    End Sub

    Private Sub DeudasProveedoresToolStripMenuItem_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeudasProveedoresToolStripMenuItem.Click
        ' Unlike DeudasClientes, this screen has no login gate, even when MonoUsuario is False.
        CambiarCursor()
        If DeudasProveedores.Tag Then
            DeudasProveedores.BringToFront()
            DeudasProveedores.WindowState = FormWindowState.Maximized
        Else
            DeudasProveedores.MdiParent = Me
            DeudasProveedores.Show()
            DeudasProveedores.Tag = True
        End If
        MOk()
    End Sub

    Private Sub CalculadoraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculadoraToolStripMenuItem.Click
        ' Shell with no style argument starts Calc.exe minimized with focus and returns without
        ' waiting for it. If the executable cannot be found, Shell throws, and nothing in this
        ' handler catches it.
        Shell("Calc.exe")

    End Sub

    Private Sub Backupnube_Click(sender As System.Object, e As System.EventArgs) Handles Backupnube.Click
        ' Opens BackUpenlaNube2 modally. The SubirBajarPrecios item below opens BackUpenlaNube, a
        ' different form.
        BackUpenlaNube2.ShowDialog()

    End Sub

    Private Sub SubirBajarPrecios_Click(sender As System.Object, e As System.EventArgs) Handles SubirBajarPrecios.Click
        BackUpenlaNube.ShowDialog()

    End Sub

    Private Sub ConfiguraciónServidorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConfiguraciónServidorToolStripMenuItem.Click
        ConfiguracionServidor.ShowDialog()
    End Sub

    Private Sub ArtículosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem6.Click
        ' ExportarImportarPrecios runs as a modal dialog. ImportarArticulos, on the next item, is
        ' a reusable child window tracked through its Tag.
        ExportarImportarPrecios.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem7.Click
        CambiarCursor()
        If ImportarArticulos.Tag Then
            ImportarArticulos.BringToFront()
            ImportarArticulos.WindowState = FormWindowState.Maximized
        Else
            ImportarArticulos.MdiParent = Me
            ImportarArticulos.Show()
            ImportarArticulos.Tag = True
        End If
        MOk()

    End Sub

    Private Sub DescargarBaseDeDatosVaciaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DescargarBaseDeDatosVaciaToolStripMenuItem.Click
        ' The restart prompt follows whatever happened inside DescargarBase, because the dialog's
        ' result is not checked. Answering Yes ends the process through End, with the same abrupt
        ' shutdown as the update handler.
        DescargarBase.ShowDialog()
        MsgBox("Reinicie el Sistema para actualizar los datos")
        Dim respuesta As MsgBoxResult = MsgBox("¿Cerrar el sistema ahora?", MsgBoxStyle.YesNo)
        If respuesta = MsgBoxResult.Yes Then
            End

        End If
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem8.Click
        ' MdiChildren returns the open child forms as an array, so the loop visits each child
        ' once. With no children open, the range 0 To -1 runs zero times. Setting Normal undoes
        ' the maximizing applied by the open-or-raise handlers.
        For I As Integer = 0 To MdiChildren.Length - 1
            MdiChildren(I).WindowState = FormWindowState.Normal
        Next


    End Sub


    Private Sub UndoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' SendKeys.Send queues Ctrl plus the letter to whichever control has focus. These edit
        ' commands therefore act on the focused control of the active screen, not on a fixed
        ' control, and the same holds for the handlers below.
        SendKeys.Send("^Z")
    End Sub

    Private Sub RedoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        SendKeys.Send("^Y")
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        SendKeys.Send("^X")
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        SendKeys.Send("^C")
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        SendKeys.Send("^V")
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        SendKeys.Send("^A")
    End Sub

    Private Sub ConfigLogo_Click(sender As System.Object, e As System.EventArgs) Handles ConfigLogo.Click
        ConfiguracionLogo.ShowDialog()
    End Sub

    Private Sub ConfiguracionRegional_Click(sender As System.Object, e As System.EventArgs) Handles ConfiguracionRegional.Click
        ConfiguracionRegionalyGeneral.ShowDialog()
    End Sub

    Private Sub MenuInicioCaja_Click(sender As System.Object, e As System.EventArgs) Handles MenuInicioCaja.Click

        InicioCaja.ShowDialog()
        InicioCaja.Dispose()

    End Sub

    Private Sub MenuExtraccionesCaja_Click(sender As System.Object, e As System.EventArgs) Handles MenuExtraccionesCaja.Click
        ExtraccionDeCaja.ShowDialog()
        ExtraccionDeCaja.Dispose()
    End Sub

    Private Sub MenuCierreDeCaja_Click(sender As System.Object, e As System.EventArgs) Handles MenuCierreDeCaja.Click
        CambiarCursor()
        ' CierreDeCaja is a child window tracked through Tag, so it can stay open beside other
        ' screens. InicioCaja and ExtraccionDeCaja above are modal dialogs that block the main
        ' window until closed.
        If CierreDeCaja.Tag Then
            CierreDeCaja.BringToFront()
            CierreDeCaja.WindowState = FormWindowState.Maximized
        Else
            CierreDeCaja.MdiParent = Me
            CierreDeCaja.Show()
            CierreDeCaja.Tag = True
        End If
        MOk()
    End Sub

    Private Sub MenuPromociones_Click(sender As System.Object, e As System.EventArgs) Handles MenuPromociones.Click
        CambiarCursor()
        ' Promotions and, below, combos use the same Tag flag. Reopening either one brings the
        ' existing window forward instead of creating a fresh view.
        If GeneradorPromociones.Tag Then
            GeneradorPromociones.BringToFront()
            GeneradorPromociones.WindowState = FormWindowState.Maximized
        Else
            GeneradorPromociones.MdiParent = Me
            GeneradorPromociones.Show()
            GeneradorPromociones.Tag = True
        End If
        MOk()

    End Sub

    Private Sub MenuCombos_Click(sender As System.Object, e As System.EventArgs) Handles MenuCombos.Click
        CambiarCursor()
        If GeneradorDeCombos.Tag Then
            GeneradorDeCombos.BringToFront()
            GeneradorDeCombos.WindowState = FormWindowState.Maximized
        Else
            GeneradorDeCombos.MdiParent = Me
            GeneradorDeCombos.Show()
            GeneradorDeCombos.Tag = True
        End If
        MOk()

    End Sub

    Private Sub MenuActualizarBasedeDatos_Click(sender As System.Object, e As System.EventArgs) Handles MenuActualizarBasedeDatos.Click
        CambiarCursor()
        ' If ActualizarTodasLasBD throws, MOk and the message are skipped and the exception leaves
        ' the handler. Otherwise the fixed message is shown without checking any result from the
        ' update.
        ActualizarTodasLasBD()
        MOk()
        MsgBox("Se ha Actualizado la base de datos Ventas a la versión 8")

    End Sub

    Private Sub ConfigReset_Click(sender As System.Object, e As System.EventArgs)
        ' Reload discards setting values changed in memory but not saved, and rereads the stored
        ' ones. My.Settings refers to the same MySettings.Default object, so both calls reload the
        ' same settings.
        My.MySettings.Default.Reload()
        My.Settings.Reload()
        MsgBox("Configuración Recargada. Si el problema de configuración persiste, reinstale la aplicación o borre el archivo 'User.config' correpondiente a PVentasNet")
    End Sub

End Class
