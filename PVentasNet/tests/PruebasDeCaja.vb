Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite
Imports PVentasNet
Imports PVentasNet.My

''' <summary>
''' What the till tests share: the start on fresh databases with the Agua article, the SQL on the
''' data, the menu, keys and events as the user gives them, and a sale rung up and paid.
''' </summary>
Public MustInherit Class PruebasDeCaja
    Implements IDisposable

    Protected Const Agua As String = "7790001000011"
    Protected Carpeta As String

    Public Sub Dispose() Implements IDisposable.Dispose
        Pantalla.Cerrar()
    End Sub

    Protected Function Sql(ByVal Texto As String, ParamArray Valores() As Object) As Object
        Using Conexion As New SqliteConnection("Data Source=" & Path.Combine(Carpeta, "Ventas.mdb")), cmd As New SqliteCommand(Texto, Conexion)
            Conexion.Open()
            For Each V In Valores
                cmd.Parameters.Add(New SqliteParameter With {.Value = V})
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' Starts the program on fresh databases holding the shop's data and one article (Agua: price
    ' 100, IVA 21, stock 10); sales update the stock.
    Protected Overridable Sub Arrancar()
        Carpeta = Pantalla.Arrancar()
        Pantalla.Esperar(Function() MyProject.Forms.Principal.Visible)
        Sql("INSERT INTO Rubros VALUES (1, 'Bebidas', ''); INSERT INTO Marcas VALUES (1, 'Marca', ''); INSERT INTO Envases VALUES (1, 'Botella', ''); INSERT INTO Unidades VALUES (1, 'cc', '');" &
            "INSERT INTO ConfigComercio VALUES ('Almacén', 'Calle 1', 'Rosario', 'Santa Fe', '2000', '555', 2, '20-1-1', '1', 'a@b.c', '1', '24');" &
            "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, Costo, CantidadXUnidad, PrecioFactura, IVA) VALUES (?, 1, 1, 1, 'Agua', 1, 1, 10, 60, '500', 100, 21);" &
            "UPDATE ConfiguracionCaja SET ActualizarStock=1 WHERE NroCaja=1", Agua)
    End Sub

    ' Opens Ventas from the menu (a seller choice it asks for runs on) and waits for the till to be
    ' ready: Load asks its questions while the form is already visible, and Mono may show it before
    ' its operation (+ SUMA ÍTEM) is chosen.
    Private Protected Function Abrir() As CajaVentas
        Menu(Function(p) p.Caja)
        Pantalla.Esperar(Function() Abierta(Of CajaVentas)() IsNot Nothing AndAlso Abierta(Of CajaVentas)().Totalizador.Texto.StartsWith("Total:") AndAlso Abierta(Of CajaVentas)().CodigoOperacion.SelectedItem IsNot Nothing)
        Return Pantalla.EnUi(Function() Abierta(Of CajaVentas)())
    End Function

    ' Opens Ventas if it is closed, rings up the codes as a scanner does and presses F9; returns with the payment on screen.
    Protected Sub Vender(ParamArray Codigos() As String)
        If Pantalla.EnUi(Function() Abierta(Of CajaVentas)()) Is Nothing Then Abrir()
        Escanear(Codigos)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of CajaVentas)()
                          f.BeginInvoke(Sub() Tecla(f, Keys.F9))
                      End Sub)
        Pantalla.Esperar(Function() Abierta(Of PagoVentas)() IsNot Nothing)
    End Sub

    ' Rings up the codes on the till as a scanner does.
    Protected Sub Escanear(ParamArray Codigos() As String)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of CajaVentas)()
                          For Each Codigo In Codigos
                              f.CodigoBarras.Text = Codigo
                              Tecla(f.CodigoBarras, Keys.Enter)
                          Next
                      End Sub)
    End Sub

    ' Pays the sale on screen: Antes acts on the form first, then the amount in the first payment,
    ' Enter, and Pagar.
    Protected Sub Pagar(ByVal Monto As String, Optional ByVal Antes As Action(Of PagoVentas) = Nothing)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of PagoVentas)()
                          If Antes IsNot Nothing Then Antes(f)
                          f.Pago1.Text = Monto
                          Tecla(f.Pago1, Keys.Enter)
                          f.BeginInvoke(Sub() f.Pagar.PerformClick())
                      End Sub)
        Pagado()
    End Sub

    ' Waits for the payment to close; the till saves the number and empties its buffer after the dialog closes.
    Protected Sub Pagado()
        Pantalla.Esperar(Function() Abierta(Of PagoVentas)() Is Nothing AndAlso CLng(Sql("select count(*) from Caja")) = 0)
    End Sub

    ' Clicks a menu item of the main window; a modal dialog it opens runs on.
    Private Protected Sub Menu(ByVal Item As Func(Of Principal, ToolStripMenuItem))
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.BeginInvoke(Sub() Item(MyProject.Forms.Principal).PerformClick()))
    End Sub

    ' Raises a key on a control as the keyboard does: KeyDown, and KeyPress for Enter.
    Protected Sub Tecla(ByVal Control As Control, ByVal Tecla As Keys)
        Evento(Control, "OnKeyDown", New KeyEventArgs(Tecla))
        If Tecla = Keys.Enter Then Evento(Control, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    Protected Sub Evento(ByVal Control As Control, ByVal Metodo As String, ByVal Args As EventArgs)
        Control.GetType().GetMethod(Metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Control, {Args})
    End Sub

    Protected Sub Mensaje(ByVal Texto As String)
        Pantalla.Esperar(Function() Pantalla.Mensajes.Any(Function(m) m.Contains(Texto)))
    End Sub

    Protected Function Abierta(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

    ' Answers the next customer form shown as a dialog (the "+" buttons) by adding the customer
    ' Nombre, and closes it.
    Protected Sub AltaDeCliente(ByVal Nombre As String)
        Pantalla.Contestar(Function(f)
                               Dim c = TryCast(f, ABMClientes)
                               If c Is Nothing OrElse Not c.Modal Then Return False
                               c.cmdAdd.PerformClick()
                               c.Nombre.Text = Nombre
                               c.Domicilio.Text = "Calle 3"
                               c.Localidad.Text = "Rosario"
                               c.Provincia.Text = "Santa Fe"
                               c.Telefono.Text = "555"
                               c.CondIVA.Text = "4"
                               c.cmdUpdate.PerformClick()
                               c.cmdClose.PerformClick()
                               Return True
                           End Function)
    End Sub
End Class
