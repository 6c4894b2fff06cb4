Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' The start-up chain and the routines of InicioCarga that decide something: numbering of sales
''' and purchases, the schema update and the registration state; and the EAN check digit.
''' </summary>
Public Class InicioCargaTests
    Implements IDisposable

    Private ReadOnly Carpeta As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets the databases returned by
    ''' Pantalla.BasesNuevas and these shared InicioCarga settings before it calls into InicioCarga.
    ''' </summary>
    Public Sub New()
        Carpeta = Pantalla.BasesNuevas()
        InicioCarga.NOMBREPrograma = "PVentasNet"
        InicioCarga.Sigla = "PV"
        ' Both connection strings point into Carpeta, at the same two files that Abrir and
        ' Columnas later open directly through SQLite to check what InicioCarga wrote.
        InicioCarga.dbConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Carpeta & "\ventas.mdb;Persist Security Info=false;Jet OLEDB:Database Password=DB_PASSWORD;"
        InicioCarga.dbConnection2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Carpeta & "\ArticulosYDatos.mdb;Persist Security Info=false;Jet OLEDB:Database Password=DB_PASSWORD;"
        ' NroCaja is shared state. NumeracionDeVentas changes it to 3, so this constructor resets
        ' it to 1 for every test.
        InicioCarga.NroCaja = 1
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after each test, because xUnit disposes each instance it builds.
        Pantalla.Cerrar()
    End Sub

    ''' <summary>
    ''' The caller owns the returned open connection and must close it; every caller here does so
    ''' with Using.
    ''' </summary>
    Private Function Abrir(ByVal Archivo As String) As SqliteConnection
        Dim Conexion As New SqliteConnection("Data Source=" & Path.Combine(Carpeta, Archivo))
        Conexion.Open()
        Return Conexion
    End Function

    Private Sub Ejecutar(ByVal SQL As String)
        TablasDePrueba.Ejecutar(Carpeta, SQL)
    End Sub

    Private Function Columnas(ByVal Archivo As String, ByVal Tabla As String) As List(Of String)
        Dim Lista As New List(Of String)
        Using Conexion = Abrir(Archivo), cmd As New SqliteCommand("pragma table_info(" & Tabla & ")", Conexion), Lector = cmd.ExecuteReader()
            While Lector.Read()
                Lista.Add(Lector.GetString(1))
            End While
        End Using
        Return Lista
    End Function

    <Fact>
    Public Sub NumeracionDeVentas()
        ' Till 1 has its ConfiguracionCaja row before GuardarNroVenta runs. Till 3 below has none,
        ' which shows the same call creating the row.
        Ejecutar("INSERT INTO ConfiguracionCaja (NroCaja, Impresora) VALUES (1, 4)")
        ' Nothing kept and no sales: 1.
        Assert.Equal(1, InicioCarga.NroVentaActual(1))
        ' Nothing kept: the one after the till's highest sale.
        Ejecutar("INSERT INTO Pagos (CodVenta, Fecha, NroCaja) VALUES (41, '2024-05-01 10:00:00', 1)")
        ' Sale 90 belongs to till 2, so it must not count. Till 1 gives 41 + 1 = 42, not 91.
        Ejecutar("INSERT INTO Pagos (CodVenta, Fecha, NroCaja) VALUES (90, '2024-05-01 10:00:00', 2)")
        Assert.Equal(42, InicioCarga.NroVentaActual(1))
        ' The kept number wins.
        InicioCarga.GuardarNroVenta(57)
        Assert.Equal(57, InicioCarga.NroVentaActual(1))
        ' CalcularUltimoNumeroDeVenta adds one to the number it is given: 41 gives 42.
        Assert.Equal(42, InicioCarga.CalcularUltimoNumeroDeVenta(41))
        ' Numbers below 1 become 1 and positive ones pass through, so 0 gives 1 and 7 stays 7.
        Assert.Equal(1, InicioCarga.NormalizarVenta(0))
        Assert.Equal(7, InicioCarga.NormalizarVenta(7))
        ' A till with no row gets one.
        InicioCarga.NroCaja = 3
        ' GuardarNroVenta takes no till argument and stores for InicioCarga.NroCaja, so setting
        ' NroCaja to 3 first is what sends the 5 to till 3.
        InicioCarga.GuardarNroVenta(5)
        Assert.Equal(5, InicioCarga.NroVentaActual(3))
    End Sub

    <Fact>
    Public Sub NumeracionDeCompras()
        Ejecutar("INSERT INTO ConfiguracionCaja (NroCaja, Impresora) VALUES (1, 4)")
        ' Purchases follow the same rules from PagosProveedores and CodCompra. No rows gives 1,
        ' purchase 9 gives 10, and the kept 12 wins over the table.
        Assert.Equal(1, InicioCarga.NroCompraActual(1))
        Ejecutar("INSERT INTO PagosProveedores (CodCompra, Fecha, NroCaja) VALUES (9, '2024-05-01 10:00:00', 1)")
        Assert.Equal(10, InicioCarga.NroCompraActual(1))
        InicioCarga.GuardarNroCompra(12)
        Assert.Equal(12, InicioCarga.NroCompraActual(1))
        Assert.Equal(13, InicioCarga.CalcularUltimoNumeroDeCompra(12))
        ' -3 becomes 1 under the same rule as sales.
        Assert.Equal(1, InicioCarga.NormalizarCompra(-3))
        ' Sales of the till keep their own number.
        Assert.Equal(1, InicioCarga.NroVentaActual(1))
    End Sub

    <Fact>
    Public Sub ActualizacionDeLaBaseEsRepetible()
        ' These are the seven columns the update adds to Articulos. Each must appear exactly once
        ' in both files after two updates, so a repeated update must skip columns already present.
        Dim Nuevas = {"Utilidades2", "PrecioFactura2", "Utilidades3", "PrecioFactura3", "Stock Nuevo", "Fecha Stock Nuevo", "Fecha Caducidad"}
        ' This is checked first, so the later count of one proves the update added the column and
        ' the fresh base did not already hold it.
        Assert.DoesNotContain("Utilidades2", Columnas("Ventas.mdb", "Articulos"))
        InicioCarga.ActualizarTodasLasBD()
        ' The second run, on the ventas connection alone, is what the exactly-once count below
        ' tests.
        InicioCarga.ActualizarBasedeDatosSQL(InicioCarga.dbConnection)
        For Each Archivo In {"Ventas.mdb", "ArticulosYDatos.mdb"}
            Dim Cols = Columnas(Archivo, "Articulos")
            For Each Col In Nuevas
                Assert.Equal(1, Cols.Where(Function(c) c = Col).Count())
            Next
        Next
        ' The added columns read back with the types of Jet's Currency, Single and Date.
        Ejecutar("INSERT INTO Articulos (CodBarras, Descripcion, PrecioFactura2, [Stock Nuevo], [Fecha Caducidad]) VALUES ('779', 'Prueba', 12.5, 3.5, '2030-06-30 00:00:00')")
        Using Conexion = Abrir("Ventas.mdb"), cmd As New SqliteCommand("Select PrecioFactura2, [Stock Nuevo], [Fecha Caducidad] from Articulos", Conexion), Lector = cmd.ExecuteReader()
            Lector.Read()
            ' With an Object actual, Assert.Equal needs the exact boxed type, so a Double 12.5
            ' would fail here against 12.5D. The same holds for 3.5F and the Date literal.
            Assert.Equal(12.5D, Lector.GetValue(0))
            Assert.Equal(3.5F, Lector.GetValue(1))
            Assert.Equal(#6/30/2030#, Lector.GetValue(2))
        End Using
        ' A file without Articulos is left as it is.
        Dim Otro = Activator.CreateInstance(InicioCarga.dbConnection.GetType())
        Otro.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Carpeta & "\otra.mdb;"
        InicioCarga.ActualizarBasedeDatosSQL(Otro)
        ' Closed is the only result checked: the call must leave the connection closed when the
        ' file has no Articulos.
        Assert.Equal(ConnectionState.Closed, Otro.State)
    End Sub

    <Fact>
    Public Sub SinRegistroValidoElProgramaNoQuedaRegistrado()
        ' DeleteSetting raises an error when the key is absent. The empty Catch lets the test
        ' start with no REG value whatever an earlier run left.
        Try
            DeleteSetting("PVentasNet", "PV", "REG")
        Catch ex As Exception
        End Try
        ' Three cases must each leave Registrado False: no value, a value of the wrong content,
        ' and an empty value.
        InicioCarga.Register()
        Assert.False(InicioCarga.Registrado)
        SaveSetting("PVentasNet", "PV", "REG", "41424344")
        InicioCarga.Register()
        Assert.False(InicioCarga.Registrado)
        SaveSetting("PVentasNet", "PV", "REG", "")
        InicioCarga.Register()
        Assert.False(InicioCarga.Registrado)
        ' The value is removed at the end so it does not reach the next run.
        DeleteSetting("PVentasNet", "PV", "REG")
    End Sub

    <Fact>
    Public Sub ElCifradoVuelveAlTexto()
        ' Selection(0) is called before the loop. The loop needs Decript to undo Encript on rows 0
        ' to 12, alternating a text of letters, spaces and digits with a digit-only string.
        InicioCarga.Selection(0)
        For Fila = 0 To 12
            If Fila = 6 Then Continue For ' Encript has no case for row 6.
            Dim Texto As String = If(Fila Mod 2 = 0, "Clave de prueba 123", "0123456789")
            Assert.Equal(Texto, Encriptador.Decript(Encriptador.Encript(Texto, Fila), Fila))
        Next
    End Sub

    <Fact>
    Public Sub DigitoVerificadorEan()
        ' EAN-13 check digit: weight 1 gives 4+0+3+1+3+9 = 20 and weight 3 gives 3·(0+6+8+3+3+3) =
        ' 69. The total is 89, and 10 − 9 = 1.
        Assert.Equal("4006381333931", mdFunciones.formarCodBarras("400638133393"))
        ' For seven digits the first has weight 3: 3·(9+3+5+7) + (6+8+0) = 86, so the check digit
        ' is 4.
        Assert.Equal("96385074", mdFunciones.formarCodBarras("9638507"))
        ' IniciarAr is called before Mdl, medIn and MdlLeft are read.
        mdFunciones.IniciarAr()
        Assert.Equal(1, mdFunciones.medIn(mdFunciones.Mdl(2)(0), 1))
        Assert.Equal("001011", mdFunciones.MdlLeft(1))
    End Sub

    <Fact>
    Public Sub ImagenesYClientes()
        Dim Imagen As New System.Drawing.Bitmap(3, 2)
        ' The image goes to bytes and back and keeps its width of 3. DBNull in one direction and
        ' Nothing in the other both give Nothing rather than an error.
        Dim Bytes As Byte() = InicioCarga.ImagenABytes(Imagen)
        Dim Vuelta As System.Drawing.Image = InicioCarga.BytesAImagen(Bytes)
        Assert.Equal(3, Vuelta.Width)
        Assert.Null(InicioCarga.BytesAImagen(DBNull.Value))
        Assert.Null(InicioCarga.ImagenABytes(Nothing))
        ' False before the insert and true after it shows ExisteCliente reads Clientes by Codigo.
        Assert.False(InicioCarga.ExisteCliente(8))
        Ejecutar("INSERT INTO Clientes (Codigo, Nombre) VALUES (8, 'Cliente')")
        Assert.True(InicioCarga.ExisteCliente(8))
    End Sub

    <Fact>
    Public Sub ExcelEscribeLasFilas()
        Dim Tabla As New DataTable
        Tabla.Columns.Add("Nombre")
        Tabla.Columns.Add("Saldo", GetType(Decimal))
        Tabla.Rows.Add("Perez & Cia", 12.5D)
        ' Going back one second allows for file time resolution, so the file written by this call
        ' is not rejected as older than the call.
        Dim Antes = DateTime.Now.AddSeconds(-1)
        ' The spreadsheet program is opened with Process.Start; without one a message box names the file.
        Pantalla.EnUi(Sub() InicioCarga.GenerarExcelBD(Tabla))
        ' The newest PVentasNet-*.xls in the temp folder is taken as the one just written. The
        ' time check below guards against a stale one from an earlier run.
        Dim Archivo = New DirectoryInfo(Path.GetTempPath()).GetFiles("PVentasNet-*.xls").OrderBy(Function(f) f.LastWriteTime).Last()
        Assert.True(Archivo.LastWriteTime >= Antes)
        Dim Texto = File.ReadAllText(Archivo.FullName)
        Assert.Contains("<th>Nombre</th><th>Saldo</th>", Texto)
        ' The & comes out as &amp;, so the cells are written as escaped HTML table markup under an
        ' .xls name.
        Assert.Contains("<td>Perez &amp; Cia</td>", Texto)
        Dim Grilla As New DataGridView With {.DataSource = Tabla}
        ' The grid is placed on a form shown on the UI thread so that it binds its DataSource and
        ' builds its rows before GenerarExcel reads them.
        Dim Ventana As Form = Pantalla.EnUi(Function()
                                                Dim f As New Form
                                                f.Controls.Add(Grilla)
                                                f.Show()
                                                Return f
                                            End Function)
        Pantalla.EnUi(Sub() InicioCarga.GenerarExcel(Grilla))
        Archivo = New DirectoryInfo(Path.GetTempPath()).GetFiles("PVentasNet-*.xls").OrderBy(Function(f) f.LastWriteTime).Last()
        ' The grid export must write the same escaped cell as the DataTable export.
        Assert.Contains("<td>Perez &amp; Cia</td>", File.ReadAllText(Archivo.FullName))
    End Sub

End Class
