' Prints a sale on a fiscal printer and lets the user choose the document type that a cash
' register prints. EpsonFactura sets up the printer control, loads shop data through
' BuscarConfiguracionComercio and customer data through BuscarCliente, and opens the invoice. It
' then sends one item per row of the CajaVentas grid, up to three payments, and the close command.
' Documento shows the ItemSel dialog and saves the chosen type into ConfiguracionCaja for NroCaja.
' TipoDocImpreso is shared state: Documento sets it and EpsonFactura reads it to pick the letter
' sent at open and close.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class DeudasClientes
    Inherits System.Windows.Forms.Form


    Public Sub EpsonFactura()
        Dim Z As String
        Dim w As Char
        Dim Tasa As Double
        Dim precio As String
        Dim BD, CondIVA, NroDoc, NroIngBrutos, Nom, Dom, Loc, Prov As String
        Dim Email, DescCondIVA, CodImp, SaldoC, FechaC As String
        Dim CodPostal, CuentCte, Telf, NroCuit, Limite, DatosT, NroInterno As String
        Dim TipodeDocumento, Membrete, TextoDelPie As String
        Dim Ccorriente, Mayorista As Boolean

        ' A default only; each item overwrites it with that row's IVA value before it is sent.
        Tasa = 21.0

        Dim i As Long
        Dim E As Byte

        ' The starting item mode. A price code whose first character is not one of the four
        ' handled below keeps the previous item's mode, or M for the first item.
        w = "M"

        i = 0
        With AxPrinterFiscal1
            .PortNumber = Puerto
            .BaudRate = Velocidades(Velocidad)
            .MessagesOn = True

            ' Maps the stored document type to the one-letter code passed to both OpenInvoice and
            ' CloseInvoice. Types 3 and 5 both give C.
            Select Case TipoDocImpreso
                Case 1
                    Z = "A"
                Case 2
                    Z = "B"
                Case 3
                    Z = "C"
                Case 4
                    Z = "X"
                Case 5
                    Z = "C"
                Case 6
                    Z = "D"
                Case 7
                    Z = "E"
                Case 8
                    Z = "L"
                Case 9
                    Z = "N"
                Case 10
                    Z = "R"
            End Select


            'datos del vendedor
            Dim Razonsocial, Direccion, Loca, Provi, CodPos, Teleph, CondIVAVend, NroCuitVend As String
            Dim NroIngBrutosVend, EmailVend, Suc, digitosCodLocal As String


            Razonsocial = ""
            Direccion = ""
            Loca = ""
            Provi = ""
            CodPos = ""
            Teleph = ""
            CondIVAVend = ""
            NroCuitVend = ""
            NroIngBrutosVend = ""
            EmailVend = ""
            Suc = ""
            digitosCodLocal = ""
            ' Called for its ByRef outputs. It also writes the shop's IVA description and CodImp
            ' into DescCondIVA and CodImp, which are then reset below.
            Call BuscarConfiguracionComercio(Razonsocial, Direccion, Loca, Provi, CodPos, Teleph, CondIVAVend, NroCuitVend, NroIngBrutosVend, EmailVend, Suc, digitosCodLocal, DescCondIVA, CodImp)


            Nom = ""
            Dom = ""
            CodPostal = ""
            CuentCte = ""
            Telf = ""
            Limite = ""
            Loc = ""
            Prov = ""
            Email = ""
            SaldoC = ""
            FechaC = ""
            NroCuit = ""
            DatosT = ""
            BD = ""
            NroInterno = ""

            CondIVA = ""
            ' CodImp is reset here with the description. If the customer's condition is not found
            ' in IVAComprador, both go into the header empty.
            CodImp = ""
            DescCondIVA = ""
            TipodeDocumento = ""
            NroDoc = ""
            NroIngBrutos = ""
            Membrete = ""
            TextoDelPie = ""
            Ccorriente = False
            Mayorista = False
            ' Integer.Parse throws on a non-numeric code. Nothing in this method catches it, so
            ' the error reaches the caller before any command goes to the printer.
            Call BuscarCliente(Integer.Parse(TCodigo.Text), Nom, Dom, Loc, Prov, CodPostal, Telf, CondIVA, NroCuit, NroIngBrutos, Email, Limite, SaldoC, FechaC, DatosT, TipodeDocumento, NroDoc, Ccorriente, Mayorista, TextoDelPie, DescCondIVA, CodImp)

            'cabeza de factura
            .OpenInvoice("T", "C", Z, NroCopias.Value.ToString, "P", "10", NroInterno, BD, Nom, DescCondIVA, CodImp, Dom, "N", NroDoc, ComboDoc.Text & " Venta Nro:" & My.Settings.NCF & "-" & InicioCarga.NroVenta.ToString, "0", "0", "0", "G")
            'cuerpo de la factura
            CajadbAdapter.Fill(CajadbDatatable)

            ' Sorting by the first column fixes the order in which items go to the printer. The
            ' IVA and price for grid row i are still read from table row i.
            CajaVentas.DataGrid1.Sort(CajaVentas.DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

            For i = 0 To CajaVentas.DataGrid1.RowCount - 1
                ' Mid cuts the description to 20 characters and the quantity text to 10. Mid does
                ' not fail on shorter text.
                Dim Deta As String = Mid(CajaVentas.DataGrid1.Rows(i).Cells("Descripcion").Value.ToString, 1, 20)
                Dim CantidadTXT As String = Mid(CajaVentas.DataGrid1.Rows(i).Cells("Cantidad").Value.ToString, 1, 10)

                ' Skips the one-character sign code and the currency text to leave the numeric
                ' price. For example, with codprecio "+$12.50" and Divisa "$", Mid starts at
                ' position 3 and gives "12.50".
                Dim Condpre As String = Mid(CajaVentas.DataGrid1.Rows(i).Cells("codprecio").Value.ToString, 2 + Trim(Divisa).Length, 20)
                ' The first character of codprecio selects the item mode in the Select Case below.
                Dim BI As String = Mid(CajaVentas.DataGrid1.Rows(i).Cells("codprecio").Value.ToString, 1, 1)

                Tasa = CajadbDatatable.Rows(i).Item("IVA")


                Select Case BI
                    Case "+"
                        w = "M" 'mas del signo positivo 
                    Case "-"
                        w = "m" 'menos del signo negativo
                    Case "B"
                        w = "R" 'reducido del signo negativo
                    Case "C"
                        w = "r" 'reducido del signo positivo
                End Select

                ' Only type 1 sends a net price, made by dividing the gross price by 1 plus the
                ' rate. For example, 121 at 21 % gives 121 / 1.21 = 100. Every other type sends
                ' the price text taken from codprecio.
                If TipoDocImpreso = 1 Then
                    'quito el iva al precio con IVA para mandar el campo NetoItem
                    precio = CajadbDatatable.Rows(i).Item("PrecioUnitario") / (1 + CajadbDatatable.Rows(i).Item("IVA") / 100)
                Else
                    precio = Condpre
                End If


                ' Numbers are sent as digit strings with commas removed. A quantity of 1.5 becomes
                ' 1500, and a rate of 21 becomes 2100. The price is formatted with two decimals
                ' first, so "100,00" becomes "10000".
                Respuesta = .SendInvoiceItem(Deta, (CDbl(CantidadTXT) * 1000).ToString.Replace(",", ""), Format(precio, "#.00").Replace(",", ""), (Tasa * 100).ToString.Replace(",", ""), w, "1", "0", "", "10", "", "0", "0")
            Next
            'pagos
            For E = 0 To 2
                ' Only the three payment slots 0 to 2 are checked, and a slot is sent only when
                ' its Tpago value is positive.
                If Tpago(E) > 0 Then
                    Respuesta = .SendInvoicePayment(TpagoCadena(E), Pagos(E).ToString.Replace(",", ""), "T")
                End If
            Next

            'cierre de la f.t.
            Respuesta = .CloseInvoice("T", Z, "FINAL")
            ' Keeps the third answer field of the close reply in the shared NumTicket.
            NumTicket = .AnswerField_3
        End With
    End Sub


    ''' <summary>
    ''' Lets the user pick a document type and stores it for this register. The choice is copied
    ''' into the shared Reg* fields and TipoDocImpreso, and written to ConfiguracionCaja. Errors are
    ''' shown in a message box instead of being thrown.
    ''' </summary>
    Public Sub Documento()

        Dim cmd = New OleDbCommand

        Try
            'Documento elegido
            Sel = 3
            ' These shared fields are cleared before the modal dialog, so after it closes they
            ' hold only what was set while it was open.
            NroItem = 0
            CodImpresionItem = ""
            TipoFacturaImpresionItem = ""
            DescripcionItem = ""


            ItemSel.ShowDialog()
            ItemSel.Dispose()

            ' Nothing changes unless Salida is true when the dialog closes.
            If Salida Then
                RegCodDocumento = NroItem
                RegCodImpresionFactura = CodImpresionItem
                RegTipoFactura = TipoFacturaImpresionItem
                TipoDocImpreso = NroItem

                Dim LlavePrimaria(1) As DataColumn
                LlavePrimaria(0) = Me.ConfiguracionCajadbDataTable.Columns("NroCaja")

                ' NroCaja is made the key so that Rows.Find can look up this register. Find
                ' returns Nothing when no row exists, which selects the INSERT branch.
                Me.ConfiguracionCajadbDataTable.PrimaryKey = LlavePrimaria
                With Me.ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With

                ' Si el numero de caja no esta inserto el tipo doc en la conf de caja que tiene asignado la caja
                If IsNothing(ConfiguracionCajadbDataRow) Then
                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, TipoDocImpreso, NomDocImpreso) VALUES (?,?,?)"
                    cmd.Parameters.Clear()
                    ' OleDb parameters bind by position to the ? marks, so they are added in the
                    ' column order of the INSERT.
                    cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                    cmd.Parameters.Add("@TipoDocImpreso", OleDbType.TinyInt).Value = NroItem
                    cmd.Parameters.Add("@NomDocImpreso", OleDbType.WChar, 50).Value = DescripcionItem
                    cmd.Connection = dbConnection
                    ' The connection is opened only for this one command, and the Finally closes
                    ' it even if the insert fails.
                    dbConnection.Open()
                    Try
                        cmd.ExecuteNonQuery()
                    Finally
                        dbConnection.Close()
                    End Try
                    ConfiguracionCajadbDataTable.Clear()
                    ' Reloads the cached table so that the next Find sees the row just inserted.
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

                Else
                    ' Si el numero de caja esta inserto en la conf de caja que tiene asignado la caja se actualiza el tipo doc factura
                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "UPDATE ConfiguracionCaja SET TipoDocImpreso= ? , NomDocImpreso=? where NroCaja=?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@TipoDocImpreso", OleDbType.TinyInt).Value = NroItem
                    cmd.Parameters.Add("@NomDocImpreso", OleDbType.WChar, 50).Value = DescripcionItem
                    ' NroCaja is added last because its ? is the last one in the UPDATE text.
                    ' Putting it first would shift every value into the wrong column.
                    cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja

                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    Try
                        cmd.ExecuteNonQuery()
                    Finally
                        dbConnection.Close()
                    End Try
                    ConfiguracionCajadbDataTable.Clear()
                    ' Refreshes the cache so it matches the updated row.
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try




    End Sub

    ''' <summary>
    ''' Returns the shop's data through ByRef arguments. It reads the first ConfigComercio row in
    ''' RazonSocial order, then looks up its IVA condition in IVAVendedor. Outputs assigned before
    ''' an error keep their new values. The error itself is only shown in message boxes.
    ''' </summary>
    Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, _
                                   ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, _
                                   ByRef NroDeCUIT As String,
                                   ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, _
                                   ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)

        Dim DaConfigCliente As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
        Dim DsConfigCliente As New DataSet
        Dim DtConfigCliente As New DataTable

        Dim DaIvaVendedor As OleDbDataAdapter
        Dim DrIvaVendedor As DataRow
        Dim DsIvaVendedor As DataSet
        Dim DtIvaVendedor As DataTable

        Dim LlavePrimaria(1) As DataColumn
        Dim ArrDr As DataRow()

        Try
            DtConfigCliente.Clear()
            DaConfigCliente.Fill(DtConfigCliente)
            ' If the table is empty, ArrDr(0) below throws, and the Catch shows both messages.
            ArrDr = DtConfigCliente.Select()
            If Not ArrDr Is Nothing Then

                With ArrDr(0)
                    ' CType to String throws on a null column, which ends the method in the Catch.
                    ' DigitosInicioCodLocal uses ToString instead, so a null there gives an empty
                    ' string.
                    Razonsocial = CType(.Item("RazonSocial"), String)
                    Direccion = CType(.Item("Direccion"), String)
                    Localidad = CType(.Item("Localidad"), String)
                    Provincia = CType(.Item("Provincia"), String)
                    CodPostal = CType(.Item("CodPostal"), String)
                    Telefono = CType(.Item("Telefono"), String)
                    CondIVA = CType(.Item("CondIVA"), String)
                    NroDeCUIT = CType(.Item("NroDeCUIT"), String)
                    NroIngresosBrutos = CType(.Item("NroIngresosBrutos"), String)
                    Email = CType(.Item("Email"), String)
                    Sucursal = CType(.Item("Sucursal"), String)
                    DigitosInicioCodLocal = .Item("DigitosInicioCodLocal").ToString

                End With

                ' leo la tabla de IVA para traer el tipo de impresion

                ' buscando el codigo de impresión para la descripcion la condicion de iva del comercio.

                DaIvaVendedor = New OleDbDataAdapter("Select * from IVAVendedor order by Codigo", dbConnection)
                DsIvaVendedor = New DataSet
                DtIvaVendedor = New DataTable
                DtIvaVendedor.Clear()
                DaIvaVendedor.Fill(DtIvaVendedor)

                ' The shop's CondIVA text is the lookup key into IVAVendedor.Codigo.
                LlavePrimaria(0) = DtIvaVendedor.Columns("Codigo")

                DtIvaVendedor.PrimaryKey = LlavePrimaria

                With DtIvaVendedor.Rows
                    DrIvaVendedor = .Find(CondIVA)
                End With

                ' If no IVA row matches, Descripcion and CodImp keep whatever values the caller
                ' passed in.
                If Not IsNothing(DrIvaVendedor) Then
                    With DrIvaVendedor
                        Descripcion = CStr(.Item("Descripcion").ToString)
                        CodImp = CType(.Item("CodImp"), String)
                    End With
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos del Comercio , Completelos")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the ByRef arguments from the Clients row whose Codigo matches. If no row matches,
    ''' every output keeps the caller's value. CodPostal is never assigned here, so it always comes
    ''' back as passed in. Descripcion and CodImp come from IVAComprador, keyed by the customer's
    ''' CondicionIVA.
    ''' </summary>
    Sub BuscarCliente(ByVal Codigo As Integer, ByRef Nombre As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, _
                                  ByRef CodPostal As String, ByRef Telefono As String, ByRef CondicionIVA As String, _
                                  ByRef NroCUIT As String, _
                                  ByRef NroIngBrutos As String, ByRef Email As String, ByRef LimiteDeCredito As String, ByRef Saldo As String, _
                                  ByRef FechaSaldo As String, ByRef DatosDelTitular As String, ByRef TipoDocumento As String, ByRef NroDocumento As String, ByRef CuentaCorriente As Boolean, ByRef Mayorista As Boolean, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)

        Dim DaCliente As New OleDbDataAdapter("Select * from Clientes order by codigo", dbConnection)
        Dim DrCliente As DataRow
        Dim DsCliente As New DataSet
        Dim DtCliente As New DataTable
        Dim LlavePrimaria(1) As DataColumn

        ' para imp fiscal 
        Dim DaIvaVendedor As OleDbDataAdapter
        Dim DrIvaVendedor As DataRow
        Dim DsIvaVendedor As DataSet
        Dim DtIvaVendedor As DataTable

        Try
            DtCliente.Clear()
            ' The whole Clientes table is loaded, and then a primary key is set on Codigo so that
            ' Find can look up the row.
            DaCliente.Fill(DtCliente)

            LlavePrimaria(0) = DtCliente.Columns("Codigo")
            DtCliente.PrimaryKey = LlavePrimaria
            With DtCliente.Rows
                DrCliente = .Find(Codigo)
            End With

            If Not DrCliente Is Nothing Then
                With DrCliente
                    Nombre = .Item("Nombre").ToString
                    Domicilio = .Item("Domicilio").ToString
                    Localidad = .Item("Localidad").ToString
                    Provincia = .Item("Provincia").ToString
                    Telefono = .Item("Telefono").ToString
                    CondicionIVA = .Item("CondicionIVA").ToString
                    NroIngBrutos = .Item("NroIngBrutos").ToString
                    NroCUIT = .Item("NroCUIT").ToString
                    LimiteDeCredito = .Item("LimiteDeCredito").ToString
                    Saldo = .Item("Saldo").ToString
                    ' ToString turns a null column into an empty string. The two flags are never
                    ' null.
                    FechaSaldo = .Item("FechaSaldo").ToString
                    DatosDelTitular = .Item("DatosDelTitular").ToString
                    TipoDocumento = .Item("TipoDocumento").ToString
                    NroDocumento = .Item("NroDocumento").ToString
                    CuentaCorriente = CType(.Item("CuentaCorriente"), Boolean)
                    Mayorista = CType(.Item("Mayorista"), Boolean)
                    Email = .Item("Email").ToString
                    Observaciones = .Item("Observaciones").ToString

                End With

                ' buscando en la base de impresion la descripcion para la condicion de iva del cliente

                DaIvaVendedor = New OleDbDataAdapter("Select * from IVAComprador order by codigo", dbConnection)
                DsIvaVendedor = New DataSet
                DtIvaVendedor = New DataTable

                DtIvaVendedor.Clear()
                DaIvaVendedor.Fill(DtIvaVendedor)

                LlavePrimaria(0) = DtIvaVendedor.Columns("Codigo")

                DtIvaVendedor.PrimaryKey = LlavePrimaria

                With DtIvaVendedor.Rows
                    DrIvaVendedor = .Find(CondicionIVA)
                End With

                ' With no match in IVAComprador, Descripcion and CodImp are left as the caller set
                ' them. EpsonFactura passes them in empty.
                If Not IsNothing(DrIvaVendedor) Then
                    With DrIvaVendedor
                        Descripcion = CStr(.Item("Descripcion").ToString)
                        CodImp = CType(.Item("CodImp"), String)
                    End With
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos Clientes")
        End Try
    End Sub
    ''' <summary>
    ''' Each page of the ImprimirTicket document is drawn by ImprimeABCX, using the page's event
    ''' arguments.
    ''' </summary>
    Private Sub ImprimirTicket_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirTicket.PrintPage
        ImprimeABCX(e)
    End Sub
End Class
