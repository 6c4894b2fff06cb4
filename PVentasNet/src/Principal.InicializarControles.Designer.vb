Partial Class Principal
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Principal))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.Planillas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuInicioCaja = New System.Windows.Forms.ToolStripMenuItem()
        Me.Caja = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuExtraccionesCaja = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCierreDeCaja = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.PagosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VentasAgrupadasItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeudasClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ActualizarPreciosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirPreciosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuPromociones = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCombos = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.CalculadoraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Compras = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComprasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.PagosComprasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComprasAgrupadasMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeudasProveedoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ActualizarStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PedidosAProveedoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientesPorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ABMs = New System.Windows.Forms.ToolStripMenuItem()
        Me.Articulos = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rubros = New System.Windows.Forms.ToolStripMenuItem()
        Me.Marcas = New System.Windows.Forms.ToolStripMenuItem()
        Me.Envases = New System.Windows.Forms.ToolStripMenuItem()
        Me.Unidades = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Clientes = New System.Windows.Forms.ToolStripMenuItem()
        Me.Proveedores = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.TIposDePago = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.Vendedores = New System.Windows.Forms.ToolStripMenuItem()
        Me.Configuracion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguracionRegional = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConfigLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguraciónComercioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuBalanzas = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConfiguraciónImpresoraFiscalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuConfiguraciónImpresoras = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComandosFiscales = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComandosEpsonYHasar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Informes = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuInformeGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.InfromeDiarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformeDiarioComprasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Estadisticas = New System.Windows.Forms.ToolStripMenuItem()
        Me.VentasPorMesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComprasPorMesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.EstadísticasVentasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EstadisticasComprasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.EvoluciónVentaDeProductosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EvoluciónCompraDeProductosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Herramientas = New System.Windows.Forms.ToolStripMenuItem()
        Me.Direccion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.Pasword = New System.Windows.Forms.ToolStripMenuItem()
        Me.BorrarNúmeroDeCajaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Compactar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuActualizarBasedeDatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Bkup = New System.Windows.Forms.ToolStripMenuItem()
        Me.Restaurar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImprimirCodigosEANToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.RegistrarPVentaNetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PagosLicenciaFueraDeArgentinaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PagosLicenciaDentroDeArgentinaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PagoSusbscripciónVoluntariaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PagoFueraEArgentinaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PagoDentroDeArgentinaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerramientasNube = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguraciónServidorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.Backupnube = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubirBajarPrecios = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescargarBaseDeDatosVaciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ayuda = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcercaDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuscarActualizacionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ÚltimaVersiónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RealizarConsultaOComentarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Salir = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolContador = New System.Windows.Forms.ToolStripTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Estado = New System.Windows.Forms.StatusStrip()
        Me.DireccionBD = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Link = New System.Windows.Forms.ToolStripStatusLabel()
        Me.NivelUser = New System.Windows.Forms.ToolStripSplitButton()
        Me.UBasico = New System.Windows.Forms.ToolStripMenuItem()
        Me.UMedio = New System.Windows.Forms.ToolStripMenuItem()
        Me.UAlto = New System.Windows.Forms.ToolStripMenuItem()
        Me.BarraAsitente = New JRBtnNets.JRBtnNet()
        Me.Contador = New JRBtnNets.JRBtnNet()
        Me.Mensajes = New System.Windows.Forms.Label()
        Me.MainMenu1.SuspendLayout()
        Me.Estado.SuspendLayout()
        Me.BarraAsitente.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MainMenu1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Planillas, Me.Compras, Me.ToolStripMenuItem10, Me.ABMs, Me.Configuracion, Me.ComandosFiscales, Me.Informes, Me.Estadisticas, Me.Herramientas, Me.HerramientasNube, Me.WindowsMenu, Me.Ayuda, Me.Salir, Me.ToolContador})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.MdiWindowListItem = Me.WindowsMenu
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(1008, 24)
        Me.MainMenu1.TabIndex = 1
        '
        'Planillas
        '
        Me.Planillas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuInicioCaja, Me.Caja, Me.MenuExtraccionesCaja, Me.MenuCierreDeCaja, Me.ToolStripSeparator23, Me.PagosToolStripMenuItem, Me.VentasAgrupadasItem, Me.DeudasClientesToolStripMenuItem, Me.ToolStripSeparator1, Me.ActualizarPreciosToolStripMenuItem, Me.ImprimirPreciosToolStripMenuItem, Me.ToolStripSeparator2, Me.MenuPromociones, Me.MenuCombos, Me.ToolStripSeparator24, Me.CalculadoraToolStripMenuItem})
        Me.Planillas.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.Planillas.Name = "Planillas"
        Me.Planillas.Size = New System.Drawing.Size(54, 20)
        Me.Planillas.Text = "&Ventas"
        '
        'MenuInicioCaja
        '
        Me.MenuInicioCaja.Name = "MenuInicioCaja"
        Me.MenuInicioCaja.Size = New System.Drawing.Size(255, 22)
        Me.MenuInicioCaja.Text = "Inicio Caja"
        '
        'Caja
        '
        Me.Caja.Image = My.Resources.Resources.caja2464
        Me.Caja.Name = "Caja"
        Me.Caja.Size = New System.Drawing.Size(255, 22)
        Me.Caja.Text = "Ventas"
        '
        'MenuExtraccionesCaja
        '
        Me.MenuExtraccionesCaja.Name = "MenuExtraccionesCaja"
        Me.MenuExtraccionesCaja.Size = New System.Drawing.Size(255, 22)
        Me.MenuExtraccionesCaja.Text = "Extracciones de Caja"
        '
        'MenuCierreDeCaja
        '
        Me.MenuCierreDeCaja.Name = "MenuCierreDeCaja"
        Me.MenuCierreDeCaja.Size = New System.Drawing.Size(255, 22)
        Me.MenuCierreDeCaja.Text = "Cierre de Caja"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(252, 6)
        '
        'PagosToolStripMenuItem
        '
        Me.PagosToolStripMenuItem.Name = "PagosToolStripMenuItem"
        Me.PagosToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.PagosToolStripMenuItem.Text = "Pagos Ventas"
        '
        'VentasAgrupadasItem
        '
        Me.VentasAgrupadasItem.Name = "VentasAgrupadasItem"
        Me.VentasAgrupadasItem.Size = New System.Drawing.Size(255, 22)
        Me.VentasAgrupadasItem.Text = "Ventas Agrupadas"
        '
        'DeudasClientesToolStripMenuItem
        '
        Me.DeudasClientesToolStripMenuItem.Name = "DeudasClientesToolStripMenuItem"
        Me.DeudasClientesToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.DeudasClientesToolStripMenuItem.Text = "Deudas Clientes"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(252, 6)
        '
        'ActualizarPreciosToolStripMenuItem
        '
        Me.ActualizarPreciosToolStripMenuItem.Name = "ActualizarPreciosToolStripMenuItem"
        Me.ActualizarPreciosToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.ActualizarPreciosToolStripMenuItem.Text = "Actualizar Precios"
        '
        'ImprimirPreciosToolStripMenuItem
        '
        Me.ImprimirPreciosToolStripMenuItem.Name = "ImprimirPreciosToolStripMenuItem"
        Me.ImprimirPreciosToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.ImprimirPreciosToolStripMenuItem.Text = "Imprimir Etiquetas, Catálogos, etc."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(252, 6)
        '
        'MenuPromociones
        '
        Me.MenuPromociones.Name = "MenuPromociones"
        Me.MenuPromociones.Size = New System.Drawing.Size(255, 22)
        Me.MenuPromociones.Text = "Promociones"
        '
        'MenuCombos
        '
        Me.MenuCombos.Name = "MenuCombos"
        Me.MenuCombos.Size = New System.Drawing.Size(255, 22)
        Me.MenuCombos.Text = "Combos"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(252, 6)
        '
        'CalculadoraToolStripMenuItem
        '
        Me.CalculadoraToolStripMenuItem.Image = My.Resources.Resources.CALC
        Me.CalculadoraToolStripMenuItem.Name = "CalculadoraToolStripMenuItem"
        Me.CalculadoraToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CalculadoraToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.CalculadoraToolStripMenuItem.Text = "Calculadora"
        '
        'Compras
        '
        Me.Compras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComprasToolStripMenuItem, Me.ToolStripSeparator25, Me.PagosComprasToolStripMenuItem1, Me.ComprasAgrupadasMenu, Me.DeudasProveedoresToolStripMenuItem, Me.ToolStripSeparator3, Me.ActualizarStockToolStripMenuItem, Me.ToolStripMenuItem9, Me.PedidosAProveedoresToolStripMenuItem})
        Me.Compras.Name = "Compras"
        Me.Compras.Size = New System.Drawing.Size(66, 20)
        Me.Compras.Text = "&Compras"
        '
        'ComprasToolStripMenuItem
        '
        Me.ComprasToolStripMenuItem.Name = "ComprasToolStripMenuItem"
        Me.ComprasToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ComprasToolStripMenuItem.Text = "Compras"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(190, 6)
        '
        'PagosComprasToolStripMenuItem1
        '
        Me.PagosComprasToolStripMenuItem1.Name = "PagosComprasToolStripMenuItem1"
        Me.PagosComprasToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.PagosComprasToolStripMenuItem1.Text = "Pagos Compras"
        '
        'ComprasAgrupadasMenu
        '
        Me.ComprasAgrupadasMenu.Name = "ComprasAgrupadasMenu"
        Me.ComprasAgrupadasMenu.Size = New System.Drawing.Size(193, 22)
        Me.ComprasAgrupadasMenu.Text = "Compras Agrupadas"
        '
        'DeudasProveedoresToolStripMenuItem
        '
        Me.DeudasProveedoresToolStripMenuItem.Name = "DeudasProveedoresToolStripMenuItem"
        Me.DeudasProveedoresToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.DeudasProveedoresToolStripMenuItem.Text = "Deudas Proveedores"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(190, 6)
        '
        'ActualizarStockToolStripMenuItem
        '
        Me.ActualizarStockToolStripMenuItem.Name = "ActualizarStockToolStripMenuItem"
        Me.ActualizarStockToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ActualizarStockToolStripMenuItem.Text = "Actualizar Stock"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(193, 22)
        Me.ToolStripMenuItem9.Text = "Balance de Stock"
        '
        'PedidosAProveedoresToolStripMenuItem
        '
        Me.PedidosAProveedoresToolStripMenuItem.Name = "PedidosAProveedoresToolStripMenuItem"
        Me.PedidosAProveedoresToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.PedidosAProveedoresToolStripMenuItem.Text = "Pedidos a Proveedores"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientesPorToolStripMenuItem})
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(66, 20)
        Me.ToolStripMenuItem10.Text = "&Logística"
        '
        'ClientesPorToolStripMenuItem
        '
        Me.ClientesPorToolStripMenuItem.Name = "ClientesPorToolStripMenuItem"
        Me.ClientesPorToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ClientesPorToolStripMenuItem.Text = "Clientes por Localidad"
        '
        'ABMs
        '
        Me.ABMs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Articulos, Me.ToolStripMenuItem4, Me.Rubros, Me.Marcas, Me.Envases, Me.Unidades, Me.ToolStripSeparator13, Me.Clientes, Me.Proveedores, Me.ToolStripSeparator12, Me.TIposDePago, Me.ToolStripSeparator16, Me.Vendedores})
        Me.ABMs.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.ABMs.Name = "ABMs"
        Me.ABMs.Size = New System.Drawing.Size(50, 20)
        Me.ABMs.Text = "&ABMs"
        '
        'Articulos
        '
        Me.Articulos.Name = "Articulos"
        Me.Articulos.Size = New System.Drawing.Size(154, 22)
        Me.Articulos.Text = "Artículos"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem4.Text = "Secciones"
        '
        'Rubros
        '
        Me.Rubros.Name = "Rubros"
        Me.Rubros.Size = New System.Drawing.Size(154, 22)
        Me.Rubros.Text = "Rubros"
        '
        'Marcas
        '
        Me.Marcas.Name = "Marcas"
        Me.Marcas.Size = New System.Drawing.Size(154, 22)
        Me.Marcas.Text = "Marcas"
        '
        'Envases
        '
        Me.Envases.Name = "Envases"
        Me.Envases.Size = New System.Drawing.Size(154, 22)
        Me.Envases.Text = "Envases"
        '
        'Unidades
        '
        Me.Unidades.Name = "Unidades"
        Me.Unidades.Size = New System.Drawing.Size(154, 22)
        Me.Unidades.Text = "Unidades"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(151, 6)
        '
        'Clientes
        '
        Me.Clientes.Name = "Clientes"
        Me.Clientes.Size = New System.Drawing.Size(154, 22)
        Me.Clientes.Text = "Clientes"
        '
        'Proveedores
        '
        Me.Proveedores.Name = "Proveedores"
        Me.Proveedores.Size = New System.Drawing.Size(154, 22)
        Me.Proveedores.Text = "Proveedores"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(151, 6)
        '
        'TIposDePago
        '
        Me.TIposDePago.Name = "TIposDePago"
        Me.TIposDePago.Size = New System.Drawing.Size(154, 22)
        Me.TIposDePago.Text = "Tipos de Pagos"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(151, 6)
        '
        'Vendedores
        '
        Me.Vendedores.Name = "Vendedores"
        Me.Vendedores.Size = New System.Drawing.Size(154, 22)
        Me.Vendedores.Text = "Vendedores"
        '
        'Configuracion
        '
        Me.Configuracion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ConfiguracionRegional, Me.ToolStripSeparator22, Me.ConfigLogo, Me.ConfiguraciónComercioToolStripMenuItem, Me.ToolStripSeparator4, Me.MenuBalanzas, Me.ToolStripSeparator5, Me.ConfiguraciónImpresoraFiscalToolStripMenuItem, Me.MenuConfiguraciónImpresoras})
        Me.Configuracion.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.Configuracion.Name = "Configuracion"
        Me.Configuracion.Size = New System.Drawing.Size(94, 20)
        Me.Configuracion.Text = "C&onfiguración"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(273, 22)
        Me.ToolStripMenuItem1.Text = "Asistente"
        '
        'ConfiguracionRegional
        '
        Me.ConfiguracionRegional.Name = "ConfiguracionRegional"
        Me.ConfiguracionRegional.Size = New System.Drawing.Size(273, 22)
        Me.ConfiguracionRegional.Text = "Configuracion Regional y General"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(270, 6)
        '
        'ConfigLogo
        '
        Me.ConfigLogo.Name = "ConfigLogo"
        Me.ConfigLogo.Size = New System.Drawing.Size(273, 22)
        Me.ConfigLogo.Text = "Configuración Logo"
        '
        'ConfiguraciónComercioToolStripMenuItem
        '
        Me.ConfiguraciónComercioToolStripMenuItem.Name = "ConfiguraciónComercioToolStripMenuItem"
        Me.ConfiguraciónComercioToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.ConfiguraciónComercioToolStripMenuItem.Text = "Configuración Comercio"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(270, 6)
        '
        'MenuBalanzas
        '
        Me.MenuBalanzas.Name = "MenuBalanzas"
        Me.MenuBalanzas.Size = New System.Drawing.Size(273, 22)
        Me.MenuBalanzas.Text = "Configuración Balanzas"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(270, 6)
        '
        'ConfiguraciónImpresoraFiscalToolStripMenuItem
        '
        Me.ConfiguraciónImpresoraFiscalToolStripMenuItem.Name = "ConfiguraciónImpresoraFiscalToolStripMenuItem"
        Me.ConfiguraciónImpresoraFiscalToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.ConfiguraciónImpresoraFiscalToolStripMenuItem.Text = "Configuración Tipo de Impresora"
        '
        'MenuConfiguraciónImpresoras
        '
        Me.MenuConfiguraciónImpresoras.Name = "MenuConfiguraciónImpresoras"
        Me.MenuConfiguraciónImpresoras.Size = New System.Drawing.Size(273, 22)
        Me.MenuConfiguraciónImpresoras.Text = "Configuración Impresoras No Fiscales"
        '
        'ComandosFiscales
        '
        Me.ComandosFiscales.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComandosEpsonYHasar})
        Me.ComandosFiscales.Name = "ComandosFiscales"
        Me.ComandosFiscales.Size = New System.Drawing.Size(119, 20)
        Me.ComandosFiscales.Text = "Comandos &Fiscales"
        '
        'ComandosEpsonYHasar
        '
        Me.ComandosEpsonYHasar.Name = "ComandosEpsonYHasar"
        Me.ComandosEpsonYHasar.Size = New System.Drawing.Size(174, 22)
        Me.ComandosEpsonYHasar.Text = "Comandos Fiscales"
        '
        'Informes
        '
        Me.Informes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuInformeGeneral, Me.ToolStripSeparator6, Me.InfromeDiarioToolStripMenuItem, Me.InformeDiarioComprasToolStripMenuItem})
        Me.Informes.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.Informes.Name = "Informes"
        Me.Informes.Size = New System.Drawing.Size(67, 20)
        Me.Informes.Text = "&Informes"
        '
        'MenuInformeGeneral
        '
        Me.MenuInformeGeneral.Name = "MenuInformeGeneral"
        Me.MenuInformeGeneral.Size = New System.Drawing.Size(183, 22)
        Me.MenuInformeGeneral.Text = "Informe General"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(180, 6)
        '
        'InfromeDiarioToolStripMenuItem
        '
        Me.InfromeDiarioToolStripMenuItem.Name = "InfromeDiarioToolStripMenuItem"
        Me.InfromeDiarioToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.InfromeDiarioToolStripMenuItem.Text = "Informe de Ventas"
        '
        'InformeDiarioComprasToolStripMenuItem
        '
        Me.InformeDiarioComprasToolStripMenuItem.Name = "InformeDiarioComprasToolStripMenuItem"
        Me.InformeDiarioComprasToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.InformeDiarioComprasToolStripMenuItem.Text = "Informe de Compras"
        '
        'Estadisticas
        '
        Me.Estadisticas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VentasPorMesToolStripMenuItem, Me.ComprasPorMesToolStripMenuItem, Me.ToolStripSeparator7, Me.EstadísticasVentasToolStripMenuItem, Me.EstadisticasComprasToolStripMenuItem, Me.ToolStripSeparator8, Me.EvoluciónVentaDeProductosToolStripMenuItem, Me.EvoluciónCompraDeProductosToolStripMenuItem})
        Me.Estadisticas.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.Estadisticas.Name = "Estadisticas"
        Me.Estadisticas.Size = New System.Drawing.Size(79, 20)
        Me.Estadisticas.Text = "E&stadísticas"
        '
        'VentasPorMesToolStripMenuItem
        '
        Me.VentasPorMesToolStripMenuItem.Name = "VentasPorMesToolStripMenuItem"
        Me.VentasPorMesToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.VentasPorMesToolStripMenuItem.Text = "Gráfico de Ventas/Ganancias"
        '
        'ComprasPorMesToolStripMenuItem
        '
        Me.ComprasPorMesToolStripMenuItem.Name = "ComprasPorMesToolStripMenuItem"
        Me.ComprasPorMesToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.ComprasPorMesToolStripMenuItem.Text = "Gráfico de Compras"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(288, 6)
        '
        'EstadísticasVentasToolStripMenuItem
        '
        Me.EstadísticasVentasToolStripMenuItem.Name = "EstadísticasVentasToolStripMenuItem"
        Me.EstadísticasVentasToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.EstadísticasVentasToolStripMenuItem.Text = "Ranquing Ventas"
        '
        'EstadisticasComprasToolStripMenuItem
        '
        Me.EstadisticasComprasToolStripMenuItem.Name = "EstadisticasComprasToolStripMenuItem"
        Me.EstadisticasComprasToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.EstadisticasComprasToolStripMenuItem.Text = "Ranquing Compras"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(288, 6)
        '
        'EvoluciónVentaDeProductosToolStripMenuItem
        '
        Me.EvoluciónVentaDeProductosToolStripMenuItem.Name = "EvoluciónVentaDeProductosToolStripMenuItem"
        Me.EvoluciónVentaDeProductosToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.EvoluciónVentaDeProductosToolStripMenuItem.Text = "Evolución Venta de Productos/Ganancias"
        '
        'EvoluciónCompraDeProductosToolStripMenuItem
        '
        Me.EvoluciónCompraDeProductosToolStripMenuItem.Name = "EvoluciónCompraDeProductosToolStripMenuItem"
        Me.EvoluciónCompraDeProductosToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.EvoluciónCompraDeProductosToolStripMenuItem.Text = "Evolución Compra de Productos"
        '
        'Herramientas
        '
        Me.Herramientas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Direccion, Me.ToolStripSeparator28, Me.Pasword, Me.BorrarNúmeroDeCajaToolStripMenuItem, Me.Compactar, Me.MenuActualizarBasedeDatos, Me.ToolStripSeparator9, Me.Bkup, Me.Restaurar, Me.ToolStripSeparator10, Me.ToolStripMenuItem6, Me.ToolStripSeparator11, Me.ImprimirCodigosEANToolStripMenuItem, Me.ToolStripSeparator14, Me.RegistrarPVentaNetToolStripMenuItem, Me.ToolStripMenuItem5, Me.PagoSusbscripciónVoluntariaToolStripMenuItem})
        Me.Herramientas.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.Herramientas.Name = "Herramientas"
        Me.Herramientas.Size = New System.Drawing.Size(90, 20)
        Me.Herramientas.Text = "&Herramientas"
        '
        'Direccion
        '
        Me.Direccion.Name = "Direccion"
        Me.Direccion.Size = New System.Drawing.Size(400, 22)
        Me.Direccion.Text = "Dirección Base de Datos (Terminales en Red)"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(397, 6)
        '
        'Pasword
        '
        Me.Pasword.Name = "Pasword"
        Me.Pasword.Size = New System.Drawing.Size(400, 22)
        Me.Pasword.Text = "Agregar/Quitar Contraseña Administrador (Para esta terminal)"
        '
        'BorrarNúmeroDeCajaToolStripMenuItem
        '
        Me.BorrarNúmeroDeCajaToolStripMenuItem.Name = "BorrarNúmeroDeCajaToolStripMenuItem"
        Me.BorrarNúmeroDeCajaToolStripMenuItem.Size = New System.Drawing.Size(400, 22)
        Me.BorrarNúmeroDeCajaToolStripMenuItem.Text = "Cambiar Número de Caja (Terminales en Red)"
        '
        'Compactar
        '
        Me.Compactar.Name = "Compactar"
        Me.Compactar.Size = New System.Drawing.Size(400, 22)
        Me.Compactar.Text = "Reparar y Compactar Base de Datos"
        '
        'MenuActualizarBasedeDatos
        '
        Me.MenuActualizarBasedeDatos.Name = "MenuActualizarBasedeDatos"
        Me.MenuActualizarBasedeDatos.Size = New System.Drawing.Size(400, 22)
        Me.MenuActualizarBasedeDatos.Text = "Actualizar Base de Datos"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(397, 6)
        '
        'Bkup
        '
        Me.Bkup.Name = "Bkup"
        Me.Bkup.Size = New System.Drawing.Size(400, 22)
        Me.Bkup.Text = "Realizar Back Up (Local)"
        '
        'Restaurar
        '
        Me.Restaurar.Name = "Restaurar"
        Me.Restaurar.Size = New System.Drawing.Size(400, 22)
        Me.Restaurar.Text = "Restaurar Back Up (Local)"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(397, 6)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(400, 22)
        Me.ToolStripMenuItem6.Text = "Exportar/Importar Articulos y Precios (a sucursales)"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(397, 6)
        '
        'ImprimirCodigosEANToolStripMenuItem
        '
        Me.ImprimirCodigosEANToolStripMenuItem.Name = "ImprimirCodigosEANToolStripMenuItem"
        Me.ImprimirCodigosEANToolStripMenuItem.Size = New System.Drawing.Size(400, 22)
        Me.ImprimirCodigosEANToolStripMenuItem.Text = "Imprimir Códigos de Barras"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(397, 6)
        '
        'RegistrarPVentaNetToolStripMenuItem
        '
        Me.RegistrarPVentaNetToolStripMenuItem.Name = "RegistrarPVentaNetToolStripMenuItem"
        Me.RegistrarPVentaNetToolStripMenuItem.Size = New System.Drawing.Size(400, 22)
        Me.RegistrarPVentaNetToolStripMenuItem.Text = "Registrar PVentaNet"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PagosLicenciaFueraDeArgentinaToolStripMenuItem, Me.PagosLicenciaDentroDeArgentinaToolStripMenuItem})
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(400, 22)
        Me.ToolStripMenuItem5.Text = "Pago Licencia (Anual)"
        '
        'PagosLicenciaFueraDeArgentinaToolStripMenuItem
        '
        Me.PagosLicenciaFueraDeArgentinaToolStripMenuItem.Name = "PagosLicenciaFueraDeArgentinaToolStripMenuItem"
        Me.PagosLicenciaFueraDeArgentinaToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.PagosLicenciaFueraDeArgentinaToolStripMenuItem.Text = "Pago Licencia Fuera de Argentina"
        '
        'PagosLicenciaDentroDeArgentinaToolStripMenuItem
        '
        Me.PagosLicenciaDentroDeArgentinaToolStripMenuItem.Name = "PagosLicenciaDentroDeArgentinaToolStripMenuItem"
        Me.PagosLicenciaDentroDeArgentinaToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.PagosLicenciaDentroDeArgentinaToolStripMenuItem.Text = "Pago Licencia dentro de Argentina"
        '
        'PagoSusbscripciónVoluntariaToolStripMenuItem
        '
        Me.PagoSusbscripciónVoluntariaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PagoFueraEArgentinaToolStripMenuItem, Me.PagoDentroDeArgentinaToolStripMenuItem})
        Me.PagoSusbscripciónVoluntariaToolStripMenuItem.Name = "PagoSusbscripciónVoluntariaToolStripMenuItem"
        Me.PagoSusbscripciónVoluntariaToolStripMenuItem.ShowShortcutKeys = False
        Me.PagoSusbscripciónVoluntariaToolStripMenuItem.Size = New System.Drawing.Size(400, 22)
        Me.PagoSusbscripciónVoluntariaToolStripMenuItem.Text = "Pago Subscripción Voluntaria (mensual)"
        Me.PagoSusbscripciónVoluntariaToolStripMenuItem.Visible = False
        '
        'PagoFueraEArgentinaToolStripMenuItem
        '
        Me.PagoFueraEArgentinaToolStripMenuItem.Name = "PagoFueraEArgentinaToolStripMenuItem"
        Me.PagoFueraEArgentinaToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.PagoFueraEArgentinaToolStripMenuItem.Text = "Pago Fuera de Argentina"
        '
        'PagoDentroDeArgentinaToolStripMenuItem
        '
        Me.PagoDentroDeArgentinaToolStripMenuItem.Name = "PagoDentroDeArgentinaToolStripMenuItem"
        Me.PagoDentroDeArgentinaToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.PagoDentroDeArgentinaToolStripMenuItem.Text = "Pago Dentro de Argentina"
        '
        'HerramientasNube
        '
        Me.HerramientasNube.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfiguraciónServidorToolStripMenuItem, Me.ToolStripSeparator17, Me.Backupnube, Me.SubirBajarPrecios, Me.ToolStripSeparator27, Me.ToolStripMenuItem7, Me.DescargarBaseDeDatosVaciaToolStripMenuItem, Me.ToolStripSeparator18, Me.ToolStripMenuItem11})
        Me.HerramientasNube.Name = "HerramientasNube"
        Me.HerramientasNube.Size = New System.Drawing.Size(48, 20)
        Me.HerramientasNube.Text = "&Nube"
        '
        'ConfiguraciónServidorToolStripMenuItem
        '
        Me.ConfiguraciónServidorToolStripMenuItem.Name = "ConfiguraciónServidorToolStripMenuItem"
        Me.ConfiguraciónServidorToolStripMenuItem.Size = New System.Drawing.Size(397, 22)
        Me.ConfiguraciónServidorToolStripMenuItem.Text = "Configuración Servidor de  la Nube"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(394, 6)
        '
        'Backupnube
        '
        Me.Backupnube.Name = "Backupnube"
        Me.Backupnube.Size = New System.Drawing.Size(397, 22)
        Me.Backupnube.Text = "Back Up de Seguridad en la Nube"
        '
        'SubirBajarPrecios
        '
        Me.SubirBajarPrecios.Name = "SubirBajarPrecios"
        Me.SubirBajarPrecios.Size = New System.Drawing.Size(397, 22)
        Me.SubirBajarPrecios.Text = "Subir/Bajar Aríiculos y Precios de la Nube (a sucursales)"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(394, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(397, 22)
        Me.ToolStripMenuItem7.Text = "Importar Articulos de Base Maestra o Local"
        '
        'DescargarBaseDeDatosVaciaToolStripMenuItem
        '
        Me.DescargarBaseDeDatosVaciaToolStripMenuItem.Name = "DescargarBaseDeDatosVaciaToolStripMenuItem"
        Me.DescargarBaseDeDatosVaciaToolStripMenuItem.Size = New System.Drawing.Size(397, 22)
        Me.DescargarBaseDeDatosVaciaToolStripMenuItem.Text = "Descargar Base de Datos Vacia/Precargada (reiniciar Sistema)"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(394, 6)
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(397, 22)
        Me.ToolStripMenuItem11.Text = "Importar Tablas de Base en la Nube o Local"
        Me.ToolStripMenuItem11.Visible = False
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.ToolStripSeparator19, Me.CloseAllToolStripMenuItem, Me.ToolStripSeparator20, Me.ToolStripMenuItem8, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripSeparator21, Me.ArrangeIconsToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(67, 20)
        Me.WindowsMenu.Text = "Ven&tanas"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascada"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Mosaico &vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Mosaico &horizontal"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(181, 6)
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&errar todo"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(181, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem8.Text = "Normalizar Ventanas"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem2.Text = "Maximizar Ventanas"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem3.Text = "Minimizar Ventanas"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(181, 6)
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ArrangeIconsToolStripMenuItem.Text = "&Organizar iconos"
        '
        'Ayuda
        '
        Me.Ayuda.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcercaDeToolStripMenuItem, Me.BuscarActualizacionesToolStripMenuItem, Me.ToolStripSeparator15, Me.ÚltimaVersiónToolStripMenuItem, Me.RealizarConsultaOComentarioToolStripMenuItem})
        Me.Ayuda.Name = "Ayuda"
        Me.Ayuda.Size = New System.Drawing.Size(53, 20)
        Me.Ayuda.Text = "Ayuda"
        '
        'AcercaDeToolStripMenuItem
        '
        Me.AcercaDeToolStripMenuItem.Name = "AcercaDeToolStripMenuItem"
        Me.AcercaDeToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.AcercaDeToolStripMenuItem.Text = "Acerca de PVentasNet..."
        '
        'BuscarActualizacionesToolStripMenuItem
        '
        Me.BuscarActualizacionesToolStripMenuItem.Name = "BuscarActualizacionesToolStripMenuItem"
        Me.BuscarActualizacionesToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.BuscarActualizacionesToolStripMenuItem.Text = "Buscar Actualizaciones de PVentasNet"
        Me.BuscarActualizacionesToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(272, 6)
        '
        'ÚltimaVersiónToolStripMenuItem
        '
        Me.ÚltimaVersiónToolStripMenuItem.Name = "ÚltimaVersiónToolStripMenuItem"
        Me.ÚltimaVersiónToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ÚltimaVersiónToolStripMenuItem.Text = "Última Versión"
        '
        'RealizarConsultaOComentarioToolStripMenuItem
        '
        Me.RealizarConsultaOComentarioToolStripMenuItem.Name = "RealizarConsultaOComentarioToolStripMenuItem"
        Me.RealizarConsultaOComentarioToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.RealizarConsultaOComentarioToolStripMenuItem.Text = "Realizar Consulta o Comentario"
        '
        'Salir
        '
        Me.Salir.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.Salir.Name = "Salir"
        Me.Salir.Size = New System.Drawing.Size(42, 20)
        Me.Salir.Text = "&Salir"
        '
        'ToolContador
        '
        Me.ToolContador.BackColor = System.Drawing.SystemColors.Info
        Me.ToolContador.Enabled = False
        Me.ToolContador.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolContador.ForeColor = System.Drawing.Color.Red
        Me.ToolContador.Name = "ToolContador"
        Me.ToolContador.Size = New System.Drawing.Size(300, 23)
        Me.ToolContador.Text = "Reparando 0 de 0"
        Me.ToolContador.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 3600000
        '
        'Estado
        '
        Me.Estado.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Estado.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Estado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DireccionBD, Me.Link, Me.NivelUser})
        Me.Estado.Location = New System.Drawing.Point(0, 649)
        Me.Estado.Name = "Estado"
        Me.Estado.Size = New System.Drawing.Size(1008, 22)
        Me.Estado.TabIndex = 3
        Me.Estado.Text = "StatusStrip1"
        '
        'DireccionBD
        '
        Me.DireccionBD.BackColor = System.Drawing.SystemColors.Control
        Me.DireccionBD.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DireccionBD.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DireccionBD.Name = "DireccionBD"
        Me.DireccionBD.Size = New System.Drawing.Size(166, 17)
        Me.DireccionBD.Text = "Dirección Base de Datos"
        '
        'Link
        '
        Me.Link.IsLink = True
        Me.Link.Name = "Link"
        Me.Link.Size = New System.Drawing.Size(162, 17)
        Me.Link.Text = "www.softwarehouse.example"
        '
        'NivelUser
        '
        Me.NivelUser.BackColor = System.Drawing.Color.Red
        Me.NivelUser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.NivelUser.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UBasico, Me.UMedio, Me.UAlto})
        Me.NivelUser.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NivelUser.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NivelUser.Image = CType(resources.GetObject("NivelUser.Image"), System.Drawing.Image)
        Me.NivelUser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NivelUser.Name = "NivelUser"
        Me.NivelUser.Size = New System.Drawing.Size(164, 20)
        Me.NivelUser.Text = "Nivel Usuario : Básico"
        '
        'UBasico
        '
        Me.UBasico.Checked = True
        Me.UBasico.CheckOnClick = True
        Me.UBasico.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UBasico.Name = "UBasico"
        Me.UBasico.Size = New System.Drawing.Size(118, 22)
        Me.UBasico.Text = "Básico"
        '
        'UMedio
        '
        Me.UMedio.CheckOnClick = True
        Me.UMedio.Name = "UMedio"
        Me.UMedio.Size = New System.Drawing.Size(118, 22)
        Me.UMedio.Text = "Medio"
        '
        'UAlto
        '
        Me.UAlto.CheckOnClick = True
        Me.UAlto.Name = "UAlto"
        Me.UAlto.Size = New System.Drawing.Size(118, 22)
        Me.UAlto.Text = "Alto"
        '
        'BarraAsitente
        '
        Me.BarraAsitente.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.fntNormal
        Me.BarraAsitente.BackColor = System.Drawing.Color.Blue
        Me.BarraAsitente.BordeEsquinaMixto = True
        Me.BarraAsitente.BotonBisel = CType(1, Short)
        Me.BarraAsitente.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.fntNormal
        Me.BarraAsitente.BotonBordeBisel = CType(3, Short)
        Me.BarraAsitente.BotonBordeMeseta = CType(3, Short)
        Me.BarraAsitente.BotonColor1 = System.Drawing.Color.Blue
        Me.BarraAsitente.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BarraAsitente.BotonColor3 = System.Drawing.Color.Blue
        Me.BarraAsitente.BotonColorFondo = System.Drawing.Color.Blue
        Me.BarraAsitente.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal_hacia_arriba
        Me.BarraAsitente.BotRedondeo = CType(0, Short)
        Me.BarraAsitente.Controls.Add(Me.Contador)
        Me.BarraAsitente.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraAsitente.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.fntInside
        Me.BarraAsitente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraAsitente.Función = JRBtnNets.JRBtnNet.FuncConstants.fntNormal
        Me.BarraAsitente.Location = New System.Drawing.Point(0, 579)
        Me.BarraAsitente.MaximumSize = New System.Drawing.Size(0, 70)
        Me.BarraAsitente.MinimumSize = New System.Drawing.Size(0, 70)
        Me.BarraAsitente.Name = "BarraAsitente"
        Me.BarraAsitente.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BarraAsitente.SelectGrupo = CType(0, Byte)
        Me.BarraAsitente.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.fntZonaCentro
        Me.BarraAsitente.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.fntZonaCentro
        Me.BarraAsitente.ShapeAlto = CType(60, Short)
        Me.BarraAsitente.ShapeAncho = CType(180, Short)
        Me.BarraAsitente.ShapeBorde = CType(1, Short)
        Me.BarraAsitente.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BarraAsitente.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.fntBordeSolido
        Me.BarraAsitente.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BarraAsitente.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.fntHatchDiagCruz
        Me.BarraAsitente.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.fntNotShape
        Me.BarraAsitente.Size = New System.Drawing.Size(1008, 70)
        Me.BarraAsitente.T3D = JRBtnNets.JRBtnNet.TextConstants.fnt3DFadeC3DS
        Me.BarraAsitente.T3DBisel = CType(10, Short)
        Me.BarraAsitente.T3DColorBisel = System.Drawing.Color.White
        Me.BarraAsitente.T3DProfSombra = CType(7, Short)
        Me.BarraAsitente.T3DSombraColor1 = System.Drawing.Color.Black
        Me.BarraAsitente.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.BarraAsitente.TabIndex = 109
        Me.BarraAsitente.Text = "JrBtnNet13"
        Me.BarraAsitente.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.fntZonaCentro
        Me.BarraAsitente.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.fntZonaCentro
        Me.BarraAsitente.Texto = "Asistente de Configuración"
        Me.BarraAsitente.TextoColor = System.Drawing.Color.White
        Me.BarraAsitente.TextoFadeX = CType(0, Short)
        Me.BarraAsitente.TextoFadeY = CType(0, Short)
        Me.BarraAsitente.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraAsitente.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Centro
        Me.BarraAsitente.TextoOrwide = CType(0, Short)
        Me.BarraAsitente.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.fntRaiseUp
        Me.BarraAsitente.Value = False
        Me.BarraAsitente.Visible = False
        '
        'Contador
        '
        Me.Contador.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Contador.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.fntNormal
        Me.Contador.BackColor = System.Drawing.Color.Blue
        Me.Contador.BordeEsquinaMixto = True
        Me.Contador.BotonBisel = CType(1, Short)
        Me.Contador.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.fntNormal
        Me.Contador.BotonBordeBisel = CType(3, Short)
        Me.Contador.BotonBordeMeseta = CType(3, Short)
        Me.Contador.BotonColor1 = System.Drawing.Color.Blue
        Me.Contador.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Contador.BotonColor3 = System.Drawing.Color.Blue
        Me.Contador.BotonColorFondo = System.Drawing.Color.Blue
        Me.Contador.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal_hacia_arriba
        Me.Contador.BotRedondeo = CType(0, Short)
        Me.Contador.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.fntInside
        Me.Contador.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contador.Función = JRBtnNets.JRBtnNet.FuncConstants.fntNormal
        Me.Contador.Location = New System.Drawing.Point(420, 9)
        Me.Contador.Name = "Contador"
        Me.Contador.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Contador.SelectGrupo = CType(0, Byte)
        Me.Contador.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.fntZonaCentro
        Me.Contador.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.fntZonaCentro
        Me.Contador.ShapeAlto = CType(60, Short)
        Me.Contador.ShapeAncho = CType(180, Short)
        Me.Contador.ShapeBorde = CType(1, Short)
        Me.Contador.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Contador.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.fntBordeSolido
        Me.Contador.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Contador.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.fntHatchDiagCruz
        Me.Contador.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.fntNotShape
        Me.Contador.Size = New System.Drawing.Size(173, 27)
        Me.Contador.T3D = JRBtnNets.JRBtnNet.TextConstants.fnt3DFadeC3DS
        Me.Contador.T3DBisel = CType(10, Short)
        Me.Contador.T3DColorBisel = System.Drawing.Color.White
        Me.Contador.T3DProfSombra = CType(7, Short)
        Me.Contador.T3DSombraColor1 = System.Drawing.Color.Black
        Me.Contador.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.Contador.TabIndex = 111
        Me.Contador.Text = "JrBtnNet13"
        Me.Contador.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.fntZonaCentro
        Me.Contador.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.fntZonaCentro
        Me.Contador.Texto = "1 de 6"
        Me.Contador.TextoColor = System.Drawing.Color.White
        Me.Contador.TextoFadeX = CType(0, Short)
        Me.Contador.TextoFadeY = CType(0, Short)
        Me.Contador.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contador.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Centro
        Me.Contador.TextoOrwide = CType(0, Short)
        Me.Contador.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.fntRaiseUp
        Me.Contador.Value = False
        Me.Contador.Visible = False
        '
        'Mensajes
        '
        Me.Mensajes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Mensajes.AutoEllipsis = True
        Me.Mensajes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Mensajes.Location = New System.Drawing.Point(0, 517)
        Me.Mensajes.MaximumSize = New System.Drawing.Size(0, 60)
        Me.Mensajes.MinimumSize = New System.Drawing.Size(0, 60)
        Me.Mensajes.Name = "Mensajes"
        Me.Mensajes.Size = New System.Drawing.Size(1008, 60)
        Me.Mensajes.TabIndex = 113
        Me.Mensajes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mensajes.Visible = False
        '
        'Principal
        '
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.BackgroundImage = My.Resources.Resources.PVentasNet2
        Me.ClientSize = New System.Drawing.Size(1008, 671)
        Me.Controls.Add(Me.Mensajes)
        Me.Controls.Add(Me.BarraAsitente)
        Me.Controls.Add(Me.Estado)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(193, 99)
        Me.Name = "Principal"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PVentasNet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Estado.ResumeLayout(False)
        Me.Estado.PerformLayout()
        Me.BarraAsitente.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
