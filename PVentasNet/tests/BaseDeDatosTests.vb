Imports System.Data.Common
Imports System.IO
Imports System.IO.Compression
Imports Mono.Data.Sqlite
Imports PVentasNet
Imports PVentasNet.My

''' <summary>
''' The rules of the Jet database the jobs rest on, as the program's own OleDb classes give them
''' (reached through the program's assembly and used as System.Data.Common types), the Excel
''' import reading a sheet, and compacting from the Herramientas menu.
''' </summary>
Public Class BaseDeDatosTests
    Implements IDisposable

    Private Shared ReadOnly Programa As Reflection.Assembly = GetType(InicioCarga).Assembly
    Private Carpeta As String = Pantalla.BasesNuevas()

    Public Sub Dispose() Implements IDisposable.Dispose
        Pantalla.Cerrar()
    End Sub

    ''' <summary>The file as the program names it: the data folder, a backslash and the name.</summary>
    Private Function Ruta(ByVal Archivo As String) As String
        Return Carpeta & "\" & Archivo
    End Function

    Private Function Conexion(ByVal Archivo As String) As DbConnection
        Return Activator.CreateInstance(Programa.GetType("System.Data.OleDb.OleDbConnection"), "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Ruta(Archivo) & ";Persist Security Info=false;Jet OLEDB:Database Password=DB_PASSWORD;")
    End Function

    ''' <summary>A parameter of the declared OleDbType, as Parameters.Add(name, type).Value = valor.</summary>
    Private Function Tipado(ByVal Tipo As String, ByVal Valor As Object) As DbParameter
        Dim Parametro As DbParameter = Activator.CreateInstance(Programa.GetType("System.Data.OleDb.OleDbParameter"), "@p", [Enum].Parse(Programa.GetType("System.Data.OleDb.OleDbType"), Tipo))
        Parametro.Value = Valor
        Return Parametro
    End Function

    ''' <summary>A command on Ventas.mdb with the values bound to its ? marks in order.</summary>
    Private Function Orden(ByVal c As DbConnection, ByVal SQL As String, ByVal Valores As Object()) As DbCommand
        Dim Comando = c.CreateCommand()
        Comando.CommandText = SQL
        For Each Valor In Valores
            If TypeOf Valor Is DbParameter Then
                Comando.Parameters.Add(Valor)
            Else
                Dim Parametro = Comando.CreateParameter()
                Parametro.Value = Valor
                Comando.Parameters.Add(Parametro)
            End If
        Next
        Return Comando
    End Function

    Private Function Ejecutar(ByVal SQL As String, ByVal ParamArray Valores As Object()) As Integer
        Using c = Conexion("Ventas.mdb")
            c.Open()
            Return Orden(c, SQL, Valores).ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>The rows of a SELECT as an OleDbDataAdapter fills them.</summary>
    Private Function Filas(ByVal SQL As String, ByVal ParamArray Valores As Object()) As DataTable
        Using c = Conexion("Ventas.mdb")
            Dim Adaptador As DbDataAdapter = Activator.CreateInstance(Programa.GetType("System.Data.OleDb.OleDbDataAdapter"))
            Adaptador.SelectCommand = Orden(c, SQL, Valores)
            Dim Tabla As New DataTable
            Adaptador.Fill(Tabla)
            Return Tabla
        End Using
    End Function

    ''' <summary>Runs SQLite SQL on the file itself (found without regard to case) and gives the first value.</summary>
    Private Function Crudo(ByVal SQL As String, Optional ByVal Archivo As String = "Ventas.mdb") As Object
        Dim Real = Directory.GetFiles(Carpeta).First(Function(f) String.Equals(Path.GetFileName(f), Archivo, StringComparison.OrdinalIgnoreCase))
        Using c As New SqliteConnection("Data Source=" & Real), cmd As New SqliteCommand(SQL, c)
            c.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub ConstruccionesDeJet()
        Crudo("INSERT INTO Clientes (Codigo, Nombre, Saldo) VALUES (8, 'Perez', 1234.5)")
        Crudo("INSERT INTO Pagos (CodVenta, Fecha, NroCaja) VALUES (1, '2024-05-01 10:00:00', 1)")
        Crudo("INSERT INTO Rubros (Codigo, Rubro) VALUES (1, 'Bebidas')")
        Crudo("INSERT INTO Articulos (CodBarras, Descripcion, Stock, CodRubro) VALUES ('779', 'Agua', 5, 1)")
        Crudo("INSERT INTO Historico (CodBarras, Descripcion, Unidades) VALUES ('779', 'Agua', 2)")
        ' #dates# are month first, with two- or four-digit years, and compare with the stored timestamps.
        Assert.Equal(1, CInt(Filas("SELECT count(*) FROM Pagos WHERE Fecha = #05/01/2024 10:00:00# AND Fecha >= #05/01/24 00:00:00# AND Fecha < #05/02/2024#").Rows(0)(0)))
        ' & takes Null as ''; + joins strings, binds tighter than & and keeps Null; Format(x, 'Standard').
        Dim Fila = Filas("SELECT Nombre & ' - ' & Domicilio, Nombre + ' ' + Nombre, Nombre & ' ' + Domicilio & '.', '$' + Format(Saldo, 'Standard') FROM Clientes WHERE Codigo = 8").Rows(0)
        Assert.Equal({"Perez - ", "Perez Perez", "Perez.", "$" & Format(1234.5, "Standard")}, Fila.ItemArray)
        ' A column of a nested join keeps its plain name.
        Assert.Equal(5.0, Filas("SELECT Historico.Descripcion, Articulos.Stock FROM Rubros INNER JOIN (Historico INNER JOIN Articulos ON Historico.CodBarras = Articulos.CodBarras) ON Rubros.Codigo = Articulos.CodRubro").Rows(0)("Stock"))
        ' @name marks are bound by position, like ?.
        Assert.Equal(1, Ejecutar("UPDATE Clientes SET Domicilio = @Domicilio WHERE Codigo = ?", "Calle 1", 8))
        ' Dates and decimals written into the SQL text with the regional settings are stored as values.
        Ejecutar("UPDATE Clientes SET Saldo = '" & CStr(12.5D) & "', FechaSaldo = '" & CStr(#5/2/2024 9:30:00 AM#) & "' WHERE Codigo = 8")
        Assert.Equal("Calle 1|12.5|2024-05-02 09:30:00", Crudo("SELECT Domicilio || '|' || Saldo || '|' || FechaSaldo FROM Clientes"))
        ' The three DELETE forms.
        Assert.Equal(1, Ejecutar("DELETE * FROM Pagos WHERE CodVenta = 1"))
        Assert.Equal(1, Ejecutar("DELETE Historico.* FROM Historico WHERE CodBarras = '779'"))
        Assert.Equal(1, Ejecutar("DELETE Clientes FROM Clientes WHERE Codigo = 8"))
    End Sub

    <Fact>
    Public Sub ParametrosConvertidosAlTipoDeclarado()
        ' The forms pass the text of their boxes; it is read with the regional settings (day first, decimal comma).
        Ejecutar("INSERT INTO Articulos (CodBarras, Costo, FechaPedido, CodSeccion) VALUES (?, ?, ?, ?)",
                 "779", Tipado("Currency", "12,5"), Tipado("Date", "01/05/2024"), Tipado("SmallInt", "7"))
        Assert.Equal("real 12.5 text 2024-05-01 00:00:00 integer 7", Crudo("SELECT typeof(Costo) || ' ' || Costo || ' ' || typeof(FechaPedido) || ' ' || FechaPedido || ' ' || typeof(CodSeccion) || ' ' || CodSeccion FROM Articulos"))
    End Sub

    <Fact>
    Public Sub FechaIgualTrasIdaYVuelta()
        ' Now carries milliseconds; the value read back finds its row again (VisorMovimientos deletes by Fecha=?).
        Ejecutar("INSERT INTO Pagos (CodVenta, Fecha, NroCaja) VALUES (?, ?, ?)", 1, Tipado("Date", #5/1/2024 10:00:00 AM#.AddMilliseconds(345)), 1)
        Dim Leida As Date = Filas("SELECT Fecha FROM Pagos").Rows(0)("Fecha")
        Assert.Equal(1, Ejecutar("DELETE * FROM Pagos WHERE Fecha = ? AND NroCaja = ?", Tipado("Date", Leida), 1))
    End Sub

    <Fact>
    Public Sub TextoSinDistinguirMayusculas()
        Crudo("INSERT INTO Rubros (Codigo, Rubro) VALUES (1, 'bebidas'), (2, 'Carnes'), (3, 'Almacen')")
        Assert.Equal(1, CInt(Filas("SELECT Codigo FROM Rubros WHERE Rubro = ?", "BEBIDAS").Rows(0)(0)))
        Assert.Equal({"Almacen", "bebidas", "Carnes"}, Filas("SELECT Rubro FROM Rubros ORDER BY Rubro").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub

    <Fact>
    Public Sub InsercionEntreArchivosPorNombreDeColumna()
        ' Brought up to date, Ventas.mdb has more columns in Articulos than ArticulosYDatos.mdb: Jet appends by name.
        InicioCarga.ActualizarBasedeDatosSQL(Conexion("Ventas.mdb"))
        Crudo("INSERT INTO Articulos (CodBarras, Descripcion, Costo) VALUES ('779', 'Agua', 3.5)", "ArticulosYDatos.mdb")
        Ejecutar("INSERT INTO [" & Ruta("Ventas.mdb") & ";Pwd=DB_PASSWORD].[Articulos] SELECT * FROM [" & Ruta("ArticulosYDatos.mdb") & ";Pwd=DB_PASSWORD].[Articulos] IN [Articulos] ")
        Assert.Equal("Agua 3.5", Crudo("SELECT Descripcion || ' ' || Costo FROM Articulos"))
    End Sub

    ''' <summary>A .xlsx book with one sheet ARTICULOS holding the rows (text inline, numbers as numbers).</summary>
    Private Function LibroDeExcel(ByVal ParamArray Renglones As Object()()) As String
        Dim Partes = Path.Combine(Carpeta, "libro")
        Dim Hoja = String.Concat(Renglones.Select(Function(r, i) "<row r=""" & (i + 1) & """>" & String.Concat(r.Select(Function(v, j) "<c r=""" & ChrW(65 + j) & (i + 1) & """" &
            If(TypeOf v Is String, " t=""inlineStr""><is><t>" & v & "</t></is></c>", "><v>" & Str(v).Trim() & "</v></c>"))) & "</row>"))
        Dim Archivos As New Dictionary(Of String, String) From {
            {"[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>"},
            {"_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
            {"xl/workbook.xml", "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""ARTICULOS"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>"},
            {"xl/worksheets/sheet1.xml", "<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>" & Hoja & "</sheetData></worksheet>"}}
        For Each Archivo In Archivos
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(Partes, Archivo.Key)))
            File.WriteAllText(Path.Combine(Partes, Archivo.Key), Archivo.Value)
        Next
        ZipFile.CreateFromDirectory(Partes, Path.Combine(Carpeta, "articulos.xlsx"))
        Return Path.Combine(Carpeta, "articulos.xlsx")
    End Function

    <Fact>
    Public Sub ImportarExcelLeeLaHoja()
        Carpeta = Pantalla.Arrancar()
        Dim Libro = LibroDeExcel({"Codigo", "Rubro", "Marca", "Descripcion", "Tamaño", "Unidad", "Costo", "Precio"},
                                 {"779", "Bebidas", "Sierra", "Agua", "500", "cc", 10.5, 15.99})
        Dim Importar = Pantalla.EnUi(Function()
                                         Dim f = MyProject.Forms.ImportarExcel
                                         f.Show()
                                         f.CodigoSeccionExcel.Text = "1"
                                         f.SeccionExcel.Text = "General"
                                         Return f
                                     End Function)
        ' The book is chosen in the open file dialog: its file name box, then its accept button.
        Pantalla.Contestar(Function(f)
                               If f.AcceptButton Is Nothing OrElse f.GetType().Assembly IsNot GetType(Form).Assembly Then Return False
                               Pantalla.Controles(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Libro
                               f.AcceptButton.PerformClick()
                               Return True
                           End Function)
        Pantalla.EnUi(Sub() Importar.Importar.PerformClick())
        Assert.Equal("Agua", Pantalla.EnUi(Function() Importar.DataGridView1.Rows(0).Cells("Descripcion").Value))
        Pantalla.EnUi(Sub() Importar.Transferir.PerformClick())
        Assert.Contains("Listo", Pantalla.Mensajes)
        ' The costs and the order date go into the SQL text with the regional settings.
        Assert.Equal("Agua 500 cc 10.5 15.99 " & Today.ToString("yyyy-MM-dd"), Crudo("SELECT Descripcion || ' ' || Costo || ' ' || PrecioFactura || ' ' || date(FechaPedido) FROM Articulos WHERE CodBarras = '779'"))
    End Sub

    <Fact>
    Public Sub CompactarConservaLasFilas()
        Carpeta = Pantalla.Arrancar()
        Crudo("INSERT INTO Clientes (Codigo, Nombre) VALUES (8, 'Perez')")
        ' Herramientas > Reparar y Compactar: the repair is confirmed, then the Compact form's button is
        ' clicked once the answer returns (so its message box is answered); an error leaves the form open.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.Contestar(Of Compact)(Sub(f) f.BeginInvoke(New Action(Sub()
                                                                          f.Command25.PerformClick()
                                                                          f.Close()
                                                                      End Sub)))
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.Compactar.PerformClick())
        Assert.Contains("Se ha compactado satisfactoriamente la base de datos.", Pantalla.Mensajes)
        Assert.False(File.Exists(Path.Combine(Carpeta, "temporal.mdb")))
        Assert.Equal("Perez", Crudo("SELECT Nombre FROM Clientes WHERE Codigo = 8"))
        Assert.True(InicioCarga.ExisteCliente(8))
    End Sub

End Class
