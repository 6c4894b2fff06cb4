' Partial code for the client maintenance form: key handlers for its command buttons, the switch
' into edit mode, lookup pickers and the startup load. The picker buttons share a round trip
' through the module InicioCarga: each sets InicioCarga.Sel, shows the ItemSel dialog, then reads
' InicioCarga.Salida, NroItem or DescripcionItem back into a field. On load, the form fills its
' tables, reads this register's print settings into InicioCarga, and prepares the document combo
' for the configured printer. It then tries to open the cash drawer and stores the chosen document
' type and the payment types list.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices ' DllImportAttribute - CharSet - UnmanagedType
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SqlClient
Partial Friend Class ABMClientes
    Inherits System.Windows.Forms.Form

    Public WithEvents Email As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents cmdPago As System.Windows.Forms.Button
    Public WithEvents Pago As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents FechaSaldo As System.Windows.Forms.TextBox
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Borrar As System.Windows.Forms.Button
    Public WithEvents Label5 As Label
    Public WithEvents ListaPrecios As ComboBox
    Public WithEvents Label3 As Label
    Public WithEvents Button2 As Button

    ''' <summary>
    ''' Each of the six command-button KeyDown handlers passes the same first argument, 17, and the
    ''' pressed key to Teclas. A keystroke gets the same handling whichever of these buttons has
    ''' focus.
    ''' </summary>
    Private Sub CmdAddKeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdAdd.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Teclas((17), KeyCode)
    End Sub
    Private Sub CmdCloseKeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdClose.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Teclas((17), KeyCode)
    End Sub
    Private Sub CmdDeleteKeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdDelete.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Teclas((17), KeyCode)
    End Sub
    ''' <summary>
    ''' With no client code loaded there is no record to edit, so the click does nothing.
    ''' </summary>
    Private Sub CmdModifClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModif.Click
        If TCodigo.Text = "" Then
            Exit Sub
        End If
        ModoEdicion = True

        ' ABMSel = 2 is stored for the shared save and refresh code to read, since cmdUpdate and
        ' cmdRefresh are the only actions left visible.
        ABMSel = 2

        cmdAdd.Visible = False
        cmdModif.Visible = False
        cmdDelete.Visible = False
        cmdClose.Visible = False
        cmdUpdate.Visible = True
        cmdRefresh.Visible = True
        ' The code field stays read-only so the key of the record being edited cannot change.
        ' Every other data field becomes editable.
        TCodigo.ReadOnly = True
        Nombre.ReadOnly = False
        Domicilio.ReadOnly = False
        Localidad.ReadOnly = False
        Provincia.ReadOnly = False
        Telefono.ReadOnly = False
        CondIVA.ReadOnly = False
        NroIngBrutos.ReadOnly = False
        NroCuit.ReadOnly = False
        LimiteCredito.ReadOnly = False
        Saldo.ReadOnly = False
        DatosTitular.ReadOnly = False
        TipoDocumento.ReadOnly = False
        NroDocumento.ReadOnly = False
        Email.ReadOnly = False
        ListaPrecios.Enabled = True
        Observaciones.ReadOnly = False
        ' The client search picker (Command2) and the Buscar box are locked during editing, so
        ' another client cannot be loaded over unsaved changes. The CondIVA, Localidad and
        ' Provincia pickers are enabled.
        Command2.Enabled = False
        Command1.Enabled = True
        Command3.Enabled = True
        Command4.Enabled = True
        CuentaCorriente.Enabled = True
        Mayorista.Enabled = True
        Buscar.ReadOnly = True
        Buscar.Focus()
    End Sub
    Private Sub CmdModif_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdModif.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Teclas((17), KeyCode)
    End Sub
    Private Sub CmdRefresh_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdRefresh.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Teclas((17), KeyCode)
    End Sub
    Private Sub CmdUpdate_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdUpdate.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Teclas((17), KeyCode)
    End Sub
    ''' <summary>
    ''' The Enabled check makes the handler return at once when the button is disabled, even if the
    ''' click is raised from code.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        If Command1.Enabled = False Then Exit Sub
        InicioCarga.Sel = 10
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        ' Salida is True only when the user confirmed a choice. On cancel the field is left as it
        ' was, but focus still moves to it.
        If InicioCarga.Salida = True Then
            ' CondIVA receives the numeric item id from the dialog. Command3 and Command4 copy
            ' DescripcionItem, the text of the choice, instead.
            CondIVA.Text = CStr(InicioCarga.NroItem)
        End If
        CondIVA.Focus()
    End Sub
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        If Command2.Enabled = False Then Exit Sub
        InicioCarga.Sel = 4
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If InicioCarga.Salida = True Then
            ' The chosen client number goes into Buscar first because CargarCliente is called
            ' right after to load that client into the form.
            Buscar.Text = CStr(InicioCarga.NroItem)
            CargarCliente()
        End If
        Buscar.Focus()
    End Sub
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        If Command3.Enabled = False Then Exit Sub
        InicioCarga.Sel = 11
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If InicioCarga.Salida = True Then
            Localidad.Text = InicioCarga.DescripcionItem
        End If
        Localidad.Focus()
    End Sub
    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        If Command4.Enabled = False Then Exit Sub
        InicioCarga.Sel = 12
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If InicioCarga.Salida = True Then
            Provincia.Text = InicioCarga.DescripcionItem
        End If
        Provincia.Focus()
    End Sub
    Private Sub ABMClientes_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        Buscar.Focus()
    End Sub
    Private Sub ABMClientes_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Deactivate
    End Sub
    Private Sub ABMClientes_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' FillSchema is called before Fill so the table's key and column definitions come from the
        ' source. The same order is used for IVAComprador, ConfiguracionCaja and TiposDePagos.
        ClientesdbAdapter.FillSchema(ClientesdbDataset, SchemaType.Source, "Clientes")
        ClientesdbAdapter.Fill(ClientesdbDatatable)
        IVACompradordbAdapter.FillSchema(IVACompradordbDataset, SchemaType.Source, "IVAComprador")
        IVACompradordbAdapter.Fill(IVACompradordbDatatable)
        Try
            ConfiguracionCajadbDataTable.Clear()
            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

            ' An empty configuration table skips the lookup, so every InicioCarga print setting
            ' keeps the value it had before the form opened.
            If Not ConfiguracionCajadbDataTable.Rows.Count = 0 Then
                Dim cols(1) As DataColumn
                cols(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ' Find needs a primary key, so NroCaja is set as the key before looking up this
                ' register's row by InicioCarga.NroCaja. If no row matches, Find returns Nothing
                ' and the settings are left unchanged.
                ConfiguracionCajadbDataTable.PrimaryKey = cols
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(InicioCarga.NroCaja)
                End With
                If Not IsNothing(ConfiguracionCajadbDataRow) Then
                    ' A null column falls back to 0, or to "Ticket" for NomDocImpreso. For
                    ' example, a null Velocidad makes Velocidad 0, which later picks
                    ' Velocidades(0) as the baud rate.
                    InicioCarga.Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Impresora")), 0, ConfiguracionCajadbDataRow.Item("Impresora"))
                    InicioCarga.Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Modelo")), 0, ConfiguracionCajadbDataRow.Item("Modelo"))
                    InicioCarga.Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Puerto")), 0, ConfiguracionCajadbDataRow.Item("Puerto"))
                    InicioCarga.Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Velocidad")), 0, ConfiguracionCajadbDataRow.Item("Velocidad"))
                    InicioCarga.ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ImprimeTicket")), 0, ConfiguracionCajadbDataRow.Item("ImprimeTicket"))
                    InicioCarga.ImprimeListado = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ImprimeListado")), 0, ConfiguracionCajadbDataRow.Item("ImprimeListado"))
                    InicioCarga.TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("TipoDocImpreso")), 0, ConfiguracionCajadbDataRow.Item("TipoDocImpreso"))
                    InicioCarga.NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("NomDocImpreso")), "Ticket", ConfiguracionCajadbDataRow.Item("NomDocImpreso"))
                End If
            End If
        Catch exc As Exception
            MsgBox(exc.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
        End Try
        Try
            ' InicioCarga.Impresora chooses how ComboDoc is filled. 1 and 3–6 load document names
            ' from the DocumentosCaja query, and 2 lists the FiscalPrinterLib.DocumentosFiscales
            ' enum values. Any other value leaves the combo as designed.
            Select Case InicioCarga.Impresora
                Case 1 'Epson TM200
                    Try
                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        ComboDoc.DataSource = DocumentosCajadbDataSet2.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                        ComboDoc.Text = "Ticket"
                        ' This value is replaced a little further down, where TipoDocImpreso is
                        ' set again for every printer type.
                        InicioCarga.TipoDocImpreso = CInt(ComboDoc.SelectedValue)
                    Catch exc As Exception
                    Finally
                    End Try
                    'Prueba Cajon de Dinero
                    Try
                        InicioCarga.CambiarCursor()
                        AxPrinterFiscal1.PortNumber = CShort(InicioCarga.Puerto)
                        ' Velocidad is an index into the Velocidades table, not a baud rate. It is
                        ' converted with CInt before the lookup.
                        AxPrinterFiscal1.BaudRate = Velocidades(CInt(InicioCarga.Velocidad))
                        AxPrinterFiscal1.MessagesOn = True
                        InicioCarga.Respuesta = AxPrinterFiscal1.OpenCashDrawer("1")
                        ' The second drawer is tried only when opening drawer "1" succeeded.
                        ' Respuesta holds the result of the last attempt.
                        If InicioCarga.Respuesta Then InicioCarga.Respuesta = AxPrinterFiscal1.OpenCashDrawer("2")
                        ' MOk is called on both the success and the error path, so the work
                        ' started by CambiarCursor is always closed before any message is shown.
                        InicioCarga.MOk()
                    Catch exc As Exception
                        InicioCarga.MOk()
                        MsgBox(exc.Message)
                    Finally
                    End Try
                Case 2 '"Hasar 320 (Fiscal)"
                    ComboDoc.DataSource = [Enum].GetValues(GetType(FiscalPrinterLib.DocumentosFiscales))
                    ComboDoc.Text = "TICKET_C"

                    Try
                        Dim tp As Type
                        tp = GetType(FiscalPrinterLib.HASAR)
                        Dim hasar320 As FiscalPrinterLib.HASAR
                        ' The HASAR object is created through its Type with
                        ' Activator.CreateInstance and then given model, port and baud rate before
                        ' the autodetect runs.
                        hasar320 = Activator.CreateInstance(tp)
                        hasar320.Modelo = CInt(InicioCarga.Modelo)
                        hasar320.Puerto = InicioCarga.Puerto
                        hasar320.Baudios = Velocidades(CInt(InicioCarga.Velocidad))

                        With hasar320

                            .AutodetectarModelo() 'Busca todos los parámetros disponibles por el usuario
                            .Comenzar()
                            ' Finalizar sits in a Finally block, so the session opened by Comenzar
                            ' is closed even when opening the drawer throws.
                            Try
                                .AbrirCajonDeDinero()
                            Finally
                                .Finalizar()
                            End Try

                        End With
                    Catch exc As Exception
                    Finally
                    End Try

                Case 3, 4, 5, 6 'Epson FP 81 RF, Cordoba, Premium, Fiscal
                    Try
                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        ComboDoc.DataSource = DocumentosCajadbDataSet2.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                    Catch exc As Exception
                    Finally
                    End Try
            End Select


            Try
                ' TipoDocImpreso is reset to 0 first. Printer types 5 and 6, and any type not
                ' listed, therefore end with 0 even though their combo was filled. Type 2 stores
                ' the selected enum value, while types 1, 3 and 4 store the combo position. For
                ' example, the third listed document gives 2.
                InicioCarga.TipoDocImpreso = 0
                Select Case InicioCarga.Impresora
                    Case 0
                        InicioCarga.TipoDocImpreso = 0
                    Case 2
                        InicioCarga.TipoDocImpreso = CInt(ComboDoc.SelectedValue)
                    Case 1, 3, 4
                        InicioCarga.TipoDocImpreso = ComboDoc.SelectedIndex
                End Select
            Catch exc As Exception
                MsgBox(exc.Message)
            End Try
            ' The payment types load runs even if the printer setup above failed, because those
            ' errors are caught inside their own Try blocks. The default choice is "Efectivo".
            TPagosdbAdapter.FillSchema(TPagosdbDataset, SchemaType.Source, "TiposDePagos")
            TPagosdbAdapter.Fill(TPagosdbDatatable)
            TipoPago.DataSource = TPagosdbDatatable
            TipoPago.DisplayMember = "TiposDePago"
            TipoPago.Text = "Efectivo"
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub
    ''' <summary>
    ''' MOk is called again on close, the same call that ends the cash drawer test during load.
    ''' </summary>
    Private Sub ABMClientes_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        InicioCarga.MOk()
    End Sub
End Class
