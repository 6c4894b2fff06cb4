Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' Shared state and routines of the whole program: the connections to Ventas.mdb,
''' ArticulosYDatos.mdb and a third file, the till and seller in use, the values the dialogs hand
''' back, sale and purchase numbering, schema updates and the registration state.
''' </summary>
Module InicioCarga

#Region "Conexiones"

    ' Built with the module, so forms can create adapters on them before Principal_Load sets
    ' the connection strings.
    Public dbConnection As New OleDbConnection
    Public dbConnection2 As New OleDbConnection
    Public dbConnection3 As New OleDbConnection

#End Region

#Region "Variables Generales"

    Public Contraseña As String = ""
    Public Sigla As String = ""
    Public NOMBREPrograma As String = ""
    Public MSDN As String = ""
    Public PathArchivo As String = ""
    Public NOMBRERegistro As String = "PUNTO DE VENTAS"
    Public Res As Boolean
    ' D is the number of decimals of prices (0 or 2); Formato is the matching SQL format text.
    Public D As Integer = 2
    Public Formato As String = "'##0.00'"
    Public NU As String = "Básico"
    Public SeparadorDecimales As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    Public SeparadorDecimalesPesos As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator

    Public Inicio As Boolean
    Public Termina As Boolean
    Public Fin As Boolean
    ' With no administrator password stored (fresh install) the user works as administrator.
    Public ModoAdministrador As Boolean = True
    Public LoginSucceeded As Boolean
    Public Registrado As Boolean

    Public Cadena As String = ""
    Public Cadena2 As String = ""
    Public Cadena3 As String = ""
    Public Respuesta As Integer
    Public Aceptar As Boolean
    Public Errores As Boolean
    Public Salida As Boolean
    Public Sel As Integer
    Public Medio As String = ""
    Public OpcionListado As Integer

    ' Key rows of the cipher: Encriptador.Encript/Decript add PassString(Indice)(1..10) to the
    ' characters in turn (index 0 is not used). Even rows shift any character, odd rows turn
    ' digits into letters.
    Public PassString()() As Integer = {
        New Integer() {0, 3, 7, 2, 9, 4, 11, 6, 1, 8, 5},
        New Integer() {0, 21, 18, 27, 24, 19, 30, 22, 17, 26, 23},
        New Integer() {0, 6, 2, 10, 5, 13, 1, 9, 4, 12, 7},
        New Integer() {0, 25, 20, 31, 17, 28, 22, 19, 33, 24, 18},
        New Integer() {0, 8, 12, 3, 14, 6, 2, 11, 7, 1, 10},
        New Integer() {0, 19, 29, 23, 18, 32, 26, 20, 25, 30, 21},
        New Integer() {0, 5, 1, 12, 8, 3, 15, 4, 10, 6, 2},
        New Integer() {0, 27, 17, 22, 30, 20, 24, 31, 18, 23, 29},
        New Integer() {0, 11, 4, 7, 1, 15, 9, 3, 13, 2, 6},
        New Integer() {0, 18, 24, 33, 21, 26, 17, 28, 20, 31, 22},
        New Integer() {0, 2, 14, 5, 10, 7, 12, 1, 6, 9, 3},
        New Integer() {0, 23, 31, 19, 27, 17, 21, 25, 29, 18, 32},
        New Integer() {0, 9, 5, 1, 13, 11, 3, 8, 2, 14, 4}}
    ' Rows of PassString chosen for the registration cipher (Selection).
    Public value0, value1, value2, value3 As Integer

    Public servidorftpText As String = ""
    Public usuarioftpText As String = ""
    Public contraseñaftpText As String = ""
    Public servidorhttpText As String = ""

#End Region

#Region "Caja"

    Public NroCaja As Integer = 1
    Public NroCodVendedor As Integer
    Public NroVendedor As Integer
    Public NomVendedor As String = ""
    Public Impresora As Integer
    Public Modelo As Integer
    Public Puerto As Integer
    Public Velocidad As Integer
    Public ImprimeTicket As Boolean
    Public ImprimeListado As Boolean
    Public ActualizaStock As Boolean
    Public ActualizaPrecios As Boolean
    Public ModoImpresion As Boolean
    Public TipoDocImpreso As Integer
    Public NomDocImpreso As String = ""
    Public CombosActivo As Boolean
    Public PromosActivo As Boolean

    Public NroVenta As Integer = 1
    Public NroCompra As Integer = 1
    Public FechaNroVenta As Date
    Public FechaNroCompra As Date
    Public NroPresupuesto As Integer
    Public Presupuesto As Boolean
    Public NotaCredito As Boolean
    Public Pagado As Boolean
    Public NumTicket As String = ""
    Public FechaDocumento As Date
    Public FechaVentas As Date

    Public RegPrecioTotalVentas As Decimal
    Public RegPrecioTotalCompras As Decimal
    Public RegCantidadTotalVentas As Single
    Public RegCantidadTotalCompras As Single
    Public RegNroArticulosVentas As Single
    Public RegNroArticulosCompras As Single
    Public RegTipoFactura As String = ""
    Public RegCodDocumento As Integer
    Public RegCodImpresionFactura As String = ""

#End Region

#Region "Item seleccionado en los buscadores"

    Public NroItem As Integer
    Public NroRow As Integer
    Public DescripcionItem As String = ""
    Public DescripcionItem2 As String = ""
    Public PrecioItem As Decimal
    Public PrecioItem2 As Decimal
    Public PrecioItem3 As Decimal
    Public StockItem As Double
    Public CodImpresionItem As String = ""
    Public TipoFacturaImpresionItem As String = ""
    Public Cliente As Integer
    Public Proveedor As Integer

#End Region

#Region "Cursor y mensajes"

    ''' <summary>
    ''' Switches between the wait cursor and the normal one.
    ''' </summary>
    Public Sub CambiarCursor()
        If Cursor.Current Is Cursors.WaitCursor Then
            Cursor.Current = Cursors.Default
        Else
            Cursor.Current = Cursors.WaitCursor
        End If
    End Sub

    ''' <summary>
    ''' Back to the normal cursor when a job ends.
    ''' </summary>
    Public Sub MOk()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Closes the session of a HASAR object after a failed command. Errors while closing are ignored.
    ''' </summary>
    Public Sub CerrarSesion(ByVal Printer1 As FiscalPrinterLib.HASAR)
        If Printer1 Is Nothing Then Exit Sub
        Try
            Printer1.Finalizar()
        Catch
        End Try
    End Sub

    Public Sub DoEvents()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Currency symbol of the regional settings.
    ''' </summary>
    Public Function Divisa() As String
        Return Globalization.CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol
    End Function

#End Region

#Region "Formularios"

    ''' <summary>
    ''' Takes a child form out of Principal, so that ShowDialog can show it. Mono's MDI window manager
    ''' leaves its handlers on the form, and they fail once the form has no MDI parent (the first on
    ''' ShowDialog's LocationChanged), so they are taken off first. Windows keeps no such manager.
    ''' </summary>
    Public Sub QuitarMdiParent(ByVal Formulario As Form)
        Dim Gestor = GetType(Form).GetField("window_manager", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If Formulario.IsMdiChild And Gestor IsNot Nothing Then
            For Each Evento In {"TextChanged", "SizeChanged", "LocationChanged", "VisibleChanged", "Closed"}
                GetType(Form).GetEvent(Evento).RemoveEventHandler(Formulario, [Delegate].CreateDelegate(GetType(EventHandler), Gestor.GetValue(Formulario), If(Evento = "Closed", "FormClosed", "Form" & Evento & "Handler")))
            Next
        End If
        Formulario.MdiParent = Nothing
    End Sub

#End Region

#Region "Base de datos"

    ''' <summary>
    ''' Brings a Ventas.mdb of an older layout up to the columns the program uses. Each step checks
    ''' first and is skipped when done, so it can run on every start and on downloaded copies.
    ''' </summary>
    Public Sub ActualizarBasedeDatosSQL(ByVal Conexion As OleDbConnection)
        AgregarColumnasArticulos(Conexion)
    End Sub

    ''' <summary>
    ''' The same for ArticulosYDatos.mdb, whose Articulos has the columns of Ventas.mdb.
    ''' </summary>
    Public Sub ActualizarBasedeDatosSQL2(ByVal Conexion As OleDbConnection)
        AgregarColumnasArticulos(Conexion)
    End Sub

    Public Sub ActualizarTodasLasBD()
        ActualizarBasedeDatosSQL(dbConnection)
        ActualizarBasedeDatosSQL2(dbConnection2)
    End Sub

    ' Columns added to Articulos after its first 20 (second and third price lists, new stock and
    ' expiry date).
    Private Sub AgregarColumnasArticulos(ByVal Conexion As OleDbConnection)
        AgregarColumna(Conexion, "Articulos", "Utilidades2", "DOUBLE")
        AgregarColumna(Conexion, "Articulos", "PrecioFactura2", "CURRENCY")
        AgregarColumna(Conexion, "Articulos", "Utilidades3", "DOUBLE")
        AgregarColumna(Conexion, "Articulos", "PrecioFactura3", "CURRENCY")
        AgregarColumna(Conexion, "Articulos", "[Stock Nuevo]", "REAL")
        AgregarColumna(Conexion, "Articulos", "[Fecha Stock Nuevo]", "DATETIME")
        AgregarColumna(Conexion, "Articulos", "[Fecha Caducidad]", "DATETIME")
    End Sub

    ' Adds the column only when a select of it fails. A missing table makes both fail, and the
    ' file is left as it is.
    Private Sub AgregarColumna(ByVal Conexion As OleDbConnection, ByVal Tabla As String, ByVal Columna As String, ByVal Tipo As String)
        Dim Abierta As Boolean = (Conexion.State = ConnectionState.Open)
        Dim cmd As New OleDbCommand With {.Connection = Conexion, .CommandType = CommandType.Text}
        Try
            If Not Abierta Then Conexion.Open()
            Try
                cmd.CommandText = "SELECT " & Columna & " FROM " & Tabla & " WHERE 1=0"
                cmd.ExecuteReader().Close()
            Catch ex As Exception
                cmd.CommandText = "ALTER TABLE " & Tabla & " ADD COLUMN " & Columna & " " & Tipo
                cmd.ExecuteNonQuery()
            End Try
        Catch ex As Exception
        Finally
            If Not Abierta Then Conexion.Close()
            cmd.Dispose()
        End Try
    End Sub

    Public Function ExisteCliente(ByVal Codigo As Integer) As Boolean
        Dim ClientesdbAdapter As New OleDbDataAdapter("Select Codigo from Clientes where Codigo=?", dbConnection)
        Dim ClientesdbDatatable As New DataTable
        ClientesdbAdapter.SelectCommand.Parameters.Add("@Codigo", OleDbType.Integer).Value = Codigo
        ClientesdbAdapter.Fill(ClientesdbDatatable)
        Return ClientesdbDatatable.Rows.Count > 0
    End Function

#End Region

#Region "Numeración de ventas y compras"

    ''' <summary>
    ''' Next sale number of the till: the one kept in ConfiguracionCaja, or, when none is kept, the
    ''' one after the highest sale of the till in Pagos (1 when it has none).
    ''' </summary>
    Public Function NroVentaActual(ByVal Caja As Integer) As Integer
        Return NumeroActual(Caja, "NroVenta", "Select max(CodVenta) from Pagos where NroCaja=?")
    End Function

    Public Function NroCompraActual(ByVal Caja As Integer) As Integer
        Return NumeroActual(Caja, "NroCompra", "Select max(CodCompra) from PagosProveedores where NroCaja=?")
    End Function

    Private Function NumeroActual(ByVal Caja As Integer, ByVal Columna As String, ByVal SQLMaximo As String) As Integer
        Dim ConfigdbAdapter As New OleDbDataAdapter("Select " & Columna & " from ConfiguracionCaja where NroCaja=?", dbConnection)
        Dim ConfigdbDatatable As New DataTable
        ConfigdbAdapter.SelectCommand.Parameters.Add("@NroCaja", OleDbType.Integer).Value = Caja
        ConfigdbAdapter.Fill(ConfigdbDatatable)
        If ConfigdbDatatable.Rows.Count > 0 AndAlso Not IsDBNull(ConfigdbDatatable.Rows(0).Item(0)) Then
            If CInt(ConfigdbDatatable.Rows(0).Item(0)) >= 1 Then Return CInt(ConfigdbDatatable.Rows(0).Item(0))
        End If
        Dim MaximodbAdapter As New OleDbDataAdapter(SQLMaximo, dbConnection)
        Dim MaximodbDatatable As New DataTable
        MaximodbAdapter.SelectCommand.Parameters.Add("@NroCaja", OleDbType.Integer).Value = Caja
        MaximodbAdapter.Fill(MaximodbDatatable)
        If MaximodbDatatable.Rows.Count = 0 OrElse IsDBNull(MaximodbDatatable.Rows(0).Item(0)) Then Return 1
        Return CInt(MaximodbDatatable.Rows(0).Item(0)) + 1
    End Function

    ''' <summary>
    ''' Keeps the next sale number of the till (NroCaja) and the date it was kept.
    ''' </summary>
    Public Sub GuardarNroVenta(ByVal Nro As Integer)
        GuardarNumero("NroVenta", "FechaVenta", Nro)
        FechaNroVenta = Now
    End Sub

    Public Sub GuardarNroCompra(ByVal Nro As Integer)
        GuardarNumero("NroCompra", "FechaCompra", Nro)
        FechaNroCompra = Now
    End Sub

    Private Sub GuardarNumero(ByVal Columna As String, ByVal ColumnaFecha As String, ByVal Nro As Integer)
        Dim Abierta As Boolean = (dbConnection.State = ConnectionState.Open)
        Dim cmd As New OleDbCommand With {.Connection = dbConnection, .CommandType = CommandType.Text}
        Try
            If Not Abierta Then dbConnection.Open()
            cmd.CommandText = "UPDATE ConfiguracionCaja SET " & Columna & "=?, " & ColumnaFecha & "=? where NroCaja=?"
            cmd.Parameters.Add("@Nro", OleDbType.Integer).Value = Nro
            cmd.Parameters.Add("@Fecha", OleDbType.Date).Value = Now
            cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
            If cmd.ExecuteNonQuery() = 0 Then
                ' The till has no row yet.
                cmd.CommandText = "INSERT INTO ConfiguracionCaja (" & Columna & ", " & ColumnaFecha & ", NroCaja) VALUES (?,?,?)"
                cmd.ExecuteNonQuery()
            End If
        Finally
            If Not Abierta Then dbConnection.Close()
            cmd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A sale number below 1 (an unset counter) becomes 1.
    ''' </summary>
    Public Function NormalizarVenta(ByVal Nro As Integer) As Integer
        If Nro < 1 Then Return 1
        Return Nro
    End Function

    Public Function NormalizarCompra(ByVal Nro As Integer) As Integer
        If Nro < 1 Then Return 1
        Return Nro
    End Function

    ''' <summary>
    ''' Number that follows the sale just made with Nro.
    ''' </summary>
    Public Function CalcularUltimoNumeroDeVenta(ByVal Nro As Integer) As Integer
        Return NormalizarVenta(Nro) + 1
    End Function

    Public Function CalcularUltimoNumeroDeCompra(ByVal Nro As Integer) As Integer
        Return NormalizarCompra(Nro) + 1
    End Function

#End Region

#Region "Combos y Promociones"

    ''' <summary>
    ''' Combos are looked up in a sale only while some combo is valid today.
    ''' </summary>
    Public Sub ActivarCombos()
        CombosActivo = HayVigentes("Combos")
    End Sub

    Public Sub ActivarPromos()
        PromosActivo = HayVigentes("Promociones")
    End Sub

    Private Function HayVigentes(ByVal Tabla As String) As Boolean
        Try
            Dim VigentesdbAdapter As New OleDbDataAdapter("Select CodProducto from " & Tabla & " where [Fecha Desde]<=? and [Fecha Hasta]>=?", dbConnection)
            Dim VigentesdbDatatable As New DataTable
            VigentesdbAdapter.SelectCommand.Parameters.Add("@FechaDesde", OleDbType.Date).Value = Now
            VigentesdbAdapter.SelectCommand.Parameters.Add("@FechaHasta", OleDbType.Date).Value = Today
            VigentesdbAdapter.Fill(VigentesdbDatatable)
            Return VigentesdbDatatable.Rows.Count > 0
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region "Imagenes"

    Public Function ImagenABytes(ByVal Imagen As Image) As Byte()
        If Imagen Is Nothing Then Return Nothing
        Using ms As New MemoryStream
            Imagen.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    Public Function BytesAImagen(ByVal Bytes As Object) As Image
        If Bytes Is Nothing OrElse IsDBNull(Bytes) OrElse CType(Bytes, Byte()).Length = 0 Then Return Nothing
        Using ms As New MemoryStream(CType(Bytes, Byte()))
            Return New Bitmap(Image.FromStream(ms))
        End Using
    End Function

#End Region

#Region "Excel"

    ''' <summary>
    ''' Writes the visible columns of the grid to a spreadsheet file and opens it.
    ''' </summary>
    Public Sub GenerarExcel(ByVal Grilla As DataGridView)
        Dim Filas As New List(Of String())
        Dim Encabezados As New List(Of String)
        For Each Columna As DataGridViewColumn In Grilla.Columns
            If Columna.Visible Then Encabezados.Add(Columna.HeaderText)
        Next
        Filas.Add(Encabezados.ToArray)
        For Each Fila As DataGridViewRow In Grilla.Rows
            If Not Fila.IsNewRow Then
                Dim Celdas As New List(Of String)
                For Each Columna As DataGridViewColumn In Grilla.Columns
                    If Columna.Visible Then Celdas.Add(Convert.ToString(Fila.Cells(Columna.Index).FormattedValue))
                Next
                Filas.Add(Celdas.ToArray)
            End If
        Next
        AbrirExcel(Filas)
    End Sub

    Public Sub GenerarExcelBD(ByVal Tabla As DataTable)
        Dim Filas As New List(Of String())
        Dim Encabezados As New List(Of String)
        For Each Columna As DataColumn In Tabla.Columns
            Encabezados.Add(Columna.ColumnName)
        Next
        Filas.Add(Encabezados.ToArray)
        For Each Fila As DataRow In Tabla.Rows
            If Fila.RowState <> DataRowState.Deleted Then
                Filas.Add(Array.ConvertAll(Fila.ItemArray, Function(Valor) Convert.ToString(Valor)))
            End If
        Next
        AbrirExcel(Filas)
    End Sub

    ' The first row is the header. The file is an HTML table with the .xls extension, which
    ' spreadsheet programs open as a sheet.
    Private Sub AbrirExcel(ByVal Filas As List(Of String()))
        Dim Archivo As String = Path.Combine(Path.GetTempPath(), "PVentasNet-" & Format(Now, "yyyyMMdd-HHmmss") & ".xls")
        Using sw As New StreamWriter(Archivo, False, Text.Encoding.UTF8)
            sw.WriteLine("<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""></head><body><table border=""1"">")
            For i As Integer = 0 To Filas.Count - 1
                Dim Etiqueta As String = IIf(i = 0, "th", "td")
                sw.Write("<tr>")
                For Each Celda As String In Filas(i)
                    sw.Write("<" & Etiqueta & ">" & Net.WebUtility.HtmlEncode(Celda) & "</" & Etiqueta & ">")
                Next
                sw.WriteLine("</tr>")
            Next
            sw.WriteLine("</table></body></html>")
        End Using
        Try
            Process.Start(Archivo)
        Catch ex As Exception
            MsgBox("Se generó el archivo " & Archivo & vbNewLine & ex.Message)
        End Try
    End Sub

#End Region

#Region "Registro"

    ''' <summary>
    ''' Copies the key rows chosen in the settings (Valor0 to Valor3) into value0 to value3. A
    ''' stored choice that is not a row of PassString gives row Indice and the ones after it.
    ''' </summary>
    Public Sub Selection(ByVal Indice As Integer)
        value0 = FilaClave(My.Settings.Valor0, Indice)
        value1 = FilaClave(My.Settings.Valor1, Indice + 1)
        value2 = FilaClave(My.Settings.Valor2, Indice + 2)
        value3 = FilaClave(My.Settings.Valor3, Indice + 3)
    End Sub

    Private Function FilaClave(ByVal Valor As Integer, ByVal Defecto As Integer) As Integer
        If Valor >= 0 AndAlso Valor < PassString.Length Then Return Valor
        Return Defecto
    End Function

    ''' <summary>
    ''' The copy is registered when the REG value that Registrar writes for this disk is stored.
    ''' Any failure (no value, the disk serial cannot be read) leaves it unregistered.
    ''' </summary>
    Public Sub Register()
        Try
            Dim REG As String = GetSetting(NOMBREPrograma, Sigla, "REG", "")
            Registrado = (REG <> "" AndAlso REG = Encriptador.Encriptar(Encriptador.Encriptar(Vsn("C:\"), 1), 0))
        Catch ex As Exception
            Registrado = False
        End Try
    End Sub

    ''' <summary>
    ''' Window titles: version, till, user level and database folder, and the registration state.
    ''' </summary>
    Public Sub Titulos()
        Select Case My.Settings.Nivel
            Case 1
                NU = "Medio"
            Case 2
                NU = "Alto"
            Case Else
                NU = "Básico"
        End Select
        Dim Estado As String = IIf(Registrado, "    Registrado a: " & NOMBRERegistro, "    Programa NO REGISTRADO")
        For Each Ventana As Form In Application.OpenForms
            If TypeOf Ventana Is Principal Then
                Ventana.Text = String.Format("PVentasNet Versión {0}", My.Application.Info.Version.ToString) + "   Caja N°:" + CStr(NroCaja) + "     Nivel Usuario : " + NU + "    Dirección Base de Datos: " + PathArchivo + Estado
            ElseIf TypeOf Ventana Is CajaVentas Then
                Ventana.Text = "Ventas - Caja N°:" & CStr(NroCaja) & Estado
            ElseIf TypeOf Ventana Is CajaCompras Then
                Ventana.Text = "Compras - Caja N°:" & CStr(NroCaja) & Estado
            End If
        Next
    End Sub

    ''' <summary>
    ''' Nothing in the program hands this routine anything to send; it is kept for the start-up
    ''' call.
    ''' </summary>
    Public Sub Envios()
    End Sub

#End Region

End Module
