' Loads the data for one printable listing and shows it in an embedded ReportViewer when the form
' opens. The Load handler first reads ConfigComercio into the second report data source. It then
' uses InicioCarga.OpcionListado to pick a query, a DataTable and an embedded .rdlc report, all
' over the shared InicioCarga.dbConnection. InicioCarga.OpcionListado must therefore be set before
' the form is loaded. RefreshReport runs last, once the data sources and report resource are in
' place.
Imports System.Threading
Imports Microsoft.Reporting.WinForms

Public Class VisorListados

    ''' <summary>
    ''' One DataSet/DataTable pair per query: pair 1 serves listings 1 and 2, pair 2 holds
    ''' ConfigComercio, and pairs 3 to 11 match the Select Case branch of the same number.
    ''' </summary>
    Private dbDataSet As New DataSet
    Private dbDataTable As New DataTable
    Private dbDataSet2 As New DataSet
    Private dbDataTable2 As New DataTable
    Private dbDataSet3 As New DataSet
    Private dbDataTable3 As New DataTable
    Private dbDataSet4 As New DataSet
    Private dbDataTable4 As New DataTable
    Private dbDataSet5 As New DataSet
    Private dbDataTable5 As New DataTable
    Private dbDataSet6 As New DataSet
    Private dbDataTable6 As New DataTable
    Private dbDataSet7 As New DataSet
    Private dbDataTable7 As New DataTable
    Private dbDataSet8 As New DataSet
    Private dbDataTable8 As New DataTable
    Private dbDataSet9 As New DataSet
    Private dbDataTable9 As New DataTable
    Private dbDataSet10 As New DataSet
    Private dbDataTable10 As New DataTable
    Private dbDataSet11 As New DataSet
    Private dbDataTable11 As New DataTable

    ''' <summary>
    ''' Runs once per form load; each adapter's Fill opens InicioCarga.dbConnection if it is closed
    ''' and closes it again, and any OleDb error propagates out of the handler.
    ''' </summary>
    Private Sub VisorListados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dbCommand2 As New System.Data.OleDb.OleDbDataAdapter("select * from ConfigComercio ", InicioCarga.dbConnection)
        ' FillSchema adds a ConfigComercio table with the source columns and keys to dbDataSet2,
        ' while Fill puts the rows into dbDataTable2, which takes its columns from the query
        ' result.
        dbCommand2.FillSchema(dbDataSet2, SchemaType.Source, "ConfigComercio")
        dbCommand2.Fill(dbDataTable2)

        ConfigComercioBindingSource.DataSource = dbDataTable2

        ' Index 1 must already exist in the viewer's data source collection, and the name must
        ' match the dataset name inside the chosen .rdlc so the report can read the shop
        ' configuration as DataSet2.
        ReportViewer1.LocalReport.DataSources(1).Name = "DataSet2"
        ReportViewer1.LocalReport.DataSources(1).Value = dbDataTable2

        ' Values 1 to 11 each pick one listing; any other value matches no branch, so only
        ' ConfigComercio is loaded and the viewer keeps its designer-time report and first data
        ' source.
        Select Case InicioCarga.OpcionListado
            Case 1
                ' Builds one readable label per article; as in Access + binds tighter than &, a
                ' row Bebidas, Sol, Agua, Botella, 500, ml gives 'Bebidas - Sol - Agua - Botella -
                ' 500 ml'. The inner joins leave out any article whose rubro, marca, envase or
                ' unidad code has no matching row.
                Dim dbCommand As New System.Data.OleDb.OleDbDataAdapter("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion2, Articulos.*, Rubros.Rubro, Marcas.Marca, Envases.Envase, Unidades.Unidad from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", InicioCarga.dbConnection)
                dbCommand.FillSchema(dbDataSet, SchemaType.Source, "Articulos")
                dbCommand.Fill(dbDataTable)

                ArticulosBindingSource.DataSource = dbDataTable

                ' Index 0 carries the listing's rows under the name DataSet1, the name the .rdlc
                ' uses for its main data.
                ReportViewer1.LocalReport.DataSources(0).Name = "DataSet1"
                ReportViewer1.LocalReport.DataSources(0).Value = dbDataTable

                ' The resource name is the root namespace plus the file name, so renaming the
                ' .rdlc or not embedding it breaks this lookup.
                ReportViewer1.LocalReport.ReportEmbeddedResource = "PVentasNet.Articulos.rdlc"

                ' Passes the current thread's culture name, such as es-AR, to the report; it is
                ' set after ReportEmbeddedResource so it goes to the report just chosen, which
                ' must declare ParametroIdioma.
                Dim parameter As New ReportParameter("ParametroIdioma", Thread.CurrentThread.CurrentCulture.Name)
                ReportViewer1.LocalReport.SetParameters(parameter)

            Case 2
                ' Same query and tables as listing 1; only the report layout chosen below differs.
                Dim dbCommand As New System.Data.OleDb.OleDbDataAdapter("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion2, Articulos.*, Rubros.Rubro, Marcas.Marca, Envases.Envase, Unidades.Unidad from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", InicioCarga.dbConnection)
                dbCommand.FillSchema(dbDataSet, SchemaType.Source, "Articulos")
                dbCommand.Fill(dbDataTable)

                ArticulosBindingSource.DataSource = dbDataTable

                ReportViewer1.LocalReport.DataSources(0).Name = "DataSet1"
                ReportViewer1.LocalReport.DataSources(0).Value = dbDataTable

                ReportViewer1.LocalReport.ReportEmbeddedResource = "PVentasNet.Articulos2.rdlc"

                Dim parameter As New ReportParameter("ParametroIdioma", Thread.CurrentThread.CurrentCulture.Name)
                ReportViewer1.LocalReport.SetParameters(parameter)

            Case 3
                ' The catalog listings from here on load the whole table with no ORDER BY, leaving
                ' any ordering to the report.
                Dim dbCommand3 As New System.Data.OleDb.OleDbDataAdapter("select * from Clientes ", InicioCarga.dbConnection)
                dbCommand3.FillSchema(dbDataSet3, SchemaType.Source, "Clientes")
                dbCommand3.Fill(dbDataTable3)

                ClientesBindingSource.DataSource = dbDataTable3

                ReportViewer1.LocalReport.DataSources(0).Name = "DataSet1"
                ReportViewer1.LocalReport.DataSources(0).Value = dbDataTable3

                ReportViewer1.LocalReport.ReportEmbeddedResource = "PVentasNet.Clientes.rdlc"

                Dim parameter As New ReportParameter("ParametroIdioma", Thread.CurrentThread.CurrentCulture.Name)
                ReportViewer1.LocalReport.SetParameters(parameter)
            Case 4
                ' This branch, like branches 6 to 11, sets no ParametroIdioma, so its report
                ' relies on its own parameter defaults, if any.
                Dim dbCommand4 As New System.Data.OleDb.OleDbDataAdapter("select * from Vendedores ", InicioCarga.dbConnection)
                dbCommand4.FillSchema(dbDataSet4, SchemaType.Source, "Vendedores")
                dbCommand4.Fill(dbDataTable4)

                VendedoresBindingSource.DataSource = dbDataTable4

                ReportViewer1.LocalReport.DataSources(0).Name = "DataSet1"
                ReportViewer1.LocalReport.DataSources(0).Value = dbDataTable4

                ReportViewer1.LocalReport.ReportEmbeddedResource = "PVentasNet.Vendedores.rdlc"
            Case 5
                Dim dbCommand5 As New System.Data.OleDb.OleDbDataAdapter("select * from Proveedores ", InicioCarga.dbConnection)
                dbCommand5.FillSchema(dbDataSet5, SchemaType.Source, "Proveedores")
                dbCommand5.Fill(dbDataTable5)

                ProveedoresBindingSource.DataSource = dbDataTable5

                ReportViewer1.LocalReport.DataSources(0).Name = "DataSet1"
                ReportViewer1.LocalReport.DataSources(0).Value = dbDataTable5

                ReportViewer1.LocalReport.ReportEmbeddedResource = "PVentasNet.Proveedores.rdlc"

                Dim parameter As New ReportParameter("ParametroIdioma", Thread.CurrentThread.CurrentCulture.Name)
                ReportViewer1.LocalReport.SetParameters(parameter)
            Case 6
                Dim dbCommand6 As New System.Data.OleDb.OleDbDataAdapter("select * from Secciones ", InicioCarga.dbConnection)
                dbCommand6.FillSchema(dbDataSet6, SchemaType.Source, "Secciones")
                dbCommand6.Fill(dbDataTable6)

                SeccionesBindingSource.DataSource = dbDataTable6

                ReportViewer1.LocalReport.DataSources(0).Name = "DataSet1"
                ReportViewer1.LocalReport.DataSources(0).Value = dbDataTable6

                ReportViewer1.LocalReport.ReportEmbeddedResource = "PVentasNet.Secciones.rdlc"
            Case 7
                ' Branches 7 to 11 each declare their own local dbCommand6; every Case branch is a
                ' separate scope, so the repeated name does not clash.
                Dim dbCommand6 As New System.Data.OleDb.OleDbDataAdapter("select * from Rubros ", InicioCarga.dbConnection)
                dbCommand6.FillSchema(dbDataSet7, SchemaType.Source, "Rubros")
                dbCommand6.Fill(dbDataTable7)

                RubrosBindingSource.DataSource = dbDataTable7

                ReportViewer1.LocalReport.DataSources(0).Name = "DataSet1"
                ReportViewer1.LocalReport.DataSources(0).Value = dbDataTable7

                ReportViewer1.LocalReport.ReportEmbeddedResource = "PVentasNet.Rubros.rdlc"
            Case 8
                Dim dbCommand6 As New System.Data.OleDb.OleDbDataAdapter("select * from Marcas ", InicioCarga.dbConnection)
                dbCommand6.FillSchema(dbDataSet8, SchemaType.Source, "Marcas")
                dbCommand6.Fill(dbDataTable8)

                MarcasBindingSource.DataSource = dbDataTable8

                ReportViewer1.LocalReport.DataSources(0).Name = "DataSet1"
                ReportViewer1.LocalReport.DataSources(0).Value = dbDataTable8

                ReportViewer1.LocalReport.ReportEmbeddedResource = "PVentasNet.Marcas.rdlc"
            Case 9
                Dim dbCommand6 As New System.Data.OleDb.OleDbDataAdapter("select * from Envases ", InicioCarga.dbConnection)
                dbCommand6.FillSchema(dbDataSet9, SchemaType.Source, "Envases")
                dbCommand6.Fill(dbDataTable9)

                EnvasesBindingSource.DataSource = dbDataTable9

                ReportViewer1.LocalReport.DataSources(0).Name = "DataSet1"
                ReportViewer1.LocalReport.DataSources(0).Value = dbDataTable9

                ReportViewer1.LocalReport.ReportEmbeddedResource = "PVentasNet.Envases.rdlc"
            Case 10
                Dim dbCommand6 As New System.Data.OleDb.OleDbDataAdapter("select * from Unidades ", InicioCarga.dbConnection)
                dbCommand6.FillSchema(dbDataSet10, SchemaType.Source, "Unidades")
                dbCommand6.Fill(dbDataTable10)

                UnidadesBindingSource.DataSource = dbDataTable10

                ReportViewer1.LocalReport.DataSources(0).Name = "DataSet1"
                ReportViewer1.LocalReport.DataSources(0).Value = dbDataTable10

                ReportViewer1.LocalReport.ReportEmbeddedResource = "PVentasNet.Unidades.rdlc"
            Case 11
                Dim dbCommand6 As New System.Data.OleDb.OleDbDataAdapter("select * from TiposDePagos ", InicioCarga.dbConnection)
                dbCommand6.FillSchema(dbDataSet11, SchemaType.Source, "TiposDePagos")
                dbCommand6.Fill(dbDataTable11)

                TiposDePagosBindingSource.DataSource = dbDataTable11

                ReportViewer1.LocalReport.DataSources(0).Name = "DataSet1"
                ReportViewer1.LocalReport.DataSources(0).Value = dbDataTable11

                ' Listing 11 reads TiposDePagos but renders the Pagos.rdlc layout.
                ReportViewer1.LocalReport.ReportEmbeddedResource = "PVentasNet.Pagos.rdlc"
        End Select

        ' Renders only after the data sources, resource and parameter are set, so the viewer shows
        ' the report chosen above with its loaded rows.
        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
