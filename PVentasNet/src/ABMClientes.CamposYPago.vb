' Implements the client maintenance form's behaviour. It loads a client into the form by code,
' shows the buyer IVA description, moves focus from field to field, switches into payment entry
' and opens the payment viewer. It also holds lookup routines that return store or client data
' through ByRef parameters, and a routine that records the document type chosen for the register.
' Data comes through OleDb adapters into DataTables, which are keyed on Codigo or NroCaja and
' searched with Rows.Find. Writing CondIVA.Text raises CondIVA_TextChanged, which calls CargaIVA,
' so Label10 follows every load or clear of that field.
#Region "Imports"

Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Windows.Forms
#End Region

Partial Class ABMClientes
    Inherits System.Windows.Forms.Form

#Region " Declaraciones "
    'Variables privadas
    'Variables para la Base de Datos

    'Controles
#End Region

#Region " Eventos "

    ''' <summary>
    ''' Shows the client whose Codigo equals Buscar.Text. An empty search clears every field and
    ''' returns early. A search with no matching row clears the fields and keeps them empty. A
    ''' matching row fills each control from the row's columns by position 0 to 19, so the column
    ''' order of Clientes must match these assignments. Any exception, such as a DBNull in a check
    ''' box column or an out-of-range price list index, is shown in a message box and leaves the
    ''' fields partly filled.
    ''' </summary>
    Public Sub CargarCliente()
        ' Only element 0 of this array is assigned below; it becomes the Codigo primary key that
        ' Rows.Find needs.
        Dim Clientespk0(1) As DataColumn
        Try
            ClientesdbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)
            ' With nothing to search for, the form is reset and focus returns to Buscar, ready for
            ' the next code.
            If Buscar.Text = "" Then
                TCodigo.Text = ""
                Nombre.Text = ""
                Domicilio.Text = ""
                Localidad.Text = ""
                Provincia.Text = ""
                Telefono.Text = ""
                CondIVA.Text = ""
                NroIngBrutos.Text = ""
                NroCuit.Text = ""
                LimiteCredito.Text = ""
                Saldo.Text = ""
                DatosTitular.Text = ""
                TipoDocumento.Text = ""
                NroDocumento.Text = ""
                CuentaCorriente.Checked = False
                Mayorista.Checked = False
                Email.Text = ""
                Observaciones.Text = ""
                Buscar.SelectAll()
                Buscar.Focus()
                FechaSaldo.Text = ""
                ListaPrecios.Text = ""
                Exit Sub
            End If
            ' The table is refilled so that the lookup sees the current Clientes rows. The buyer
            ' IVA table is refilled as well.
            ClientesdbDatatable.Clear()
            IVACompradordbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)
            IVACompradordbAdapter.Fill(IVACompradordbDatatable)
            Clientespk0(0) = ClientesdbDatatable.Columns("Codigo")
            ClientesdbDatatable.PrimaryKey = Clientespk0
            With ClientesdbDatatable.Rows
                ' Find matches Buscar.Text against the Codigo key and returns Nothing when no row
                ' has that code.
                ClientesdbDataRow = .Find(Buscar.Text)
            End With
            If Not IsNothing(ClientesdbDataRow) Then
                ' Fields are cleared before they are filled, so that no value from a previously
                ' shown client survives.
                TCodigo.Text = ""
                Nombre.Text = ""
                Domicilio.Text = ""
                Localidad.Text = ""
                Provincia.Text = ""
                Telefono.Text = ""
                CondIVA.Text = ""
                NroIngBrutos.Text = ""
                NroCuit.Text = ""
                LimiteCredito.Text = ""
                Saldo.Text = ""
                DatosTitular.Text = ""
                TipoDocumento.Text = ""
                NroDocumento.Text = ""
                CuentaCorriente.Checked = False
                Mayorista.Checked = False
                Email.Text = ""
                Observaciones.Text = ""
                FechaSaldo.Text = ""
                ListaPrecios.SelectedIndex = -1
                With ClientesdbDataRow
                    TCodigo.Text = .Item(0).ToString
                    Nombre.Text = .Item(1).ToString
                    Domicilio.Text = .Item(2).ToString
                    Localidad.Text = .Item(3).ToString
                    Provincia.Text = .Item(4).ToString
                    Telefono.Text = .Item(5).ToString
                    ' Writing CondIVA raises CondIVA_TextChanged, which looks up the IVA
                    ' description into Label10; an exception there lands in this method's Catch.
                    CondIVA.Text = .Item(6).ToString
                    NroIngBrutos.Text = .Item(7).ToString
                    NroCuit.Text = .Item(8).ToString
                    ' Both amounts are formatted with the "C" currency format joined with D, so
                    ' their display follows the current culture.
                    LimiteCredito.Text = Format(.Item(9), "C" & D)
                    Saldo.Text = Format(.Item(10), "C" & D)
                    ' IIf evaluates both branches, so the row item is read even when it is null;
                    ' the null case shows an empty text.
                    FechaSaldo.Text = IIf(IsDBNull(.Item(11)), "", .Item(11))
                    DatosTitular.Text = .Item(12).ToString
                    TipoDocumento.Text = .Item(13).ToString
                    NroDocumento.Text = .Item(14).ToString
                    ' The Boolean columns are assigned without a null check, so a DBNull here
                    ' throws and ends the load in the Catch.
                    CuentaCorriente.Checked = .Item(15)
                    Mayorista.Checked = .Item(16)
                    Email.Text = .Item(17).ToString
                    Observaciones.Text = .Item(18).ToString
                    ' A null price list gives -1, which means no selection. Any other value is
                    ' used directly as an index into the combo box items.
                    ListaPrecios.SelectedIndex = IIf(IsDBNull(.Item(19)), -1, .Item(19))
                End With
            Else
                TCodigo.Text = ""
                Nombre.Text = ""
                Domicilio.Text = ""
                Localidad.Text = ""
                Provincia.Text = ""
                Telefono.Text = ""
                CondIVA.Text = ""
                NroIngBrutos.Text = ""
                NroCuit.Text = ""
                LimiteCredito.Text = ""
                Saldo.Text = ""
                DatosTitular.Text = ""
                TipoDocumento.Text = ""
                NroDocumento.Text = ""
                CuentaCorriente.Checked = False
                Mayorista.Checked = False
                Email.Text = ""
                Observaciones.Text = ""
                FechaSaldo.Text = ""
                ListaPrecios.SelectedIndex = -1
            End If
            ' Selecting the search text lets the next code typed replace it.
            Buscar.SelectAll()
            Buscar.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the description of the buyer IVA condition whose Codigo equals CondIVA.Text into
    ''' Label10. CInt throws on text that is not numeric, and this method has no handler, so the
    ''' exception reaches whichever caller raised the TextChanged. When no row matches, Label10
    ''' keeps whatever value the caller left, which CondIVA_TextChanged has just set to empty.
    ''' </summary>
    Public Sub CargaIVA()
        IVACompradordbDatatable.Clear()
        IVACompradordbAdapter.Fill(IVACompradordbDatatable)
        Dim IVACompradorpk0(1) As DataColumn
        IVACompradorpk0(0) = IVACompradordbDatatable.Columns("Codigo")
        IVACompradordbDatatable.PrimaryKey = IVACompradorpk0
        With IVACompradordbDatatable.Rows
            ' The result goes into the form-level IVACompradordbDataRow field, which is
            ' overwritten on every lookup.
            IVACompradordbDataRow = .Find(CInt(CondIVA.Text))
        End With
        If Not IsNothing(IVACompradordbDataRow) Then
            With IVACompradordbDataRow
                Label10.Text = .Item(1).ToString
            End With
        End If
    End Sub

    Private Sub CondIVA_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles CondIVA.KeyDown
        ' Each KeyDown handler passes Teclas its own position in a 0-to-16 sequence. These
        ' positions do not equal the column ordinals used in CargarCliente: FechaSaldo has no
        ' handler, so from DatosTitular onward the handler number is one less than the column
        ' number (11 against 12).
        Teclas(6, e.KeyCode)
    End Sub

    Private Sub CondIVA_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CondIVA.TextChanged
        ' The result of the validation goes into the shared Res field; the lookup below runs
        ' whatever that result is.
        Res = vali.ValidaEn(CondIVA)
        If CondIVA.Text = "" Then
            Label10.Text = ""
        Else
            ' Label10 is cleared before the lookup, so a code with no matching row leaves the
            ' description blank rather than stale.
            Label10.Text = ""
            CargaIVA()
        End If
    End Sub

    Private Sub TCodigo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TCodigo.KeyDown
        Teclas(0, e.KeyCode)
    End Sub

    Private Sub TCodigo_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TCodigo.TextChanged
        ' TCodigo is validated with ValidaEn, the same routine that is used for CondIVA.
        Res = vali.ValidaEn(TCodigo)
    End Sub

    Private Sub Nombre_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Nombre.KeyDown
        Teclas(1, e.KeyCode)
    End Sub

    Private Sub Nombre_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Nombre.TextChanged
    End Sub

    Private Sub Domicilio_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Domicilio.KeyDown
        Teclas(2, e.KeyCode)
    End Sub

    Private Sub Domicilio_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Domicilio.TextChanged
    End Sub

    Private Sub Localidad_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Localidad.KeyDown
        Teclas(3, e.KeyCode)
    End Sub

    Private Sub Localidad_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Localidad.TextChanged
    End Sub

    Private Sub Provincia_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Provincia.KeyDown
        Teclas(4, e.KeyCode)
    End Sub

    Private Sub Provincia_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Provincia.TextChanged
    End Sub

    Private Sub Telefono_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Telefono.KeyDown
        Teclas(5, e.KeyCode)
    End Sub

    Private Sub Telefono_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Telefono.TextChanged
    End Sub

    Private Sub NroIngBrutos_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles NroIngBrutos.KeyDown
        Teclas(7, e.KeyCode)
    End Sub

    Private Sub NroIngBrutos_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NroIngBrutos.TextChanged
    End Sub

    Private Sub NroCuit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles NroCuit.KeyDown
        Teclas(8, e.KeyCode)
    End Sub

    Private Sub NroCuit_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NroCuit.TextChanged
    End Sub

    Private Sub LimiteCredito_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles LimiteCredito.KeyDown
        Teclas(9, e.KeyCode)
    End Sub

    Private Sub LimiteCredito_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LimiteCredito.TextChanged
        ' LimiteCredito and Saldo are both validated with ValidaDbPesos, including when
        ' CargarCliente writes their formatted values.
        Res = vali.ValidaDbPesos(LimiteCredito)
    End Sub

    Private Sub Saldo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Saldo.KeyDown
        Teclas(10, e.KeyCode)
    End Sub

    Private Sub Saldo_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Saldo.TextChanged
        Res = vali.ValidaDbPesos(Saldo)
    End Sub

    Private Sub DatosTitular_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DatosTitular.KeyDown
        Teclas(11, e.KeyCode)
    End Sub

    Private Sub DatosTitular_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DatosTitular.TextChanged
    End Sub

    Private Sub TipoDocumento_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TipoDocumento.KeyDown
        Teclas(12, e.KeyCode)
    End Sub

    Private Sub TipoDocumento_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TipoDocumento.TextChanged
    End Sub

    Private Sub NroDocumento_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles NroDocumento.KeyDown
        Teclas(13, e.KeyCode)
    End Sub

    Private Sub NroDocumento_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NroDocumento.TextChanged
    End Sub

    Private Sub CuentaCorriente_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CuentaCorriente.CheckedChanged
    End Sub

    Private Sub CuentaCorriente_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles CuentaCorriente.KeyDown
        Teclas(14, e.KeyCode)
    End Sub

    Private Sub Mayorista_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Mayorista.CheckedChanged
    End Sub

    Private Sub Mayorista_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Mayorista.KeyDown
        Teclas(15, e.KeyCode)
    End Sub

    Private Sub Email_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Email.KeyDown
        Teclas(16, e.KeyCode)
    End Sub

    Private Sub Email_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Email.TextChanged
    End Sub

    Private Sub Observaciones_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Observaciones.KeyDown
        ' Observaciones is the last field and does not call Teclas; Enter sends focus straight to
        ' cmdUpdate.
        If e.KeyCode = Keys.Return Then
            cmdUpdate.Focus()
        End If
    End Sub

    Private Sub Observaciones_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Observaciones.TextChanged
    End Sub

    Private Sub ABMClientes_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
    End Sub

    ''' <summary>
    ''' Payment entry requires a client on screen. With TCodigo empty the click does nothing.
    ''' </summary>
    Private Sub cmdPago_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPago.Click
        If TCodigo.Text = "" Then
        Else
            ' This enters payment mode: ModoEdicion is set, ABMSel becomes 3, searching is locked,
            ' and only the buttons for confirming or refreshing stay visible, together with the
            ' payment box and its related controls.
            ModoEdicion = True
            Command2.Enabled = False
            Buscar.ReadOnly = True
            ABMSel = 3
            Pago.Text = ""
            Pago.Visible = True
            cmdPago.Visible = False
            cmdAdd.Visible = False
            cmdModif.Visible = False
            cmdDelete.Visible = False
            cmdClose.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True
            Nota.Visible = True
            Borrar.Visible = True
            GroupBox14.Visible = True
            Label5.Visible = True
            Command2.Enabled = False
            Buscar.ReadOnly = True
            ' Focus goes to the amount box, whose Enter key in turn moves to cmdUpdate.
            Pago.Focus()
        End If
    End Sub

    Private Sub Pago_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Pago.KeyDown
        If e.KeyCode = Keys.Return Then
            cmdUpdate.Focus()
        End If
    End Sub

    Private Sub Pago_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Pago.TextChanged
        ' The payment amount is validated with ValidaDb, a different routine from the
        ' ValidaDbPesos used for the credit limit and balance fields.
        Res = vali.ValidaDb(Pago)
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' The values are taken straight from today's date, so no text is parsed with the current
        ' culture. Hora1 is today at midnight and Hora2 is today at 23:59:59.
        My.Forms.VisorPagosClientes.Hora1.Value = Now.Date
        My.Forms.VisorPagosClientes.Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
        ' The date range runs from a fixed start date up to today, and the client filter is the
        ' code on screen, so the viewer lists all payments of this client up to now.
        My.Forms.VisorPagosClientes.Fecha1.Value = New Date(2014, 10, 1)
        My.Forms.VisorPagosClientes.Fecha2.Value = Now.Date
        My.Forms.VisorPagosClientes.Clientes.Text = TCodigo.Text
        ' The viewer's search handler runs before ShowDialog, so the list is filled when the modal
        ' window opens.
        My.Forms.VisorPagosClientes.Button1_Click(sender, e)
        My.Forms.VisorPagosClientes.ShowDialog()
    End Sub

#End Region

#Region " Reporte "

    Private Sub ImprimirFacturaA_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles ImprimirFacturaA.PrintPage
        ' Each page request is passed to ImprimeABCX together with the event arguments, which
        ' carry the Graphics to draw on and the HasMorePages flag.
        ImprimeABCX(e)
    End Sub

#End Region


#Region "Funciones"

    ''' <summary>
    ''' Lets the user pick a document type in ItemSel and records it for this register. The current
    ''' NroCaja row in ConfiguracionCaja is inserted when absent and updated when present. The
    ''' DataTable is then refilled, so later lookups see the saved values.
    ''' </summary>
    Public Sub Documento()
        Dim ConfiguracionCajadbCommand As OleDbCommand
        Dim ConfiguracionCajapk0(1) As DataColumn
        Try
            ConfiguracionCajadbCommand = New OleDbCommand
            ' Sel = 3 is set for ItemSel, and the item fields are reset, so that a cancelled
            ' dialog cannot leave values from an earlier selection.
            Sel = 3
            NroItem = 0
            CodImpresionItem = ""
            TipoFacturaImpresionItem = ""
            DescripcionItem = ""
            My.Forms.ItemSel.ShowDialog()
            My.Forms.ItemSel.Dispose()
            ' Only when Salida is set after the dialog are the selected values copied and saved;
            ' otherwise nothing changes.
            If Salida Then
                RegCodDocumento = NroItem
                RegCodImpresionFactura = CodImpresionItem
                RegTipoFactura = TipoFacturaImpresionItem
                TipoDocImpreso = NroItem
                ConfiguracionCajapk0(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = ConfiguracionCajapk0
                With ConfiguracionCajadbDataTable.Rows
                    ' Find searches the rows already loaded in ConfiguracionCajadbDataTable; the
                    ' table is not refilled before this lookup.
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With
                If IsNothing(ConfiguracionCajadbDataRow) Then
                    ConfiguracionCajadbDataset.Clear()
                    ConfiguracionCajadbCommand.CommandType = CommandType.Text
                    ConfiguracionCajadbCommand.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, TipoDocImpreso, NomDocImpreso) VALUES (?,?,?)"
                    ConfiguracionCajadbCommand.Parameters.Clear()
                    ' OleDb binds parameters by position and ignores their names, so they must be
                    ' added in the order of the ? marks: NroCaja, type, name.
                    ConfiguracionCajadbCommand.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                    ConfiguracionCajadbCommand.Parameters.Add("@TipoDocImpreso", OleDbType.TinyInt).Value = NroItem
                    ConfiguracionCajadbCommand.Parameters.Add("@NomDocImpreso", OleDbType.WChar, 50).Value = DescripcionItem
                    ConfiguracionCajadbCommand.Connection = dbConnection
                    dbConnection.Open()
                    ConfiguracionCajadbCommand.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                Else
                    ConfiguracionCajadbDataset.Clear()
                    ConfiguracionCajadbCommand.CommandType = CommandType.Text
                    ConfiguracionCajadbCommand.CommandText = "UPDATE ConfiguracionCaja SET TipoDocImpreso= ? , NomDocImpreso=? where NroCaja=?"
                    ConfiguracionCajadbCommand.Parameters.Clear()
                    ' In the UPDATE, NroCaja is the last ? mark, so its parameter is added last.
                    ' Reordering these lines would bind the values to the wrong columns.
                    ConfiguracionCajadbCommand.Parameters.Add("@TipoDocImpreso", OleDbType.TinyInt).Value = NroItem
                    ConfiguracionCajadbCommand.Parameters.Add("@NomDocImpreso", OleDbType.WChar, 50).Value = DescripcionItem
                    ConfiguracionCajadbCommand.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                    ConfiguracionCajadbCommand.Connection = dbConnection
                    dbConnection.Open()
                    ConfiguracionCajadbCommand.ExecuteNonQuery()
                    dbConnection.Close()
                    ' The table is refilled after the write, so the next Find on NroCaja sees the
                    ' row just inserted or changed.
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                End If
            End If
        Catch ex As Exception
            ' The connection is closed here as well, so a failed ExecuteNonQuery does not leave it
            ' open for the next Open call.
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Datos de Configuracion del Comercio
    ''' </summary>
    ''' <param name="Razonsocial">Razon Social del Minimarket</param>
    ''' <param name="Direccion">Direccion del Minimarket</param>
    ''' <param name="Localidad">Localidad del Minimarket</param>
    ''' <param name="provincia">Provincia del minimarket</param>
    ''' <param name="CodPostal">Codigo Postal del Minimarket</param>
    ''' <param name="Telefono">Telefono del Minimarket</param>
    ''' <param name="CondIVA">Condicion de IVA del minimarket</param>
    ''' <param name="NroDeCUIT">Numero de CUIT del Minimarket</param>
    ''' <param name="NroIngresosBrutos">Numero de Ingresos Brutos</param>
    ''' <param name="Email">Direccion de Email del Minimarket</param>
    ''' <param name="sucursal">Sucursal Activa del Minimarket</param>
    ''' <param name="DigitosInicioCodLocal">Digito de Inicio de codigo de barra del minimarket</param>
    Public Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, _
                                    ByRef Localidad As String, ByRef Provincia As String, _
                                    ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, _
                                    ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, _
                                    ByRef Email As String, ByRef Sucursal As String, _
                                    ByRef DigitosInicioCodLocal As String, _
                                    ByRef Descripcion As String, ByRef CodImp As String)
        ' Only the first row of ConfigComercio, in RazonSocial order, is read, so the table is
        ' expected to hold one store. With no row, indexing (0) throws and the handler shows the
        ' prompt to fill in the store data. A null column becomes empty text.
        Dim PVentasdbAdapter As OleDbDataAdapter = New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
        Dim PVentasdbRow() As DataRow
        Dim PVentasdbDatatable As DataTable = New DataTable
        Try
            'Localizar Codigo deseado, tablas 
            PVentasdbDatatable.Clear()
            PVentasdbAdapter.Fill(PVentasdbDatatable)
            PVentasdbRow = PVentasdbDatatable.Select
            ' DataTable.Select returns an array, empty when there are no rows, so this test does
            ' not stop the empty case; that case fails at index 0.
            If (Not PVentasdbRow Is Nothing) Then
                'Localizacion del Item para Modificar
                Razonsocial = PVentasdbRow(0).Item("RazonSocial").ToString
                Direccion = PVentasdbRow(0).Item("Direccion").ToString
                Localidad = PVentasdbRow(0).Item("Localidad").ToString
                Provincia = PVentasdbRow(0).Item("Provincia").ToString
                CodPostal = PVentasdbRow(0).Item("CodPostal").ToString
                Telefono = PVentasdbRow(0).Item("Telefono").ToString
                CondIVA = PVentasdbRow(0).Item("CondIVA").ToString
                NroDeCUIT = PVentasdbRow(0).Item("NroDeCUIT").ToString
                NroIngresosBrutos = PVentasdbRow(0).Item("NroIngresosBrutos").ToString
                Email = PVentasdbRow(0).Item("Email").ToString
                Sucursal = PVentasdbRow(0).Item("Sucursal").ToString
                DigitosInicioCodLocal = PVentasdbRow(0).Item("DigitosInicioCodLocal").ToString
                'Localizar Codigo deseado, tablas IVAVendedor
                Dim IVAVendedordbAdapter As OleDbDataAdapter = New OleDbDataAdapter("Select * from IVAVendedor order by Codigo", dbConnection)
                Dim IVAVendedordbDatatable As DataTable = New DataTable
                IVAVendedordbDatatable.Clear()
                IVAVendedordbAdapter.Fill(IVAVendedordbDatatable)
                Dim IVAVendedorpk0(1) As DataColumn
                IVAVendedorpk0(0) = IVAVendedordbDatatable.Columns("Codigo")
                IVAVendedordbDatatable.PrimaryKey = IVAVendedorpk0
                Dim IVAVendedordbDataRow As DataRow
                With IVAVendedordbDatatable.Rows
                    ' The store's CondIVA text is the key into IVAVendedor. When no row matches,
                    ' Descripcion and CodImp keep the values the caller passed in.
                    IVAVendedordbDataRow = .Find(CondIVA)
                End With
                If Not IsNothing(IVAVendedordbDataRow) Then
                    'Localizacion del Item para Modificar
                    With IVAVendedordbDataRow
                        Descripcion = .Item("Descripcion").ToString
                        ' CodImp is assigned without ToString, so a null CodImp throws into the
                        ' handler.
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception
            ' A failure shows two boxes: first the exception text, then a prompt to complete the
            ' store data.
            MsgBox(ex.Message)
            MsgBox("Error en datos del Comercio , Completelos")
        End Try
    End Sub

    ''' <summary>
    ''' Datos del Cliente segun su Codigo
    ''' </summary>
    ''' <param name="Codigo">Codigo del Cliente a Buscar</param>
    ''' <param name="Nombre">Devuelve Nombre del Cliente</param>
    ''' <param name="Domicilio">Devuelve Domicilio del cliente</param>
    ''' <param name="Localidad">Devuelve Localidad del cliente</param>
    ''' <param name="Provincia">Devuelve Provincia del Cliente</param>
    ''' <param name="CodPostal">Devuelve codigo postal del cliente</param>
    ''' <param name="Telefono">Devuelve telefono del cliente</param>
    ''' <param name="CondicionIVA">Devuelve condicion de IVA del cliente</param>
    ''' <param name="NroCUIT">Devuelve Nro. de CUIT del cliente</param>
    ''' <param name="NroIngBrutos">Devuelve Nro. de Inresos Brutos del cliente</param>
    ''' <param name="Email">Devuelve Direccion de Mail del cliente</param>
    ''' <param name="LimiteDeCredito">Devuelve Limite de Credito del cliente</param>
    ''' <param name="Saldo">Devuelve el Saldo de Cuenta Corriente del cliente</param>
    Public Sub BuscarCliente _
            (ByVal Codigo As Integer, _
            ByRef Nombre As String, ByRef Domicilio As String, _
            ByRef Localidad As String, ByRef Provincia As String, _
            ByRef CodPostal As String, ByRef Telefono As String, _
            ByRef CondicionIVA As String, ByRef NroCUIT As String, _
            ByRef NroIngBrutos As String, ByRef Email As String, _
            ByRef LimiteDeCredito As String, ByRef Saldo As String, ByRef FechaSaldo As String, _
            ByRef DatosDelTitular As String, ByRef TipoDocumento As String, _
            ByRef NroDocumento As String, ByRef CuentaCorriente As Boolean, _
            ByRef Mayorista As Boolean, ByRef Observaciones As String, _
            ByRef Descripcion As String, ByRef ListaPrecios As Integer, ByRef CodImp As String)

        ' Reads every client so that Rows.Find can locate the row by Codigo. Values are returned
        ' through the ByRef parameters. When no row matches, every parameter keeps the value the
        ' caller passed in. CodPostal is never assigned here.
        Dim PVentasdbAdapter As OleDbDataAdapter = New OleDbDataAdapter("Select * from Clientes order by codigo", dbConnection)
        Dim PVentasdbRow As DataRow
        Dim PVentasdbDatatable As DataTable = New DataTable


        Try

            'Localizar Codigo deseado, tablas 
            PVentasdbDatatable.Clear()
            PVentasdbAdapter.Fill(PVentasdbDatatable)
            Dim clientepk0(1) As DataColumn
            clientepk0(0) = PVentasdbDatatable.Columns("Codigo")
            PVentasdbDatatable.PrimaryKey = clientepk0
            With PVentasdbDatatable.Rows
                ' The Codigo argument is matched against the Codigo primary key that was set on
                ' the line above.
                PVentasdbRow = .Find(Codigo)
            End With
            If (Not PVentasdbRow Is Nothing) Then
                'Localizacion del Item para Modificar
                With PVentasdbRow
                    Nombre = .Item("Nombre").ToString
                    Domicilio = .Item("Domicilio").ToString
                    Localidad = .Item("Localidad").ToString
                    Provincia = .Item("Provincia").ToString
                    Telefono = .Item("Telefono").ToString
                    CondicionIVA = .Item("CondicionIVA").ToString
                    NroIngBrutos = .Item("NroIngBrutos").ToString
                    NroCUIT = .Item("NroCUIT").ToString
                    ' The amounts are returned as plain ToString text, without the currency format
                    ' that CargarCliente applies.
                    LimiteDeCredito = .Item("LimiteDeCredito").ToString
                    Saldo = .Item("Saldo").ToString
                    ' The text columns go through ToString, so a null becomes empty text.
                    FechaSaldo = .Item("FechaSaldo").ToString
                    DatosDelTitular = .Item("DatosDelTitular").ToString
                    TipoDocumento = .Item("TipoDocumento").ToString
                    NroDocumento = .Item("NroDocumento").ToString
                    ' These three columns are converted without a null check, so a DBNull throws
                    ' and ends in the handler after the earlier parameters have already been set.
                    CuentaCorriente = .Item("CuentaCorriente")
                    Mayorista = .Item("Mayorista")
                    ListaPrecios = .Item("ListaPrecios")
                    Email = .Item("Email").ToString
                    Observaciones = .Item("Observaciones").ToString

                    'Localizar Codigo deseado, tablas IVAComprador
                    Dim IVACompradordbAdapter As OleDbDataAdapter = New OleDbDataAdapter("Select * from IVAComprador order by codigo", dbConnection)
                    Dim IVACompradordbDatatable As DataTable = New DataTable
                    IVACompradordbDatatable.Clear()
                    IVACompradordbAdapter.Fill(IVACompradordbDatatable)
                    Dim IVAcompradorpk0(1) As DataColumn
                    IVAcompradorpk0(0) = IVACompradordbDatatable.Columns("Codigo")
                    IVACompradordbDatatable.PrimaryKey = IVAcompradorpk0
                    Dim IVACompradordbDataRow As DataRow
                    With IVACompradordbDatatable.Rows
                        ' The client's CondicionIVA text is the key into IVAComprador, and its
                        ' description and print code are copied when a row matches.
                        IVACompradordbDataRow = .Find(CondicionIVA)
                    End With
                    If (Not IVACompradordbDataRow Is Nothing) Then
                        'Localizacion del Item para Modificar
                        With IVACompradordbDataRow
                            Descripcion = .Item("Descripcion").ToString
                            CodImp = .Item("CodImp")
                        End With
                    End If
                End With
            End If
        Catch ex As Exception
            ' Both boxes are shown on any failure, whether it comes from the Clientes read or from
            ' the IVA lookup.
            MsgBox(ex.Message)
            MsgBox("Error en datos Clientes")
        End Try

    End Sub

#End Region

End Class
