Imports PVentasNet
Imports PVentasNet.My

''' <summary>The program's start, as its user sees it on a fresh machine.</summary>
Public Class ArranqueTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Pantalla.Cerrar()
    End Sub

    <Fact>
    Public Sub ArrancaConBasesNuevasEligiendoLaCarpetaYLaCaja()
        Pantalla.Cerrar()
        Dim Carpeta = Pantalla.BasesNuevas()
        DeleteSetting("PVentasNet", "PV", "DIR")
        DeleteSetting("PVentasNet", "PV", "CAJA")
        ' No folder registered: Direcc asks for it; the till number is asked for and saved.
        Pantalla.Contestar(Of Direcc)(Sub(f)
                                          f.Text13.Text = Carpeta
                                          f.Command25.PerformClick()
                                      End Sub)
        Pantalla.ContestarInputBox("3")
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.Show())
        Pantalla.Esperar(Function() MyProject.Forms.Principal.Visible AndAlso Not Application.OpenForms.OfType(Of frmSplash)().Any(Function(s) s.Visible))
        Pantalla.EnUi(Sub()
                          Dim Menu = Pantalla.Controles(MyProject.Forms.Principal).OfType(Of MenuStrip)().First()
                          Assert.Contains("&Ventas", Menu.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
                          ' Without an administrator password the whole menu is open, Compras and ABMs included.
                          Assert.True(Menu.Items.Cast(Of ToolStripItem)().Where(Function(i) i.Text = "&Compras" OrElse i.Text = "&ABMs").All(Function(i) i.Enabled))
                      End Sub)
        Assert.Equal(Carpeta, GetSetting("PVentasNet", "PV", "DIR"))
        Assert.Equal("3", GetSetting("PVentasNet", "PV", "CAJA"))
        Assert.Equal(3, CInt(InicioCarga.NroCaja))
        Assert.Contains(Pantalla.Mensajes, Function(m) m.Contains("caja nº 3"))
        ' The titles show the unregistered copy; the numbering starts at 1.
        Assert.Contains("Programa NO REGISTRADO", Pantalla.EnUi(Function() MyProject.Forms.Principal.Text))
        Assert.Equal(1, CInt(InicioCarga.NroVenta))
        Assert.Equal(1, CInt(InicioCarga.NroCompra))
    End Sub
End Class
