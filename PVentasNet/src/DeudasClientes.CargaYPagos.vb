' Handles a customer-debt screen. On load it reads the printing configuration for the current
' NroCaja, fills the document-type and payment-type combos, and opens the cash drawer when
' Impresora is 1 or 2. Clicking a grid row copies the customer's code, name, address and balance
' into text boxes, which are what the payment buttons read. CmdPago_Click puts the form into
' payment-entry mode, and CmdUpdate_Click leaves that mode after writing the new balance and a
' payment record. Imprimir then maps Impresora and the chosen document type to one print routine,
' such as TicketHasarOCX.
Partial Public Class DeudasClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reading the configuration has its own Try, so a failure there still lets the combos and
    ''' payment types load, using whatever printer values the shared fields already held.
    ''' </summary>
    Private Sub DeudasClientes_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            CargarGrilla()
            ConfiguracionCajadbDataTable.Clear()
            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
            If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then
                Dim keys(1) As DataColumn
                keys(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")

                ' Rows.Find needs a primary key and throws without one, so NroCaja is made the key
                ' before this register's row is looked up.
                ConfiguracionCajadbDataTable.PrimaryKey = keys
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With
                ' If no row matches NroCaja, Impresora, Puerto and the other printer fields keep
                ' their previous values.
                If Not IsNothing(ConfiguracionCajadbDataRow) Then
                    ' Each DBNull column falls back to a default: 0 for the numbers, False for the
                    ' two flags and "Ticket" for NomDocImpreso.
                    Impresora =
                        CInt(
                            IIf(
                            IsDBNull(ConfiguracionCajadbDataRow("Impresora")), 0, ConfiguracionCajadbDataRow("Impresora")))
                    Modelo = CInt(IIf(IsDBNull(ConfiguracionCajadbDataRow("Modelo")), 0,
                                      ConfiguracionCajadbDataRow("Modelo")))
                    Puerto = CInt(IIf(IsDBNull(ConfiguracionCajadbDataRow("Puerto")), 0,
                                      ConfiguracionCajadbDataRow("Puerto")))
                    Velocidad = CInt(IIf(IsDBNull(ConfiguracionCajadbDataRow("Velocidad")), 0,
                                         ConfiguracionCajadbDataRow("Velocidad")))


                    ImprimeTicket = CBool(IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeTicket")), 0,
                                              ConfiguracionCajadbDataRow("ImprimeTicket")))
                    ImprimeListado = CBool(IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeListado")), 0,
                                               ConfiguracionCajadbDataRow("ImprimeListado")))
                    TipoDocImpreso =
                        CInt(
                            IIf(
                            IsDBNull(ConfiguracionCajadbDataRow("TipoDocImpreso")), 0,
                            ConfiguracionCajadbDataRow("TipoDocImpreso")))
                    NomDocImpreso =
                        CStr(
                            IIf(
                            IsDBNull(ConfiguracionCajadbDataRow("NomDocImpreso")), "Ticket",
                            ConfiguracionCajadbDataRow("NomDocImpreso")))

                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")

        End Try
        Try
            ' Impresora picks the device: 1 drives the AxPrinterFiscal1 control, 2 the
            ' FiscalPrinterLib HASAR object, and 3 to 6 only fill the document combo.
            Select Case Impresora
                Case 1
                    Try
                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        ComboDoc.DataSource = DocumentosCajadbDataSet2.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString

                        ComboDoc.Text = "Ticket"
                        TipoDocImpreso = CInt(ComboDoc.SelectedValue)

                    Catch ex As Exception

                    End Try
                    Try
                        CambiarCursor()
                        AxPrinterFiscal1.PortNumber = CType(Puerto, Short)
                        ' Velocidad is used as an index into Velocidades, not as the baud rate
                        ' itself; the HASAR branches use it the same way.
                        AxPrinterFiscal1.BaudRate = CStr(Velocidades(Velocidad))
                        AxPrinterFiscal1.MessagesOn = True


                        ' Drawer "1" is tried first, and any nonzero answer counts as a failure,
                        ' which triggers a second attempt on drawer "2".
                        Respuesta = CType(AxPrinterFiscal1.OpenCashDrawer("1"), MsgBoxResult)
                        If Respuesta <> 0 Then
                            Respuesta = CType(AxPrinterFiscal1.OpenCashDrawer("2"), MsgBoxResult)
                        End If

                        ' MOk runs on both the success and the error path, matching the
                        ' CambiarCursor call made before the printer work.
                        MOk()
                    Catch ex As Exception
                        MOk()
                        MsgBox(ex.Message)
                    End Try
                Case 2
                    ComboDoc.DataSource = System.Enum.GetValues(GetType(FiscalPrinterLib.DocumentosFiscales))
                    ComboDoc.Text = "TICKET_C"
                    Try
                        Dim ImpresoraHasar As FiscalPrinterLib.HASAR

                        ImpresoraHasar = New FiscalPrinterLib.HASAR
                        ImpresoraHasar.Modelo = CType(Modelo, FiscalPrinterLib.ModelosDeImpresoras)

                        ImpresoraHasar.Puerto = Puerto
                        ImpresoraHasar.Baudios = Velocidades(Velocidad)

                        ' Finalizar sits in a Finally block, so the printer session is closed even
                        ' when opening the drawer throws.
                        With ImpresoraHasar
                            .AutodetectarModelo()
                            .Comenzar()
                            Try
                                .AbrirCajonDeDinero()
                            Finally
                                .Finalizar()
                            End Try
                        End With

                    Catch ex As Exception

                    End Try
                Case 3, 4, 5, 6
                    Try
                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        ComboDoc.DataSource = DocumentosCajadbDataSet2.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                    Catch ex As Exception

                    End Try


            End Select
            Try
                ' Starting from 0 means that Impresora values of 5, 6 or anything unlisted leave
                ' TipoDocImpreso at 0. For Impresora 1 this overwrites the SelectedValue stored in
                ' the case above with the combo position.
                TipoDocImpreso = 0
                Select Case Impresora
                    Case 0
                        TipoDocImpreso = 0
                    Case 2
                        TipoDocImpreso = CInt(ComboDoc.SelectedValue)

                    Case 1, 3, 4

                        TipoDocImpreso = ComboDoc.SelectedIndex

                End Select

            Catch ex As Exception

            End Try

            ' The payment-type combo is filled from TiposDePagos with Efectivo preselected, and
            ' CmdUpdate_Click stores its text in each payment record.
            TPagosdbAdapter.FillSchema(TPagosdbDataset, SchemaType.Source, "TiposDePagos")
            TPagosdbAdapter.Fill(TPagosdbDatatable)
            TipoPago.DataSource = TPagosdbDatatable
            TipoPago.DisplayMember = "TiposDePago"
            TipoPago.Text = "Efectivo"

        Catch
            MsgBox(Err.Description)

        End Try
    End Sub

    Private Sub grdDataGrid_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdDataGrid.CellClick
        Try

            ' The grid's column positions are fixed: 0 is the code, 1 the name, 2 the address and
            ' 10 the balance.
            If grdDataGrid.Rows.Count > 0 Then

                TCodigo.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString()
                TNombre.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString()
                TDirecc.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString()

                ' Commas become dots because Val only reads a dot as the decimal separator. For
                ' example, a cell holding 150,75 becomes 150.75, and Val returns 150.75 before it
                ' is formatted as currency with D decimals.
                TSaldo.Text = Format(Val(grdDataGrid.CurrentRow.Cells(10).Value.ToString().Replace(",", ".")), "C" & D)


            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub


    Private Sub Button7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button7.Click
        ' Sel is set before the shared ItemSel dialog opens, and Salida and NroItem are read after
        ' it closes to learn whether a customer was picked and which one.
        Sel = 4
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            Clientes.Text = CStr(NroItem)
        End If
    End Sub

    Private Sub Button4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button4.Click
        ' This refreshes the grid and customer data inside a CambiarCursor/MOk pair.
        CambiarCursor()
        CargarGrilla()
        cargaCliente()
        MOk()
    End Sub

    Private Sub Button5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button5.Click
        ' Clearing the customer filter and the checkbox before reloading brings back the full
        ' list.
        Clientes.Text = ""
        CheckBox1.Checked = False
        CargarGrilla()
        cargaCliente()
    End Sub

    Private Sub CmdPago_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPago.Click
        ' An empty code means no grid row has been clicked, so the button does nothing.
        If TCodigo.Text = "" Then
        Else
            ' The grid is narrowed to the selected customer, and the payment controls are shown.
            ' CmdUpdate_Click hides these same controls again after a successful save.
            Clientes.Text = TCodigo.Text
            CargarGrilla()
            cargaCliente()
            TextBox1.Text = ""
            TextBox1.Visible = True
            cmdPago.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True
            Nota.Visible = True
            Borrar.Visible = True
            GroupBox14.Visible = True
            TextBox1.Focus()
            Label5.Visible = True
        End If
    End Sub

    Private Sub CmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        Dim fecha As Date
        ' One timestamp is taken, so the payment record's FechaPago and the customer's FechaSaldo
        ' are identical.
        fecha = Now
        Try
            Dim SaldoAnterior As Decimal
            If TSaldo.Text = "" Then
                SaldoAnterior = CDec(0)
            Else
                ' TSaldo holds the currency text formatted in grdDataGrid_CellClick, and an empty
                ' box is treated as a zero balance.
                SaldoAnterior = CDec(TSaldo.Text)
            End If
            ' A missing payment stops the method before anything is written. A non-numeric payment
            ' instead fails at CDec below and reaches the Catch block.
            If TextBox1.Text = "" Then
                MsgBox("¡Debe ingresar el Pago!")
                TextBox1.Focus()
                Exit Sub
            End If
            cmd1.CommandType = CommandType.Text
            cmd1.CommandText = _
                "INSERT INTO PagosDeudasClientes " &
                "(CodCliente, FechaPago, Pago, SaldoAnterior, SaldoFinal, NroCaja, CodEmpleado, TipoPago, Observaciones )" & _
                " VALUES (?,?,?,?,?,?,?,?,?)"
            ' OleDb fills the ? markers by position and ignores the parameter names, so the order
            ' of these Add calls must match the column list.
            cmd1.Parameters.Clear()
            cmd1.Parameters.Add("@CodCliente", OleDb.OleDbType.SmallInt).Value = Val(TCodigo.Text)
            cmd1.Parameters.Add("@FechaPago", OleDb.OleDbType.Date).Value = fecha
            cmd1.Parameters.Add("@Pago", OleDb.OleDbType.Currency).Value = CDec(TextBox1.Text)
            cmd1.Parameters.Add("@SaldoAnterior", OleDb.OleDbType.Currency).Value = SaldoAnterior

            ' The new balance is the old balance minus the payment. For example, 500 minus a
            ' payment of 200 stores 300 here and in Clientes.Saldo below.
            cmd1.Parameters.Add("@SaldoFinal", OleDb.OleDbType.Currency).Value = SaldoAnterior - CDec(TextBox1.Text)

            cmd1.Parameters.Add("@NroCaja", OleDb.OleDbType.SmallInt).Value = NroCaja
            cmd1.Parameters.Add("@CodEmpleado", OleDb.OleDbType.SmallInt).Value = NroCodVendedor
            cmd1.Parameters.Add("@TipoPago", OleDb.OleDbType.WChar, 255).Value = TipoPago.Text
            cmd1.Parameters.Add("@Observaciones", OleDb.OleDbType.WChar, 255).Value = Nota.Text

            cmd1.Connection = dbConnection


            cmd.CommandText = _
                "UPDATE Clientes " & _
                "SET Saldo=?, FechaSaldo=? " & _
                " WHERE Codigo =?"

            cmd.Parameters.Clear()

            cmd.Parameters.Add("@Saldo", OleDb.OleDbType.Currency).Value = SaldoAnterior - CDec(TextBox1.Text)
            cmd.Parameters.Add("@FechaSaldo", OleDb.OleDbType.Date).Value = fecha
            cmd.Parameters.Add("@Codigo", OleDb.OleDbType.SmallInt).Value = Val(TCodigo.Text)
            cmd.Connection = dbConnection

            ' The balance is written before the payment row, so a failure leaves no payment
            ' behind and the suggested retry writes the same balance again.
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            cmd1.ExecuteNonQuery()
            dbConnection.Close()
            ' Once the save succeeds, the controls switch back to the state they had before
            ' CmdPago_Click.
            cmdPago.Visible = True
            cmdUpdate.Visible = False
            cmdRefresh.Visible = False
            TextBox1.Visible = False
            Nota.Visible = False
            Borrar.Visible = False
            GroupBox14.Visible = False
            Label5.Visible = False

            ' Reloading ClientesdbDatatable picks up the Saldo just written before the customer
            ' view is refreshed.
            ClientesdbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)

            cargaCliente()
            If Comprobante.Checked Then
                Imprimir()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            ' On failure, ActualizarBasedeDatosSQL is called with the connection and then the
            ' connection is closed, so a retry can call Open again.
            ActualizarBasedeDatosSQL(dbConnection)
            dbConnection.Close()
            MsgBox("Reintente nuevamente el pago")
        End Try
    End Sub

    ''' <summary>
    ''' Imprimir re-derives TipoDocImpreso from the combo the same way the load handler does, so a
    ''' document type changed after loading is honoured. It then prints only when Comprobante is
    ''' checked.
    ''' </summary>
    Public Sub Imprimir()

        Try
            TipoDocImpreso = 0
            Select Case Impresora
                Case 0
                    TipoDocImpreso = 0
                Case 2
                    TipoDocImpreso = CInt(ComboDoc.SelectedValue)

                Case 1, 3, 4

                    TipoDocImpreso = ComboDoc.SelectedIndex

            End Select

        Catch ex As Exception

        End Try
        Try
            If Comprobante.Checked Then
                Select Case Impresora
                    Case 1
                        ' For the Epson path, position 0 prints a ticket and any higher position
                        ' prints an invoice.
                        Select Case TipoDocImpreso
                            Case 0
                                TicketEpson()
                            Case 1
                                EpsonFactura()
                            Case Is > 1
                                EpsonFactura()


                        End Select
                    Case 2
                        Select Case TipoDocImpreso
                            ' Here TipoDocImpreso is the enum value of the selected
                            ' FiscalPrinterLib.DocumentosFiscales. Only 84 takes the ticket
                            ' routine, and every other value goes to HasarFactura.
                            Case 84
                                TicketHasarOCX()
                            Case Else
                                HasarFactura()

                        End Select
                    Case 3
                        ' Impresora 3 prints nothing and only shows this message.
                        MsgBox("Impresora no Configurada")
                    Case 4


                        Select Case TipoDocImpreso
                            Case 0
                                ' The PuertoUSB setting decides between a Windows print job on the
                                ' ImpresoraTickets printer and ImprimirticketSerie.
                                If My.Settings.PuertoUSB Then
                                    With ImprimirTicket
                                        .DefaultPageSettings.Landscape = My.Settings.Apaisada
                                        With ImprimirTicket.PrinterSettings
                                            .PrinterName = My.Settings.ImpresoraTickets
                                        End With
                                        ImprimirTicket.Print()
                                    End With
                                Else
                                    ImprimirticketSerie()
                                End If

                            Case 1
                                With ImprimirFacturaA
                                    .PrinterSettings.PrinterName = My.Settings.Impresora
                                    .DefaultPageSettings.Landscape = My.Settings.Apaisada
                                    .Print()
                                End With

                            ' Positions 2, 3, 4 and 9 all use ImprimirFacturaBCX, and any other
                            ' position prints nothing.
                            Case 2, 3, 4
                                With ImprimirFacturaBCX
                                    .PrinterSettings.PrinterName = My.Settings.Impresora
                                    .DefaultPageSettings.Landscape = My.Settings.Apaisada
                                    .Print()
                                End With
                            Case 9
                                With ImprimirFacturaBCX
                                    .PrinterSettings.PrinterName = My.Settings.Impresora

                                    .DefaultPageSettings.Landscape = My.Settings.Apaisada
                                    .Print()
                                End With
                        End Select

                End Select
            End If
        Catch ex As Exception
            MsgBox("Error en configuración de impresora")
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the current CajaVentas grid as a HASAR fiscal document of the type selected in
    ''' ComboDoc. Each row is sent as an item or a discount, followed by up to three payments, and
    ''' the fiscal document is closed with NroCopias copies, storing the printer's reply in
    ''' NumTicket.
    ''' </summary>
    Sub TicketHasarOCX()
        Dim ItemsDesc As Char
        Dim ImpresoraHasar As FiscalPrinterLib.HASAR
        Try
            Dim EstadoImpresora As New Object
            ImpresoraHasar = New FiscalPrinterLib.HASAR


            ' The 21 is only a starting value, because each item row replaces it with the IVA
            ' column of the matching CajadbDatatable row.
            Dim Bono As Double = 21

            ItemsDesc = CChar("M")
            Dim totaldiferenciapago As Decimal
            For i As Int64 = 0 To 2
                totaldiferenciapago = totaldiferenciapago + Pagos(i)
            Next
            ImpresoraHasar.Modelo = CType(Modelo, FiscalPrinterLib.ModelosDeImpresoras)

            ImpresoraHasar.Puerto = Puerto
            ImpresoraHasar.Baudios = Velocidades(Velocidad)

            With ImpresoraHasar
                ' The model and controller are autodetected after the configured Modelo is
                ' assigned, and Comenzar must run before any fiscal command.
                .AutodetectarModelo()
                .AutodetectarControlador()
                .Comenzar()


                CajadbAdapter.Fill(CajadbDatatable)
                ' The IVA for grid row j is read from row j of CajadbDatatable, so the grid must
                ' be ordered the same way as that table. Sorting by the first column is what keeps
                ' them aligned.
                CajaVentas.DataGrid1.Sort(CajaVentas.DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)


                .AbrirComprobanteFiscal(CType(ComboDoc.SelectedValue, FiscalPrinterLib.DocumentosFiscales))

                For j As Int64 = 0 To CajaVentas.DataGrid1.RowCount - 1
                    Dim cantidad As String
                    Dim precio As Double
                    Dim Desc As String
                    Dim Signo As String
                    Desc = Mid(CajaVentas.DataGrid1.Rows(CInt(j)).Cells("Descripcion").Value.ToString.ToLower, 1, 20)
                    cantidad = Mid(CajaVentas.DataGrid1.Rows(CInt(j)).Cells("Cantidad").Value.ToString, 1, 10)
                    ' The price starts at character 3 plus the length of the trimmed Divisa(). For
                    ' example, with a one-character Divisa, reading begins at character 4,
                    ' skipping the sign character and the two after it.
                    precio = CDbl(Mid(CajaVentas.DataGrid1.Rows(CInt(j)).Cells("codprecio").Value.ToString, 3 + Len(Trim(Divisa())), 20))
                    Signo = Mid(CajaVentas.DataGrid1.Rows(CInt(j)).Cells("codprecio").Value.ToString, 1, 1)
                    Bono = CDbl(CajadbDatatable.Rows(CInt(j))("IVA"))
                    ' The first character of codprecio decides the row's role: + prints an item
                    ' with its quantity, price and IVA. The -, B and C signs each apply a discount
                    ' to the last item, with a different label prefix. Any other sign is skipped.
                    Select Case Signo
                        Case "+"
                            ItemsDesc = CChar("+")
                            .ImprimirItem(Desc, CDbl(cantidad), precio, Bono, 0)
                        Case "-"
                            ItemsDesc = CChar("-")
                            .DescuentoUltimoItem("C " & Desc, precio, True)

                        Case "B"
                            ItemsDesc = CChar("-")
                            .DescuentoUltimoItem("B " & Desc, precio, True)
                        Case "C"
                            ItemsDesc = CChar("+")
                            ' The C case passes False as the third argument, where the - and B
                            ' cases pass True.
                            .DescuentoUltimoItem("CB " & Desc, precio, False)
                    End Select


                Next

                Dim SumaPago As Byte

                ' Only payment slots 0 to 2 with a Tpago value above zero are sent, with
                ' TpagoCadena as the label and Pagos as the amount.
                For SumaPago = 0 To 2
                    If Tpago(SumaPago) > 0 Then
                        ImpresoraHasar.ImprimirPago(TpagoCadena(SumaPago), CDbl(Pagos(SumaPago)))
                    End If
                Next

                ' CerrarComprobanteFiscal fills EstadoImpresora, whose text becomes NumTicket.
                .CerrarComprobanteFiscal(NroCopias.Value, EstadoImpresora)
                NumTicket = EstadoImpresora.ToString

                .Finalizar()
            End With


        Catch ex As Exception
            MsgBox(ex.Message)
            ' An exception skips Finalizar, so CerrarSesion is handed the printer object from the
            ' Catch block.
            CerrarSesion(ImpresoraHasar)
        End Try

    End Sub

End Class
