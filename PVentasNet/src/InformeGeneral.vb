' Shows a filter form for a general sales report, with filters for cash register, month, section,
' product, seller and client. On load it fills the register and section combo boxes through OleDb
' adapters on the shared dbConnection. The lookup buttons set the shared Sel value, show the
' ItemSel dialog and copy back the chosen item only when Salida is True. Button3 runs
' CargarInforme, and Button4 clears the text filters.
Imports System.Data
Imports System.data.OleDb


Public Class InformeGeneral

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call CargarInforme()
    End Sub

    ''' <summary>
    ''' Field initializers run when the form is constructed, so dbConnection must already exist
    ''' before this form is created.
    ''' </summary>
    Private ReadOnly TPagosdbAdapter As New OleDbDataAdapter("Select * from TiposDePagos order by codigo", dbConnection)
    Private ReadOnly TPagosdbDataset As New DataSet
    Private ReadOnly TPagosdbDatatable As New DataTable
    'Variables
    Private ReadOnly SumaTotalAdapter As New OleDbDataAdapter
    Private ReadOnly SumaTotalDataTable As New DataTable
    Private ReadOnly TotalVentasAdapter As New OleDbDataAdapter
    Private ReadOnly TotalVentasDataTable As New DataTable
    Private ReadOnly TotalVendedoresAdapter As New OleDbDataAdapter
    Private TotalVendedoresDataTable As New DataTable
    Private Total As Decimal

    Private Sub InformeGeneral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'carga el combo de nro de cajas
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
        Cajas.DataSource = ConfiguracionCajadbDataTable
        Cajas.DisplayMember = "NroCaja"
        Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Binding selects the first row, so clearing the text leaves the register filter empty
        ' until the user picks one.
        Cajas.Text = ""

        'Limitar los dias a 28
        If Now.Day > 28 Then
            ' Moves the date back to day 28 of the same month and year on days 29 to 31, so the
            ' 30th becomes the 28th.
            Mes.Value = New DateTime(Now.Year, Now.Month, 28)
        End If

        'Llena el combo de secciones
        SeccionesdbAdapter.FillSchema(SeccionesdbDataset, SchemaType.Source, "Secciones")
        SeccionesdbAdapter.Fill(SeccionesdbDatatable)

        Seccion.DataSource = SeccionesdbDatatable
        Seccion.DisplayMember = "Seccion"
        Seccion.AutoCompleteSource = AutoCompleteSource.ListItems
        Seccion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Seccion.Text = ""


    End Sub
    Private Dia1 As Date = Now, Dia2 As Date = Now
    'Variables
    Private ReadOnly SeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Private ReadOnly SeccionesdbDataset As New DataSet
    Private ReadOnly SeccionesdbDatatable As New DataTable
    Private ReadOnly ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable
    Private linea_actual As Integer = 0
    Private pagina As Integer = 1
    Private copias As Integer = 1

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Sel tells the shared ItemSel dialog which list to show, and this handler sets it back to
        ' 0 after use.
        Sel = 1
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            ' The product filter takes the item's description, while sellers and clients take
            ' NroItem.
            Producto.Text = DescripcionItem
        End If
        Sel = 0
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Sel = 2
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Vendedores.Text = NroItem
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Sel = 4
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Clientes.Text = NroItem
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Cajas.Text = ""
        Vendedores.Text = ""
        Clientes.Text = ""
        Producto.Text = ""
        Seccion.Text = ""
    End Sub


End Class
