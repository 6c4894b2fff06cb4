Imports System.Data.OleDb

Partial Public Class BalanceDeStock

    ''' <summary>
    ''' Lists behind the filter combos, filled once in Load, and the till configuration that
    ''' Cargaropciones reads.
    ''' </summary>
    Private ReadOnly RubrosdbAdapter As New OleDbDataAdapter("Select * from Rubros order by rubro", dbConnection)
    ''' <summary>
    ''' Load fills only the schema into each DataSet, while the rows go into the matching DataTable,
    ''' which is the combo's data source.
    ''' </summary>
    Private ReadOnly RubrosdbDataset As New DataSet
    Private ReadOnly RubrosdbDatatable As New DataTable

    Private ReadOnly MarcasdbAdapter As New OleDbDataAdapter("Select * from Marcas order by Marca", dbConnection)
    Private ReadOnly MarcasdbDataset As New DataSet
    Private ReadOnly MarcasdbDatatable As New DataTable

    Private ReadOnly EnvasesdbAdapter As New OleDbDataAdapter("Select * from Envases order by Envase", dbConnection)
    Private ReadOnly EnvasesdbDataset As New DataSet
    Private ReadOnly EnvasesdbDatatable As New DataTable

    ''' <summary>
    ''' DISTINCT makes each description appear once in the Descripcion combo, even when several
    ''' articles share it.
    ''' </summary>
    Private ReadOnly DescripciondbAdapter As New OleDbDataAdapter("Select distinct Descripcion from Articulos order by Descripcion", dbConnection)
    Private ReadOnly DescripciondbDataset As New DataSet
    Private ReadOnly DescripciondbDatatable As New DataTable

    Private ReadOnly SeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Private ReadOnly SeccionesdbDataset As New DataSet
    Private ReadOnly SeccionesdbDatatable As New DataTable

    Private ReadOnly ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As New DataSet
    ''' <summary>
    ''' Load binds this table to Cajas, and Cargaropciones later clears, refills and keys it on
    ''' NroCaja.
    ''' </summary>
    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable
    ''' <summary>
    ''' Cargaropciones sets this to the row whose NroCaja matches, or to Nothing when none does.
    ''' </summary>
    Private ConfiguracionCajadbDataRow As DataRow

    Private ReadOnly TPagosdbAdapter As New OleDbDataAdapter("Select * from TiposDePagos order by codigo", dbConnection)
    Private ReadOnly TPagosdbDataset As New DataSet
    Private ReadOnly TPagosdbDatatable As New DataTable

    ''' <summary>
    ''' Only TipoDocumento is read, so column 0 of Tables(0) is what ComboDoc displays. For printer
    ''' types 1, 3 and 4, the selected position in this list becomes TipoDocImpreso.
    ''' </summary>
    Private ReadOnly DocumentosCajadbAdapter As New OleDbDataAdapter("select TipoDocumento from Documentos", dbConnection)
    Private ReadOnly DocumentosCajadbDataSet As New DataSet

End Class
