Imports System.IO
Imports PVentasNet
Imports PVentasNet.My

''' <summary>
''' The sales till (Ventas) beyond ringing up by code: the article search, the seller, promotions
''' and combos, the customer on the ticket, the quote, and the keys that cancel, delete and zoom.
''' </summary>
Public Class CajaVentasTests
    Inherits PruebasDeCaja

    Private Const Soda As String = "15"

    ' Starts the program on fresh databases with the shop's data and two articles: Agua (price 100,
    ' stock 10, with a picture) and Soda (price 40, stock 5).
    Protected Overrides Sub Arrancar()
        MyBase.Arrancar()
        Dim Foto As New MemoryStream
        Using b As New Drawing.Bitmap(8, 8)
            b.Save(Foto, Drawing.Imaging.ImageFormat.Png)
        End Using
        Sql("UPDATE Articulos SET Imagen=?;" &
            "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, CantidadXUnidad, PrecioFactura, IVA) VALUES (?, 1, 1, 1, 'Soda', 1, 1, 5, '1500', 40, 21)", Foto.ToArray(), Soda)
    End Sub

    ' Presses a key on the till; a dialog it opens runs on.
    Private Sub Pulsar(ByVal Codigo As Keys)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of CajaVentas)()
                          f.BeginInvoke(Sub() Tecla(f, Codigo))
                      End Sub)
    End Sub

    ' The till's lines: code, quantity and price, in order.
    Private Function Lineas() As String
        Return CStr(Sql("select ifnull(group_concat(CodBarras || ':' || Cantidad || ':' || PrecioVenta, ';'), '') from (select * from Caja order by NroOrden)"))
    End Function

    ' Answers the next list (ItemSel) by choosing, with Enter, the row whose column Columna holds Valor.
    Private Sub Elegir(ByVal Columna As Integer, ByVal Valor As String)
        Pantalla.Contestar(Of ItemSel)(Sub(f)
                                           f.DataGrid1.CurrentCell = f.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(Columna).FormattedValue) = Valor).Cells(0)
                                           Evento(f.DataGrid1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                       End Sub)
    End Sub

    ' Answers the next login with the password.
    Private Sub Ingresar(ByVal Clave As String)
        Pantalla.Contestar(Of LoginForm)(Sub(f)
                                             f.PasswordTextBox.Text = Clave
                                             f.OK.PerformClick()
                                         End Sub)
    End Sub

    <Fact>
    Public Sub BusquedaConF8YConUnCodigoDesconocido()
        Arrancar()
        Abrir()
        Elegir(1, Agua)
        Pulsar(Keys.F8)
        Pantalla.Esperar(Function() CLng(Sql("select count(*) from Caja")) = 1)
        ' A code no article has opens the same list.
        Elegir(1, Soda)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of CajaVentas)()
                          f.CodigoBarras.Text = "999"
                          f.BeginInvoke(Sub() Tecla(f.CodigoBarras, Keys.Enter))
                      End Sub)
        Pantalla.Esperar(Function() CLng(Sql("select count(*) from Caja")) = 2)
        Assert.Equal(Agua & ":1.0:100;" & Soda & ":1.0:40", Lineas())
    End Sub

    <Fact>
    Public Sub VendedorAlAbrirVentasYConF11()
        Arrancar()
        Sql("INSERT INTO Vendedores (Codigo, Nombre, Apellido, Contraseña) VALUES (3, 'Ana', 'Perez', '123'), (4, 'Luis', 'Gomez', '456')")
        Pantalla.EnUi(Sub() MySettings.Default.MonoUsuario = False)
        ' A wrong password leaves the till closed.
        Elegir(2, "3")
        Ingresar("999")
        Menu(Function(p) p.Caja)
        Mensaje("¡Contraseña Erronea intente de nuevo!")
        Assert.Null(Pantalla.EnUi(Function() Abierta(Of CajaVentas)()))
        Elegir(2, "3")
        Ingresar("123")
        Dim f = Abrir()
        Assert.Equal("3:Ana", Sql("select NroVendedor || ':' || NomVendedor from ConfiguracionCaja where NroCaja=1"))
        Assert.EndsWith("3 Ana", Pantalla.EnUi(Function() f.Vendedores.Texto))
        ' F11 changes the seller of the till.
        Elegir(2, "4")
        Ingresar("456")
        Pulsar(Keys.F11)
        Pantalla.Esperar(Function() CStr(Sql("select NomVendedor from ConfiguracionCaja where NroCaja=1")) = "Luis")
        Assert.EndsWith("4 Luis", Pantalla.EnUi(Function() f.Vendedores.Texto))
    End Sub

    <Fact>
    Public Sub PromocionVigenteRebajaElPrecio()
        Arrancar()
        ' Agua: 15 % off until tomorrow; Soda's promotion ended yesterday.
        Sql("INSERT INTO Promociones VALUES (?, 'Agua', 100, 15, ?, ?), (?, 'Soda', 40, 50, ?, ?)",
            Agua, Today.AddDays(-1).ToString("yyyy-MM-dd HH:mm:ss"), Today.AddDays(1).ToString("yyyy-MM-dd HH:mm:ss"),
            Soda, Today.AddDays(-9).ToString("yyyy-MM-dd HH:mm:ss"), Today.AddDays(-1).ToString("yyyy-MM-dd HH:mm:ss"))
        Dim f = Abrir()
        Escanear(Agua)
        Assert.Contains("PROMO 15% de descuento", Pantalla.EnUi(Function() f.JrBtnNet16.Texto))
        Escanear(Soda)
        Assert.Equal(Agua & ":1.0:85;" & Soda & ":1.0:40", Lineas())
        Assert.Equal(0.85, CDbl(Sql("select Porcentaje from Caja where CodBarras=?", Agua)), 3)
    End Sub

    <Fact>
    Public Sub ComboCobraElAdicionalConElPrecioTotal()
        Arrancar()
        ' Two Agua and one Soda for 150.
        Sql("INSERT INTO Combos VALUES (?, 'Agua', 2, 100, ?, 'Soda', 1, 40, 150, ?, ?)", Agua, Soda,
            Today.AddDays(-1).ToString("yyyy-MM-dd HH:mm:ss"), Today.AddDays(1).ToString("yyyy-MM-dd HH:mm:ss"))
        Dim f = Abrir()
        Escanear(Agua)
        Assert.Equal(Agua & ":2.0:0;" & Soda & ":1.0:150", Lineas())
        Assert.EndsWith("150,00", Pantalla.EnUi(Function() f.Totalizador.Texto))
    End Sub

    <Fact>
    Public Sub PromocionYComboGeneradosHoyValenEnLaVenta()
        Arrancar()
        Sql("INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, CantidadXUnidad, PrecioFactura, IVA) VALUES ('16', 1, 1, 1, 'Jugo', 1, 1, 5, '1000', 60, 21)")
        ' Made in the generators with the dates they offer (from now on): Soda at 50 % off, and
        ' two Agua with one Jugo for 150.
        Menu(Function(p) p.MenuPromociones)
        Pantalla.Esperar(Function() Abierta(Of GeneradorPromociones)() IsNot Nothing)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Dim g = Abierta(Of GeneradorPromociones)()
                          g.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("CodBarras").Value) = Soda).Cells("Selección").Value = True
                          g.Descuento.Text = "50"
                          g.Button8.PerformClick()
                      End Sub)
        Menu(Function(p) p.MenuCombos)
        Pantalla.Esperar(Function() Abierta(Of GeneradorDeCombos)() IsNot Nothing)
        Elegir(1, Agua)
        Elegir(1, "16")
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Dim g = Abierta(Of GeneradorDeCombos)()
                          g.Button1.PerformClick()
                          g.Cant1.Text = "2"
                          g.Button3.PerformClick()
                          g.Cant2.Text = "1"
                          g.PrecioFinal.Text = "150"
                          g.Button8.PerformClick()
                      End Sub)
        Abrir()
        Escanear(Soda, Agua)
        Assert.Equal(Soda & ":1.0:20;" & Agua & ":2.0:0;16:1.0:150", Lineas())
    End Sub

    <Fact>
    Public Sub ClienteDelTicketPasaAlPago()
        Arrancar()
        Sql("INSERT INTO Clientes (Codigo, Nombre, TipoDocumento, NroDocumento, CuentaCorriente, Saldo, ListaPrecios) VALUES (5, 'Juan', 'DNI', '20', 1, 30, 0)")
        Pantalla.EnUi(Sub() MySettings.Default.Nivel = 2)
        Dim f = Abrir()
        ' An unknown code shows no customer; the list (?) picks one.
        Pantalla.EnUi(Sub()
                          f.CodigoCliente.Text = "9"
                          Evento(f.CodigoCliente, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                          Assert.Equal("", f.Cliente.Text)
                      End Sub)
        Elegir(1, "5")
        Pantalla.EnUi(Sub() f.BeginInvoke(Sub() f.BuscarCliente.PerformClick()))
        Pantalla.Esperar(Function() f.Cliente.Text = "Juan")
        Escanear(Agua)
        Pantalla.EnUi(Sub()
                          Assert.Equal("DNI 20", f.DocumCliente.Text)
                          Assert.EndsWith("130,00", f.DeudaTotal.Text)
                      End Sub)
        ' The payment starts on the customer's account.
        Pulsar(Keys.F9)
        Pantalla.Esperar(Function() Abierta(Of PagoVentas)() IsNot Nothing)
        Pantalla.EnUi(Sub()
                          Dim p = Abierta(Of PagoVentas)()
                          Assert.Equal("5", p.CodigoCliente.Text)
                          Assert.Equal("Cuenta Corriente", p.TipoPago1.Texto)
                          p.BeginInvoke(Sub() p.Close())
                      End Sub)
        Pantalla.Esperar(Function() Abierta(Of PagoVentas)() Is Nothing)
    End Sub

    <Fact>
    Public Sub PresupuestoSeImprimeEnLaImpresoraPdf()
        Arrancar()
        Dim f = Abrir()
        Escanear(Agua, Soda)
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pantalla.Contestar(Function(d As Form)
                               If d.GetType().Assembly IsNot GetType(Form).Assembly OrElse d.AcceptButton Is Nothing Then Return False
                               d.AcceptButton.PerformClick()
                               Return True
                           End Function)
        Pantalla.EnUi(Sub() f.BeginInvoke(Sub() f.JRBtnNet1.PerformClick()))
        ' Mono draws the page larger than the paper, so the title's end falls outside it.
        Dim Texto = TextoImpreso(Desde, "PRESUPUES")
        Assert.Contains("Nro CUIT:20-1-1", Texto)
        Assert.Matches("1 +bebidas marca agua botella 500 cc +7790001000011 +100,00", Texto)
        Assert.Matches("1 +bebidas marca soda botella 1500 cc +15 +40,00", Texto)
    End Sub

    <Fact>
    Public Sub AsteriscoPasaALaCantidad()
        Arrancar()
        Dim f = Abrir()
        ' The keypad's * key.
        Pulsar(Keys.Multiply)
        Pantalla.Esperar(Function() f.BuffCantidad.Focused)
    End Sub

    <Fact>
    Public Sub F6CancelaLaVentaYVaciaElBuffer()
        Arrancar()
        Dim f = Abrir()
        Escanear(Agua, Soda)
        ' Answered No, the sale stays; Yes empties it.
        Pantalla.ContestarMensaje(DialogResult.No)
        Pulsar(Keys.F6)
        Mensaje("¿Está seguro de eliminar Todas las Ventas?")
        Assert.Equal(2L, Sql("select count(*) from Caja"))
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pulsar(Keys.F6)
        Pantalla.Esperar(Function() CLng(Sql("select count(*) from Caja")) = 0)
        Pantalla.EnUi(Sub()
                          Assert.EndsWith("0,00", f.Totalizador.Texto)
                          Assert.Equal(0, f.DataGrid1.RowCount)
                      End Sub)
        ' An empty sale has nothing to cancel.
        Pulsar(Keys.F6)
        Mensaje("¡No Existen Registros Activos!")
    End Sub

    <Fact>
    Public Sub F6RespondidoNoSigueLaNumeracion()
        Arrancar()
        Abrir()
        Escanear(Agua, Soda)
        ' Answered No, the sale stays and the next item takes the next number.
        Pantalla.ContestarMensaje(DialogResult.No)
        Pulsar(Keys.F6)
        Mensaje("¿Está seguro de eliminar Todas las Ventas?")
        Escanear(Agua)
        Assert.Equal("1;2;3", Sql("select group_concat(NroOrden, ';') from (select * from Caja order by NroOrden)"))
    End Sub

    <Fact>
    Public Sub F5BorraElItemElegidoYRenumera()
        Arrancar()
        Dim f = Abrir()
        Escanear(Agua, Soda, Agua)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() f.DataGrid1.CurrentCell = f.DataGrid1.Rows(0).Cells(0))
        Pulsar(Keys.F5)
        Pantalla.Esperar(Function() CLng(Sql("select count(*) from Caja")) = 2)
        Assert.Equal(Soda & ":1.0:40;" & Agua & ":1.0:100", Lineas())
        Assert.Equal("1:40;2:140", Sql("select group_concat(NroOrden || ':' || SubTotal, ';') from (select * from Caja order by NroOrden)"))
        Assert.EndsWith("140,00", Pantalla.EnUi(Function() f.Totalizador.Texto))
    End Sub

    <Fact>
    Public Sub CtrlZAmpliaLaImagenYEscLimpiaElBuffer()
        Arrancar()
        Dim f = Abrir()
        Escanear(Agua)
        Dim Mostrada As Drawing.Image = Nothing
        Pantalla.Contestar(Of Zoom)(Sub(z)
                                        Mostrada = z.Image1.Image
                                        z.Close()
                                    End Sub)
        Pulsar(Keys.Control Or Keys.Z)
        Pantalla.Esperar(Function() Mostrada IsNot Nothing)
        Assert.Equal(8, Mostrada.Width)
        Pantalla.EnUi(Sub()
                          Assert.Contains("Agua", f.BuffArticulo.Text)
                          Tecla(f, Keys.Escape)
                          Assert.Equal("", f.BuffArticulo.Text & f.BuffCodigo.Text & f.BuffPrecio.Text)
                          Assert.Null(f.ImagenPic.Image)
                      End Sub)
    End Sub

    <Fact>
    Public Sub EscConElBotonApretadoSobreLaImagenCierraElZoom()
        Arrancar()
        Abrir()
        Escanear(Agua)
        ' Escape while the left button is still held on the picture (the picture growing): the zoom
        ' closes, and the till's Ctrl+Z ends by disposing it.
        Dim Ampliada As Zoom = Nothing
        Pantalla.Contestar(Of Zoom)(Sub(z)
                                        Ampliada = z
                                        z.BeginInvoke(Sub() Evento(z.Image1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)))
                                        z.BeginInvoke(Sub() Tecla(z, Keys.Escape))
                                    End Sub)
        Pulsar(Keys.Control Or Keys.Z)
        Pantalla.Esperar(Function() Ampliada IsNot Nothing AndAlso Ampliada.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClienteNuevoConElMasDeLaCajaYDelPago()
        Arrancar()
        Pantalla.EnUi(Sub() MySettings.Default.Nivel = 2)
        Dim f = Abrir()
        ' "+" opens the customer form as a dialog; the till then loads the customer added there. A
        ' click at its middle falls on it, not on the price list that the code places beside it.
        Assert.Same(f.CmdAdd, Pantalla.EnUi(Function() f.PanelCliente.GetChildAtPoint(f.CmdAdd.Location + New Drawing.Size(f.CmdAdd.Width \ 2, f.CmdAdd.Height \ 2))))
        AltaDeCliente("Ana")
        Pantalla.EnUi(Sub() f.BeginInvoke(Sub()
                                              f.CmdAdd.PerformClick()
                                              f.CodigoCliente.Text = "1"
                                              Evento(f.CodigoCliente, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                                          End Sub))
        Pantalla.Esperar(Function() f.Cliente.Text = "Ana")
        ' So does the payment's "+", and the sale is the new customer's.
        Vender(Agua)
        AltaDeCliente("Luis")
        Pantalla.EnUi(Sub()
                          Dim p = Abierta(Of PagoVentas)()
                          p.BeginInvoke(Sub()
                                            p.AgregarCliente.PerformClick()
                                            p.CodigoCliente.Text = "2"
                                            Tecla(p.CodigoCliente, Keys.Enter)
                                        End Sub)
                      End Sub)
        Pantalla.Esperar(Function() Abierta(Of PagoVentas)().NombreCliente.Text = "Luis")
        Pagar("100")
        Assert.Equal(2L, Sql("select CodCliente from Pagos"))
    End Sub
End Class
