Partial Public Class ventasDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Articulos")) Is Nothing) Then
                MyBase.Tables.Add(New ArticulosDataTable(ds.Tables("Articulos")))
            End If
            If (Not (ds.Tables("Caja")) Is Nothing) Then
                MyBase.Tables.Add(New CajaDataTable(ds.Tables("Caja")))
            End If
            If (Not (ds.Tables("CajaDiaria")) Is Nothing) Then
                MyBase.Tables.Add(New CajaDiariaDataTable(ds.Tables("CajaDiaria")))
            End If
            If (Not (ds.Tables("Clientes")) Is Nothing) Then
                MyBase.Tables.Add(New ClientesDataTable(ds.Tables("Clientes")))
            End If
            If (Not (ds.Tables("Combos")) Is Nothing) Then
                MyBase.Tables.Add(New CombosDataTable(ds.Tables("Combos")))
            End If
            If (Not (ds.Tables("Compras")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasDataTable(ds.Tables("Compras")))
            End If
            If (Not (ds.Tables("ConfigComercio")) Is Nothing) Then
                MyBase.Tables.Add(New ConfigComercioDataTable(ds.Tables("ConfigComercio")))
            End If
            If (Not (ds.Tables("ConfiguracionCaja")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracionCajaDataTable(ds.Tables("ConfiguracionCaja")))
            End If
            If (Not (ds.Tables("Documentos")) Is Nothing) Then
                MyBase.Tables.Add(New DocumentosDataTable(ds.Tables("Documentos")))
            End If
            If (Not (ds.Tables("Envases")) Is Nothing) Then
                MyBase.Tables.Add(New EnvasesDataTable(ds.Tables("Envases")))
            End If
            If (Not (ds.Tables("Historico")) Is Nothing) Then
                MyBase.Tables.Add(New HistoricoDataTable(ds.Tables("Historico")))
            End If
            If (Not (ds.Tables("HistoricoCompras")) Is Nothing) Then
                MyBase.Tables.Add(New HistoricoComprasDataTable(ds.Tables("HistoricoCompras")))
            End If
            If (Not (ds.Tables("IVA")) Is Nothing) Then
                MyBase.Tables.Add(New IVADataTable(ds.Tables("IVA")))
            End If
            If (Not (ds.Tables("IVAComprador")) Is Nothing) Then
                MyBase.Tables.Add(New IVACompradorDataTable(ds.Tables("IVAComprador")))
            End If
            If (Not (ds.Tables("IVAVendedor")) Is Nothing) Then
                MyBase.Tables.Add(New IVAVendedorDataTable(ds.Tables("IVAVendedor")))
            End If
            If (Not (ds.Tables("Marcas")) Is Nothing) Then
                MyBase.Tables.Add(New MarcasDataTable(ds.Tables("Marcas")))
            End If
            If (Not (ds.Tables("Operaciones")) Is Nothing) Then
                MyBase.Tables.Add(New OperacionesDataTable(ds.Tables("Operaciones")))
            End If
            If (Not (ds.Tables("Pagos")) Is Nothing) Then
                MyBase.Tables.Add(New PagosDataTable(ds.Tables("Pagos")))
            End If
            If (Not (ds.Tables("PagosDeudasClientes")) Is Nothing) Then
                MyBase.Tables.Add(New PagosDeudasClientesDataTable(ds.Tables("PagosDeudasClientes")))
            End If
            If (Not (ds.Tables("PagosDeudasProveedores")) Is Nothing) Then
                MyBase.Tables.Add(New PagosDeudasProveedoresDataTable(ds.Tables("PagosDeudasProveedores")))
            End If
            If (Not (ds.Tables("PagosProveedores")) Is Nothing) Then
                MyBase.Tables.Add(New PagosProveedoresDataTable(ds.Tables("PagosProveedores")))
            End If
            If (Not (ds.Tables("Promociones")) Is Nothing) Then
                MyBase.Tables.Add(New PromocionesDataTable(ds.Tables("Promociones")))
            End If
            If (Not (ds.Tables("Proveedores")) Is Nothing) Then
                MyBase.Tables.Add(New ProveedoresDataTable(ds.Tables("Proveedores")))
            End If
            If (Not (ds.Tables("Rubros")) Is Nothing) Then
                MyBase.Tables.Add(New RubrosDataTable(ds.Tables("Rubros")))
            End If
            If (Not (ds.Tables("Secciones")) Is Nothing) Then
                MyBase.Tables.Add(New SeccionesDataTable(ds.Tables("Secciones")))
            End If
            If (Not (ds.Tables("TiposDePagos")) Is Nothing) Then
                MyBase.Tables.Add(New TiposDePagosDataTable(ds.Tables("TiposDePagos")))
            End If
            If (Not (ds.Tables("Unidades")) Is Nothing) Then
                MyBase.Tables.Add(New UnidadesDataTable(ds.Tables("Unidades")))
            End If
            If (Not (ds.Tables("Vendedores")) Is Nothing) Then
                MyBase.Tables.Add(New VendedoresDataTable(ds.Tables("Vendedores")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableArticulos = CType(MyBase.Tables("Articulos"),ArticulosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArticulos) Is Nothing) Then
                Me.tableArticulos.InitVars
            End If
        End If
        Me.tableCaja = CType(MyBase.Tables("Caja"),CajaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCaja) Is Nothing) Then
                Me.tableCaja.InitVars
            End If
        End If
        Me.tableCajaDiaria = CType(MyBase.Tables("CajaDiaria"),CajaDiariaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCajaDiaria) Is Nothing) Then
                Me.tableCajaDiaria.InitVars
            End If
        End If
        Me.tableClientes = CType(MyBase.Tables("Clientes"),ClientesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClientes) Is Nothing) Then
                Me.tableClientes.InitVars
            End If
        End If
        Me.tableCombos = CType(MyBase.Tables("Combos"),CombosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCombos) Is Nothing) Then
                Me.tableCombos.InitVars
            End If
        End If
        Me.tableCompras = CType(MyBase.Tables("Compras"),ComprasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCompras) Is Nothing) Then
                Me.tableCompras.InitVars
            End If
        End If
        Me.tableConfigComercio = CType(MyBase.Tables("ConfigComercio"),ConfigComercioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConfigComercio) Is Nothing) Then
                Me.tableConfigComercio.InitVars
            End If
        End If
        Me.tableConfiguracionCaja = CType(MyBase.Tables("ConfiguracionCaja"),ConfiguracionCajaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConfiguracionCaja) Is Nothing) Then
                Me.tableConfiguracionCaja.InitVars
            End If
        End If
        Me.tableDocumentos = CType(MyBase.Tables("Documentos"),DocumentosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDocumentos) Is Nothing) Then
                Me.tableDocumentos.InitVars
            End If
        End If
        Me.tableEnvases = CType(MyBase.Tables("Envases"),EnvasesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEnvases) Is Nothing) Then
                Me.tableEnvases.InitVars
            End If
        End If
        Me.tableHistorico = CType(MyBase.Tables("Historico"),HistoricoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHistorico) Is Nothing) Then
                Me.tableHistorico.InitVars
            End If
        End If
        Me.tableHistoricoCompras = CType(MyBase.Tables("HistoricoCompras"),HistoricoComprasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHistoricoCompras) Is Nothing) Then
                Me.tableHistoricoCompras.InitVars
            End If
        End If
        Me.tableIVA = CType(MyBase.Tables("IVA"),IVADataTable)
        If (initTable = true) Then
            If (Not (Me.tableIVA) Is Nothing) Then
                Me.tableIVA.InitVars
            End If
        End If
        Me.tableIVAComprador = CType(MyBase.Tables("IVAComprador"),IVACompradorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIVAComprador) Is Nothing) Then
                Me.tableIVAComprador.InitVars
            End If
        End If
        Me.tableIVAVendedor = CType(MyBase.Tables("IVAVendedor"),IVAVendedorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIVAVendedor) Is Nothing) Then
                Me.tableIVAVendedor.InitVars
            End If
        End If
        Me.tableMarcas = CType(MyBase.Tables("Marcas"),MarcasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMarcas) Is Nothing) Then
                Me.tableMarcas.InitVars
            End If
        End If
        Me.tableOperaciones = CType(MyBase.Tables("Operaciones"),OperacionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOperaciones) Is Nothing) Then
                Me.tableOperaciones.InitVars
            End If
        End If
        Me.tablePagos = CType(MyBase.Tables("Pagos"),PagosDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePagos) Is Nothing) Then
                Me.tablePagos.InitVars
            End If
        End If
        Me.tablePagosDeudasClientes = CType(MyBase.Tables("PagosDeudasClientes"),PagosDeudasClientesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePagosDeudasClientes) Is Nothing) Then
                Me.tablePagosDeudasClientes.InitVars
            End If
        End If
        Me.tablePagosDeudasProveedores = CType(MyBase.Tables("PagosDeudasProveedores"),PagosDeudasProveedoresDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePagosDeudasProveedores) Is Nothing) Then
                Me.tablePagosDeudasProveedores.InitVars
            End If
        End If
        Me.tablePagosProveedores = CType(MyBase.Tables("PagosProveedores"),PagosProveedoresDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePagosProveedores) Is Nothing) Then
                Me.tablePagosProveedores.InitVars
            End If
        End If
        Me.tablePromociones = CType(MyBase.Tables("Promociones"),PromocionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePromociones) Is Nothing) Then
                Me.tablePromociones.InitVars
            End If
        End If
        Me.tableProveedores = CType(MyBase.Tables("Proveedores"),ProveedoresDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProveedores) Is Nothing) Then
                Me.tableProveedores.InitVars
            End If
        End If
        Me.tableRubros = CType(MyBase.Tables("Rubros"),RubrosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRubros) Is Nothing) Then
                Me.tableRubros.InitVars
            End If
        End If
        Me.tableSecciones = CType(MyBase.Tables("Secciones"),SeccionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSecciones) Is Nothing) Then
                Me.tableSecciones.InitVars
            End If
        End If
        Me.tableTiposDePagos = CType(MyBase.Tables("TiposDePagos"),TiposDePagosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTiposDePagos) Is Nothing) Then
                Me.tableTiposDePagos.InitVars
            End If
        End If
        Me.tableUnidades = CType(MyBase.Tables("Unidades"),UnidadesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUnidades) Is Nothing) Then
                Me.tableUnidades.InitVars
            End If
        End If
        Me.tableVendedores = CType(MyBase.Tables("Vendedores"),VendedoresDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVendedores) Is Nothing) Then
                Me.tableVendedores.InitVars
            End If
        End If
        Me.relationEnvasesArticulos = Me.Relations("EnvasesArticulos")
        Me.relationMarcasArticulos = Me.Relations("MarcasArticulos")
        Me.relationRubrosArticulos = Me.Relations("RubrosArticulos")
        Me.relationSeccionesArticulos = Me.Relations("SeccionesArticulos")
        Me.relationUnidadesArticulos = Me.Relations("UnidadesArticulos")
        Me.relationHistoricoPagos = Me.Relations("HistoricoPagos")
        Me.relationClientesPagosDeudasClientes = Me.Relations("ClientesPagosDeudasClientes")
        Me.relationProveedoresPagosDeudasProveedores = Me.Relations("ProveedoresPagosDeudasProveedores")
        Me.relationHistoricoComprasPagosProveedores = Me.Relations("HistoricoComprasPagosProveedores")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ventasDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ventasDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableArticulos = New ArticulosDataTable()
        MyBase.Tables.Add(Me.tableArticulos)
        Me.tableCaja = New CajaDataTable()
        MyBase.Tables.Add(Me.tableCaja)
        Me.tableCajaDiaria = New CajaDiariaDataTable()
        MyBase.Tables.Add(Me.tableCajaDiaria)
        Me.tableClientes = New ClientesDataTable()
        MyBase.Tables.Add(Me.tableClientes)
        Me.tableCombos = New CombosDataTable()
        MyBase.Tables.Add(Me.tableCombos)
        Me.tableCompras = New ComprasDataTable()
        MyBase.Tables.Add(Me.tableCompras)
        Me.tableConfigComercio = New ConfigComercioDataTable()
        MyBase.Tables.Add(Me.tableConfigComercio)
        Me.tableConfiguracionCaja = New ConfiguracionCajaDataTable()
        MyBase.Tables.Add(Me.tableConfiguracionCaja)
        Me.tableDocumentos = New DocumentosDataTable()
        MyBase.Tables.Add(Me.tableDocumentos)
        Me.tableEnvases = New EnvasesDataTable()
        MyBase.Tables.Add(Me.tableEnvases)
        Me.tableHistorico = New HistoricoDataTable()
        MyBase.Tables.Add(Me.tableHistorico)
        Me.tableHistoricoCompras = New HistoricoComprasDataTable()
        MyBase.Tables.Add(Me.tableHistoricoCompras)
        Me.tableIVA = New IVADataTable()
        MyBase.Tables.Add(Me.tableIVA)
        Me.tableIVAComprador = New IVACompradorDataTable()
        MyBase.Tables.Add(Me.tableIVAComprador)
        Me.tableIVAVendedor = New IVAVendedorDataTable()
        MyBase.Tables.Add(Me.tableIVAVendedor)
        Me.tableMarcas = New MarcasDataTable()
        MyBase.Tables.Add(Me.tableMarcas)
        Me.tableOperaciones = New OperacionesDataTable()
        MyBase.Tables.Add(Me.tableOperaciones)
        Me.tablePagos = New PagosDataTable()
        MyBase.Tables.Add(Me.tablePagos)
        Me.tablePagosDeudasClientes = New PagosDeudasClientesDataTable()
        MyBase.Tables.Add(Me.tablePagosDeudasClientes)
        Me.tablePagosDeudasProveedores = New PagosDeudasProveedoresDataTable()
        MyBase.Tables.Add(Me.tablePagosDeudasProveedores)
        Me.tablePagosProveedores = New PagosProveedoresDataTable()
        MyBase.Tables.Add(Me.tablePagosProveedores)
        Me.tablePromociones = New PromocionesDataTable()
        MyBase.Tables.Add(Me.tablePromociones)
        Me.tableProveedores = New ProveedoresDataTable()
        MyBase.Tables.Add(Me.tableProveedores)
        Me.tableRubros = New RubrosDataTable()
        MyBase.Tables.Add(Me.tableRubros)
        Me.tableSecciones = New SeccionesDataTable()
        MyBase.Tables.Add(Me.tableSecciones)
        Me.tableTiposDePagos = New TiposDePagosDataTable()
        MyBase.Tables.Add(Me.tableTiposDePagos)
        Me.tableUnidades = New UnidadesDataTable()
        MyBase.Tables.Add(Me.tableUnidades)
        Me.tableVendedores = New VendedoresDataTable()
        MyBase.Tables.Add(Me.tableVendedores)
        Me.relationEnvasesArticulos = New Global.System.Data.DataRelation("EnvasesArticulos", New Global.System.Data.DataColumn() {Me.tableEnvases.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableArticulos.CodEnvaseColumn}, false)
        Me.Relations.Add(Me.relationEnvasesArticulos)
        Me.relationMarcasArticulos = New Global.System.Data.DataRelation("MarcasArticulos", New Global.System.Data.DataColumn() {Me.tableMarcas.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableArticulos.CodMarcaColumn}, false)
        Me.Relations.Add(Me.relationMarcasArticulos)
        Me.relationRubrosArticulos = New Global.System.Data.DataRelation("RubrosArticulos", New Global.System.Data.DataColumn() {Me.tableRubros.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableArticulos.CodRubroColumn}, false)
        Me.Relations.Add(Me.relationRubrosArticulos)
        Me.relationSeccionesArticulos = New Global.System.Data.DataRelation("SeccionesArticulos", New Global.System.Data.DataColumn() {Me.tableSecciones.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableArticulos.CodSeccionColumn}, false)
        Me.Relations.Add(Me.relationSeccionesArticulos)
        Me.relationUnidadesArticulos = New Global.System.Data.DataRelation("UnidadesArticulos", New Global.System.Data.DataColumn() {Me.tableUnidades.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableArticulos.CodUnidadColumn}, false)
        Me.Relations.Add(Me.relationUnidadesArticulos)
        Me.relationHistoricoPagos = New Global.System.Data.DataRelation("HistoricoPagos", New Global.System.Data.DataColumn() {Me.tableHistorico.NroVentaColumn}, New Global.System.Data.DataColumn() {Me.tablePagos.CodVentaColumn}, false)
        Me.Relations.Add(Me.relationHistoricoPagos)
        Me.relationClientesPagosDeudasClientes = New Global.System.Data.DataRelation("ClientesPagosDeudasClientes", New Global.System.Data.DataColumn() {Me.tableClientes.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tablePagosDeudasClientes.CodClienteColumn}, false)
        Me.Relations.Add(Me.relationClientesPagosDeudasClientes)
        Me.relationProveedoresPagosDeudasProveedores = New Global.System.Data.DataRelation("ProveedoresPagosDeudasProveedores", New Global.System.Data.DataColumn() {Me.tableProveedores.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tablePagosDeudasProveedores.CodProveedorColumn}, false)
        Me.Relations.Add(Me.relationProveedoresPagosDeudasProveedores)
        Me.relationHistoricoComprasPagosProveedores = New Global.System.Data.DataRelation("HistoricoComprasPagosProveedores", New Global.System.Data.DataColumn() {Me.tableHistoricoCompras.NroCompraColumn}, New Global.System.Data.DataColumn() {Me.tablePagosProveedores.CodCompraColumn}, false)
        Me.Relations.Add(Me.relationHistoricoComprasPagosProveedores)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeArticulos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeCaja() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeCajaDiaria() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeClientes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeCombos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeCompras() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeConfigComercio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeConfiguracionCaja() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDocumentos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeEnvases() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeHistorico() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeHistoricoCompras() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeIVA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeIVAComprador() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeIVAVendedor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeMarcas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeOperaciones() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePagos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePagosDeudasClientes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePagosDeudasProveedores() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePagosProveedores() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePromociones() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeProveedores() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeRubros() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeSecciones() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeTiposDePagos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeUnidades() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeVendedores() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
