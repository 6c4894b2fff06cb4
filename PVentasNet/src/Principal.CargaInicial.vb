' Runs the main window's startup sequence. On a first network-deployed run it creates the data
' folder and copies the databases into it. It then loads printer and display settings, finds
' Ventas.mdb, and builds connection strings for both databases. Next it applies schema updates,
' logs in the administrator or a seller, and makes sure a caja (register) row exists, then loads
' that caja's settings. Shared state such as Sigla, PathArchivo, NroCaja and Inicio carries values
' between these steps, so their order matters. The remaining handlers arrange or close the MDI
' child windows.
Option Strict Off
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO
Imports System.Uri
Imports System.IO
Imports System.IO.File
Imports System.IO.FileStream
Imports System.IO.Directory
Imports System.Security
Imports System.Security.Cryptography


Partial Friend Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every failure that is not caught by an inner Try lands in the final Catch, which skips all
    ''' remaining startup steps and only shows the error, so the form can open half-initialised.
    ''' </summary>
    Private Sub Principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These shared values must be set first, because every later registry and settings read
        ' uses Sigla as its key and both connection strings embed Contraseña.
        InicioCarga.Contraseña = "DB_PASSWORD"
        InicioCarga.Sigla = "PV"
        InicioCarga.NOMBREPrograma = My.Application.Info.ProductName
        InicioCarga.MSDN = "Msop"

        ' The same call is made again after the splash is shown and once more after it is closed.
        InicioCarga.CambiarCursor()

        Try

            ' Only runs on the first launch of a network-deployed install, so CurrentDeployment is
            ' never touched on a plain local run. Each step checks for existence first, so an
            ' existing folder or database is never overwritten.
            If (System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed) Then
                If (System.Deployment.Application.ApplicationDeployment.CurrentDeployment.IsFirstRun) Then
                    If Not My.Computer.FileSystem.DirectoryExists("C:\PVentasNet") Then
                        My.Computer.FileSystem.CreateDirectory("C:\PVentasNet")
                        MsgBox("Se creó el directorio C:\PVentasNet")
                    End If

                    If Not My.Computer.FileSystem.FileExists("C:\PVentasNet\ArticulosYDatos.mdb") Then
                        My.Computer.FileSystem.CopyFile(System.Deployment.Application.ApplicationDeployment.CurrentDeployment.DataDirectory & "\ArticulosYDatos.mdb", "C:\PVentasNet\ArticulosYDatos.mdb")
                        MsgBox("Se copió el archivo ArticulosYDatos.mdb al directorio C:\PVentasNet")
                    End If

                    If Not My.Computer.FileSystem.FileExists("C:\PVentasNet\Ventas.mdb") Then
                        My.Computer.FileSystem.CopyFile(System.Deployment.Application.ApplicationDeployment.CurrentDeployment.DataDirectory & "\Ventas.mdb", "C:\PVentasNet\Ventas.mdb")
                        MsgBox("Se copió el archivo Ventas.mdb al directorio C:\PVentasNet")
                        ' The directory is registered only when Ventas.mdb was freshly copied, so
                        ' the RegAPISPass.LeeDir check further down finds a path without asking
                        ' the user.
                        Res = RegAPISPass.RegDir("C:\PVentasNet", Sigla)
                        InicioCarga.PathArchivo = RegAPISPass.LeeDir(Sigla)
                        MsgBox("Complete los datos del comercio en configuración Comercio, Luego Cree un vendedor en ABM Vendedores y configure las impresoras en Configurar Impresoras Fiscales y Configurar impresoras NO Fiscales, para comenzar a usar el Programa.")
                    End If

                End If
            End If

            ' This is only a warning; loading continues on smaller screens. Or evaluates both
            ' sides, which is harmless here.
            If My.Computer.Screen.Bounds.Height < 600 Or My.Computer.Screen.Bounds.Width < 1024 Then
                MsgBox("Se necesita una resolución de pantalla mínima de 1024 x 600 pixels.", MsgBoxStyle.Critical)
            End If

            ' D is the number of decimals and Formato the matching pattern; with decimals on, a
            ' price of 12.5 is shown as 12.50.
            If My.Settings.PreciosSinDecimales = True Then
                D = 0 : Formato = "'##0'"
            Else
                D = 2 : Formato = "'##0.00'"
            End If

            ' Any exception in these reads stops the remaining ones, so later settings keep their
            ' stored values. Two messages are shown, and startup still goes on.
            Try
                My.Settings.Impresora = Encriptador.LeeImpresora(Sigla)
                ' Reads the ticket printer configuration from its file, which applies only when
                ' the Windows printer driver is not used.
                My.Settings.ImpresoraTickets = Encriptador.LeeImpresoraTickets(Sigla) 'levanta la configuracion del archivo de impresora de tickets siempre que no se use el driver de impresora de windows
                My.Settings.TicketeraUSB = Encriptador.LeeTicketeraUSB(Sigla)
                My.Settings.SeleccionLogo = Encriptador.LeeSeleccionLogo(Sigla)
                My.Settings.PuertoSerie = Encriptador.LeePuertoSerie(Sigla)
                My.Settings.PuertoUSB = Encriptador.LeePuertoUSB(Sigla)
                My.Settings.Ticketera = Encriptador.LeeTicketera(Sigla)
                My.Settings.Combinado = Encriptador.LeeCombinado(Sigla)
                My.Settings.MatrizPuntosTickets = Encriptador.LeeMatrizTickets(Sigla)
                My.Settings.MatrizPuntosInforme = Encriptador.LeeMatrizInformes(Sigla)

                My.Settings.Apaisada = Encriptador.LeeApaisada(Sigla)
                My.Settings.MC = Encriptador.LeeMC(Sigla)
                My.Settings.Logo = Encriptador.LeeLogo(Sigla)
                My.Settings.FuenteLogo = Encriptador.LeeFuenteLogo(Sigla)
                My.Settings.ColorLogoFore = Encriptador.LeeColorLogoFore(Sigla)
                My.Settings.ColorLogoBack = Encriptador.LeeColorLogoBack(Sigla)
                My.Settings.MarcadeAgua = Encriptador.LeeMarcadeAgua(Sigla)
                My.Settings.MediaHoja = Encriptador.LeeMediaHoja(Sigla)

                My.Settings.TamañoFuente = Encriptador.LeeTamañoFuenteImpresion(Sigla)

                ' The nested Try swallows failures for the four key values alone, so they never
                ' raise the configuration error message and never block the printer settings read
                ' above.
                Try
                    My.Settings.Valor0 = Encriptador.LeeClave0(Sigla)
                    My.Settings.Valor1 = Encriptador.LeeClave1(Sigla)
                    My.Settings.Valor2 = Encriptador.LeeClave2(Sigla)
                    My.Settings.Valor3 = Encriptador.LeeClave3(Sigla)
                Catch ex As Exception

                End Try

            Catch ex As Exception
                MsgBox("Error en configuraciones")
                MsgBox(ex.Message)
            End Try

            ' Marks the setup and login phase; it is cleared again after login and before the caja
            ' number is chosen.
            Inicio = True

            ' An empty registered directory means the user must pick one; the path is re-read
            ' right after, on the assumption that the dialog stored it.
            If RegAPISPass.LeeDir(Sigla) = "" Then
                Direcc.ShowDialog()
            End If

            PathArchivo = RegAPISPass.LeeDir(Sigla)
            ' Dir returns an empty string when the file is missing. Two recovery attempts follow:
            ' first the directory dialog, then Rest. After Rest the path is not read again, only
            ' the file is re-checked.
            Dim Archivo As String = Dir(PathArchivo & "\Ventas.mdb", vbNormal)
            If Archivo = "" Then
                MsgBox("No se puede conectar con la Base de Datos 'Ventas.mdb'")
                Direcc.ShowDialog()
                PathArchivo = RegAPISPass.LeeDir(Sigla)
                Archivo = Dir(PathArchivo & "\Ventas.mdb", vbNormal)
                If Archivo = "" Then
                    MsgBox("No se puede conectar con la Base de Datos 'Ventas.mdb'")
                    Rest.ShowDialog()
                    Archivo = Dir(PathArchivo & "\Ventas.mdb", vbNormal)
                End If
            End If

            ' Falls back to the executable's folder when no directory was registered at all.
            If PathArchivo = "" Then
                PathArchivo = My.Application.Info.DirectoryPath
            End If

            ' Both databases must sit in the same folder and share one password; only the file
            ' name differs between the two strings.
            dbConnection.ConnectionString =
                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & PathArchivo & "\ventas.mdb;" +
                "Persist Security Info=false;Jet OLEDB:Database Password=" & Contraseña & ";"

            dbConnection2.ConnectionString =
                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & PathArchivo & "\ArticulosYDatos.mdb;" +
                "Persist Security Info=false;Jet OLEDB:Database Password=" & Contraseña & ";"


            ' Schema updates run before any adapter below queries these tables.
            ActualizarBasedeDatosSQL(dbConnection)
            ActualizarBasedeDatosSQL2(dbConnection2)

            InicioCarga.Selection(0) 'Cargar Datos en SpareCombo.text de todos los forms**********************

            Register()

            ' When an admin password is stored, a failed login ends the whole process through End.
            ' When no password is stored, ModoAdministrador keeps whatever value it already had.
            Dim PASS As String = RegAPISPass.LeePass(Sigla)
            If PASS <> "" Then
                ModoAdministrador = False
                frmLogin.ShowDialog()
                If LoginSucceeded = False Then
                    End
                End If
            End If

            ' Non-admin sessions lose the management menus and must log in as a seller before
            ' continuing.
            If ModoAdministrador = False Then

                ActualizarPreciosToolStripMenuItem.Enabled = False
                Compras.Enabled = False
                ABMs.Enabled = False
                Configuracion.Enabled = False
                Informes.Enabled = False
                Estadisticas.Enabled = False
                Herramientas.Enabled = False
                ImprimirPreciosToolStripMenuItem.Enabled = False
                HerramientasNube.Enabled = False
                MenuCombos.Enabled = False
                MenuPromociones.Enabled = False
                Dim m_Usuario As String
                Dim m_Password As String

                ' The loop has no other exit: it repeats until a Vendedores row matches both the
                ' name and the password typed.
                Do
                    LoginForm.ShowDialog()
                    m_Usuario = LoginForm.UsernameTextBox.Text
                    m_Password = LoginForm.PasswordTextBox.Text

                    ' OleDb binds the ? placeholders by position, so the two Add calls must stay
                    ' in the Nombre, Contraseña order.
                    VendedoresdbAdapter.SelectCommand.CommandText = "Select * from Vendedores Where Nombre=? and Contraseña=?"
                    VendedoresdbAdapter.SelectCommand.Parameters.Clear()
                    VendedoresdbAdapter.SelectCommand.Parameters.Add("@PassNombre", OleDbType.VarWChar, 50).Value = m_Usuario
                    VendedoresdbAdapter.SelectCommand.Parameters.Add("@PassContraseña", OleDbType.VarWChar, 50).Value = m_Password
                    VendedoresdbAdapter.Fill(VendedoresdbDatatable)

                Loop Until VendedoresdbDatatable.Rows.Count > 0
                ' Column 0 of the first matching row is taken as the seller number and column 1 as
                ' the seller name.
                NroItem = VendedoresdbDatatable.Rows(0).Item(0)
                DescripcionItem = VendedoresdbDatatable.Rows(0).Item(1)
                NroCodVendedor = NroItem

                ' The caja number lives in the VB registry area under PVentasNet, Sigla, CAJA.
                ' When it is already set, the logged-in seller is written onto that caja's row,
                ' inserted or updated as needed.
                If Not GetSetting("PVentasNet", Sigla, "CAJA", "") = "" Then
                    NroCaja = GetSetting("PVentasNet", Sigla, "CAJA", "")

                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

                    ' A primary key on NroCaja is what makes Rows.Find(NroCaja) work below.
                    Dim key(1) As DataColumn
                    key(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                    ConfiguracionCajadbDataTable.PrimaryKey = key

                    With ConfiguracionCajadbDataTable.Rows
                        ConfiguracionCajadbDataRow = .Find(NroCaja)
                    End With

                    If IsNothing(ConfiguracionCajadbDataRow) Then
                        ConfiguracionCajadbDataset.Clear()

                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, NroVendedor, NomVendedor) " &
                                                                    "VALUES (?,?,?)"
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                        cmd.Parameters.Add("@NroVendedor", OleDbType.SmallInt).Value = NroItem
                        cmd.Parameters.Add("@NomVendedor", OleDbType.WChar, 50).Value = DescripcionItem

                        cmd.Connection = dbConnection
                        ' Each command opens and closes dbConnection itself, so the connection is
                        ' not left open between steps.
                        dbConnection.Open()
                        cmd.ExecuteNonQuery()
                        dbConnection.Close()

                        ConfiguracionCajadbDataTable.Clear()
                        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                    Else
                        ConfiguracionCajadbDataset.Clear()

                        cmd.CommandType = CommandType.Text
                        ' The parameters are added in SET order and then WHERE order to match the
                        ' positional placeholders.
                        cmd.CommandText = "UPDATE ConfiguracionCaja SET NroVendedor= ? , NomVendedor=? where NroCaja=?"

                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@NroVendedor", OleDbType.SmallInt).Value = NroItem
                        cmd.Parameters.Add("@NomVendedor", OleDbType.WChar, 50).Value = DescripcionItem
                        cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja

                        cmd.Connection = dbConnection
                        dbConnection.Open()
                        cmd.ExecuteNonQuery()
                        dbConnection.Close()

                        ConfiguracionCajadbDataTable.Clear()
                        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                    End If

                End If
            End If

            Inicio = False
            ' Termina is set outside this method; when it is true, the rest of startup is skipped.
            If Termina = True Then Exit Sub

            ' The first cell of MaximoCajadbDataTable is only used as the suggested caja number
            ' when none is stored yet.
            MaximoCajadbAdapter.Fill(MaximoCajadbDataTable)

            If Not GetSetting("PVentasNet", Sigla, "CAJA", "") = "" Then
                NroCaja = GetSetting("PVentasNet", Sigla, "CAJA", "")
            Else
                ' A null value becomes an empty string through ToString, which turns into 1. For
                ' example, an empty table suggests caja 1, while a stored value of 3 suggests 3.
                If MaximoCajadbDataTable.Rows(0).Item(0).ToString = "" Then
                    NroCaja = 1
                Else
                    NroCaja = MaximoCajadbDataTable.Rows(0).Item(0).ToString
                End If

                ' The entry is converted to NroCaja's type because Option Strict is off. Entering
                ' 0 shows the message and asks again; entering 2 ends the loop and saves 2 under
                ' CAJA.
                Do
                    NroCaja = InputBox("Ingrese el Número de Caja:",
                    "Registrar Número de Caja", NroCaja.ToString)
                    If NroCaja < 1 Then MsgBox("El numero de Caja no puede ser menor que 1")
                Loop Until NroCaja >= 1

                If NroCaja >= 1 Then
                    SaveSetting("PVentasNet", Sigla, "CAJA", NroCaja)
                End If

            End If

            ConfiguracionCajadbDataTable.Clear()
            ' FillSchema loads the column definitions before the rows, so the NroCaja column
            ' exists when the key is set.
            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

            Dim keys(1) As DataColumn
            keys(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
            ConfiguracionCajadbDataTable.PrimaryKey = keys

            ConfiguracionCajadbDataRow = ConfiguracionCajadbDataTable.Rows.Find(NroCaja)

            ' A caja with no row yet is inserted with only its number and an Impresora value of 4.
            If IsNothing(ConfiguracionCajadbDataRow) Then
                MsgBox("Se agregará a la base de datos la caja nº " & NroCaja)
                ConfiguracionCajadbDataset.Clear()

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, Impresora) " &
                                                            "VALUES (?,?)"

                cmd.Parameters.Clear()
                cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                cmd.Parameters.Add("@Impresora", OleDbType.Integer).Value = 4

                cmd.Connection = dbConnection
                dbConnection.Open()
                cmd.ExecuteNonQuery()
                dbConnection.Close()
            End If

            ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)

            ' NOMBRERegistro falls back to the fixed name when RazonSocial is null. When the table
            ' has no rows, the name is left as it was.
            If ConfigComerciodbDatatable.Rows.Count <> 0 Then

                ConfigComerciodbDataRow = ConfigComerciodbDatatable.Rows(0)

                If IsDBNull(ConfigComerciodbDataRow("RazonSocial")) Then
                    NOMBRERegistro = "PUNTO DE VENTAS"
                Else
                    NOMBRERegistro = ConfigComerciodbDataRow("RazonSocial").ToString
                End If
            End If

            ' Each printer and behaviour field falls back to 0 when null, so the globals always
            ' get a value whenever the row is found.
            If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then

                Dim key(1) As DataColumn
                key(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = key

                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With

                If Not IsNothing(ConfiguracionCajadbDataRow) Then

                    Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow("Impresora")), 0, ConfiguracionCajadbDataRow("Impresora"))
                    Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow("Modelo")), 0, ConfiguracionCajadbDataRow("Modelo"))
                    Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow("Puerto")), 0, ConfiguracionCajadbDataRow("Puerto"))
                    Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow("Velocidad")), 0, ConfiguracionCajadbDataRow("Velocidad"))
                    ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeTicket")), 0, ConfiguracionCajadbDataRow("ImprimeTicket"))
                    ImprimeListado = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeListado")), 0, ConfiguracionCajadbDataRow("ImprimeListado"))
                    ActualizaStock = IIf(IsDBNull(ConfiguracionCajadbDataRow("ActualizarStock")), 0, ConfiguracionCajadbDataRow("ActualizarStock"))
                    ActualizaPrecios = IIf(IsDBNull(ConfiguracionCajadbDataRow("ActualizarPrecios")), 0, ConfiguracionCajadbDataRow("ActualizarPrecios"))

                End If

            End If

            ' Sale and purchase numbering are both taken per caja, so they depend on NroCaja being
            ' final at this point.
            NroVenta = NroVentaActual(NroCaja)
            NroCompra = NroCompraActual(NroCaja)

            ' ShowDialog blocks here until the splash is dismissed; Close is called again
            ' afterwards.
            frmSplash.ShowDialog()

            InicioCarga.CambiarCursor()

            ' Errors from Envios are ignored so that startup always continues.
            Try
                Envios()
            Catch ex As Exception
            End Try

            Application.DoEvents()
            frmSplash.Close()
            CambiarCursor()
            Titulos()

            ' Runs the setup wizard only on the first launch of a network-deployed copy, and any
            ' error it raises is ignored.
            Try
                If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
                    If System.Deployment.Application.ApplicationDeployment.CurrentDeployment.IsFirstRun Then
                        Asistente()
                    End If
                End If
            Catch ex As Exception
            End Try

            Try

                ' Exactly one of the three level items is checked. Any Nivel value other than 1 or
                ' 2 selects basic, and UNivel then applies the chosen level.
                Select Case My.Settings.Nivel
                    Case 0
                        UBasico.Checked = True
                        UMedio.Checked = False
                        UAlto.Checked = False
                    Case 1
                        UBasico.Checked = False
                        UMedio.Checked = True
                        UAlto.Checked = False
                    Case 2
                        UBasico.Checked = False
                        UMedio.Checked = False
                        UAlto.Checked = True
                    Case Else
                        UBasico.Checked = True
                        UMedio.Checked = False
                        UAlto.Checked = False
                End Select

                UNivel()
                InicioCarga.DoEvents()

                Estado.Visible = True

            Catch ex As Exception
                MOk()
                MsgBox(ex.Message)
            End Try

            ' ReparadorBD only runs while the current time is not later than the fixed cutoff in
            ' the literal, with Inicio raised around the call.
            If Now <= #5/19/2021 11:59:59 PM# Then
                Inicio = True
                ReparadorBD()
                Inicio = False
            End If

            MOk()

        Catch ex As Exception
            ' Close is also safe when the connection was never opened, so the error message is
            ' always reached.
            MOk()
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub NewWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ventanas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' The same LayoutMdi call with different MdiLayout values backs the cascade, tile and
    ''' arrange-icons items.
    ''' </summary>
    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        LayoutMdi(System.Windows.Forms.MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        LayoutMdi(System.Windows.Forms.MdiLayout.TileHorizontal)
    End Sub

    ''' <summary>
    ''' Closing a child changes MdiChildren, but For Each walks the array returned once at the
    ''' start.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        LayoutMdi(System.Windows.Forms.MdiLayout.ArrangeIcons)
    End Sub

    Private Sub MainMenu1_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MainMenu1.ItemClicked
    End Sub

    Private Sub AcercaDeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AcercaDeToolStripMenuItem.Click
        AboutBox.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets every open MDI child to maximized; the next handler does the same with minimized.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        For i As Integer = 0 To Me.MdiChildren.Length - 1
            Me.MdiChildren(i).WindowState = FormWindowState.Maximized
        Next
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        For i As Integer = 0 To Me.MdiChildren.Length - 1
            Me.MdiChildren(i).WindowState = FormWindowState.Minimized
        Next
    End Sub

End Class
