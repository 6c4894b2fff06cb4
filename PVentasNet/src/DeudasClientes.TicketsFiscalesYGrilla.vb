' Issues sale receipts and account-payment tickets, and drives the customer-debt grid on the
' DeudasClientes form. HasarFactura and TicketEpson each open a fiscal document, walk the rows of
' CajaVentas.DataGrid1 after sorting it by its first column, and close it. ImprimirticketSerie
' writes a plain text receipt for a current-account payment straight to a serial port.
' CargarGrilla builds the customer query from CheckBox1 and Clientes, then fills both the grid and
' the total-balance label. The button handlers load the selected customer into the text boxes, or
' open the payment viewers filtered to that customer's code.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports FiscalPrinterLib

Partial Public Class DeudasClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a fiscal receipt on a Hasar printer, with customer data taken from the store
    ''' configuration and the customer lookup for TCodigo. It then reads each sale line and closes
    ''' the receipt with Finalizar.
    ''' </summary>
    Public Sub HasarFactura()
        ' Declared outside the Try so the Catch can pass it to CerrarSesion. It is still Nothing
        ' if the exception happens before the New below.
        Dim HasarFiscal As FiscalPrinterLib.HASAR = Nothing
        Try


            Dim X As Object
            Dim Letra As Char
            Dim Olafiscal, Confiscal, TipoIva, Socio, DocCli, Direcc, Celu, NRC, NIT, Otro As String
            Dim PorUni, PrecioSinIva As Double
            Dim Exento As Boolean
            Dim Anulada As Boolean
            Dim ReferenciaCancelacion As String
            Dim NumFiscal, NumFact As String
            Dim Telefono As String
            Dim Cantidad As String
            Dim Descripcion As String
            Dim NumRef As String
            Dim NumFiscalRef As String
            Dim TipoIvaCli, SocioCli, DireccCli, NITCli, OtroCli, DocCliente, NumFactCli, TelefonoCli, CantidadCli, DescripcionCli As String
            X = New Object
            PorUni = 21
            HasarFiscal = New FiscalPrinterLib.HASAR
            Letra = "M"
            HasarFiscal.Modelo = Modelo
            HasarFiscal.Puerto = Puerto
            HasarFiscal.Baudios = Velocidades(Velocidad) 'es el numero 3 es decir 9600 baudios y es automático
            ' The model, port and baud rate must be set before autodetection and Comenzar, which
            ' open the session the later calls rely on.
            HasarFiscal.AutodetectarControlador()
            HasarFiscal.Comenzar()

            'Toma la configuración del comercio
            Confiscal = ""
            ' These strings go ByRef to the two lookups below, so they start as empty strings
            ' rather than Nothing.
            Celu = ""
            NRC = ""
            Socio = ""
            Olafiscal = ""
            Otro = ""
            Direcc = ""
            NIT = ""
            DocCli = ""
            NumFact = ""
            TipoIva = ""
            Telefono = ""
            Cantidad = ""
            Descripcion = ""
            ' NRC, Socio, Olafiscal, Otro and NumFact are also passed to BuscarCliente. Whatever
            ' that call leaves in them is what reaches DatosCliente.
            BuscarConfiguracionComercio(Confiscal, Celu, NRC, Socio, Olafiscal, Otro, Direcc, NIT, DocCli, NumFact, TipoIva, Telefono, Cantidad, Descripcion)
            TipoIvaCli = "" : SocioCli = "" : DireccCli = ""
            NITCli = "" : OtroCli = "" : NumRef = ""
            NumFiscalRef = "" : DocCliente = "" : NumFactCli = ""
            TelefonoCli = "" : CantidadCli = ""
            Exento = False : Anulada = False
            ReferenciaCancelacion = "" : NumFiscal = "" : DescripcionCli = ""
            'toma la informacion del Cliente
            BuscarCliente(TCodigo.Text, TipoIvaCli, SocioCli, NRC, Socio, Olafiscal, Otro, DireccCli, NITCli, OtroCli, NumFact, NumRef, NumFiscalRef, DocCliente, NumFactCli, TelefonoCli, CantidadCli, Exento, Anulada, ReferenciaCancelacion, NumFiscal, DescripcionCli)

            ' The document type and responsibility are fixed to CUIT and Responsable Inscripto
            ' whatever the customer is. The name sent is built as "SocioCli - NRC - Socio".
            HasarFiscal.DatosCliente(TipoIvaCli, NITCli,
                                      TiposDeDocumento.TIPO_CUIT,
                                      TiposDeResponsabilidades.RESPONSABLE_INSCRIPTO, SocioCli & " - " & NRC & " - " & Socio)
            HasarFiscal.AbrirComprobanteFiscal((ComboDoc.SelectedItem))
            CajadbAdapter.Fill(CajadbDatatable)
            ' Grid row i is paired with CajadbDatatable row i for the IVA lookup, so the grid is
            ' sorted by its first column before the loop.
            CajaVentas.DataGrid1.Sort(CajaVentas.DataGrid1.Columns.Item(0), System.ComponentModel.ListSortDirection.Ascending)

            Dim i As Long
            Dim CantidadHasar, PrecioHasar, Codigo, Desc As String

            For i = 0 To CajaVentas.DataGrid1.RowCount - 1
                ' Description is lowercased and cut to 20 characters, and quantity to 10. Mid
                ' returns an empty string when the text is shorter than the start position.
                Desc = Mid(CajaVentas.DataGrid1.Rows(i).Cells("Descripcion").Value.ToString.ToLower(), 1, 20)
                CantidadHasar = Mid(CajaVentas.DataGrid1.Rows(i).Cells("Cantidad").Value.ToString(), 1, 10)
                ' Skips the one-character code, the next character and the currency symbol. For
                ' example, with Divisa "$" and codprecio "+ $12.50", the start is 3+1=4, which
                ' gives "12.50".
                PrecioHasar = Mid(CajaVentas.DataGrid1.Rows(i).Cells("codprecio").Value.ToString, 3 + Len(Trim(Divisa)), 20)
                Codigo = Mid(CajaVentas.DataGrid1.Rows(i).Cells("codprecio").Value.ToString, 1, 1)
                PorUni = 21
                If TipoDocImpreso = 1 Then
                    ' When TipoDocImpreso is 1, the VAT-inclusive unit price is turned into its
                    ' net value. For example, 121 with IVA 21 becomes 121/1.21 = 100.
                    PrecioSinIva = CajadbDatatable.Rows(i)("PrecioUnitario") / (1 + (CajadbDatatable.Rows(i)("IVA") / 100))
                Else
                    PrecioSinIva = PrecioHasar
                End If

            Next

            HasarFiscal.CerrarComprobanteFiscal(1, X)
            HasarFiscal.Finalizar()
        Catch e As Exception
            MsgBox(e.Message)
            CerrarSesion(HasarFiscal)
        End Try
    End Sub
    ''' <summary>
    ''' Prints a current-account payment ticket on the serial port named in My.Settings.Puerto. The
    ''' port is opened and closed inside this call.
    ''' </summary>
    Public Sub ImprimirticketSerie()

        Dim strRespuesta As String = ""
        Try
            SerialPort1.PortName = My.Settings.Puerto
            SerialPort1.Open()
            ' Raw control characters are written before the text lines so the printer applies them
            ' to what follows.
            strRespuesta = Chr(27) & "!" & Chr(8)
            SerialPort1.Write(strRespuesta)

            SerialPort1.Write(Chr(27) & "a" & 1)
            strRespuesta = "*TICKET " & My.Application.Info.ProductName.ToUpper & "*"
            SerialPort1.WriteLine(strRespuesta)
            SerialPort1.WriteLine("")
            strRespuesta = "Caja Nro: " & NroCaja
            SerialPort1.WriteLine(strRespuesta)
            strRespuesta = "Fecha/Hora: " & Format(Now, "dd/MM/yyyy HH:mm:ss")
            SerialPort1.WriteLine(strRespuesta)
            SerialPort1.WriteLine("")
            SerialPort1.WriteLine(NOMBREPrograma)
            SerialPort1.WriteLine("* Ticket *")
            SerialPort1.WriteLine("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"))
            SerialPort1.WriteLine("Caja Nº " & NroCaja & " Cliente N°:" & TCodigo.Text & "-" & TNombre.Text)
            SerialPort1.WriteLine("Cant. -  Tipo Prod. -  Desc.    - $ uni. -  subt.")
            ' Commas are replaced with dots because Val only reads a dot as the decimal separator.
            ' "1234,56" would otherwise give 1234 instead of 1234.56.
            SerialPort1.WriteLine("0000000000000 Por Pago de Cuenta Corriente son: " & Format(Val(TextBox1.Text.Replace(",", ".")), "C" & D))
            Cliente = grdDataGrid.CurrentRow.Cells("Codigo").Value.ToString
            SaldoFinal = grdDataGrid.CurrentRow.Cells("Saldo").Value.ToString
            ' The balance line is printed only when both the selected row's balance and its
            ' customer code are above zero.
            If SaldoFinal > 0 And Cliente > 0 Then
                SerialPort1.WriteLine("Su Saldo en Cuenta Corriente N° " & Cliente & " es: " & Format(Val(SaldoFinal.Replace(",", ".")), "C" & D))
            End If

            NumTicket = NroVenta

            ' Three blank lines feed the paper past the last printed line.
            For x As Integer = 0 To 2
                SerialPort1.WriteLine("")
            Next

            SerialPort1.Close()
        Catch ex As Exception
            ' The port is closed here as well, so a failed write does not leave it open for the
            ' next ticket.
            SerialPort1.Close()
            MsgBox("Error al imprimir el Ticket, Avise al Programador" + " y verifique su conexión a la impresora de tickets")
        End Try
    End Sub


    ''' <summary>
    ''' Closes the database connection and returns the form to its browsing state: the payment
    ''' button is shown and the editing controls are hidden.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Try
            dbConnection.Close()
            cmdPago.Visible = True
            cmdUpdate.Visible = False
            cmdRefresh.Visible = False
            TextBox1.Visible = False
            Nota.Visible = False
            Borrar.Visible = False
            GroupBox14.Visible = False
            Label5.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the customer payment viewer for the selected row's code over the last twelve months.
    ''' It covers the whole of each day, from midnight to 23:59:59. The viewer's search runs before
    ''' it is shown.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If grdDataGrid.RowCount = 0 Then
                Return
            End If
            VisorPagosClientes.Hora1.Value = Now.Date
            VisorPagosClientes.Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
            VisorPagosClientes.Fecha1.Value = DateAdd(DateInterval.Month, -12, Now)
            VisorPagosClientes.Fecha2.Value = Now.Date
            VisorPagosClientes.Clientes.Text = grdDataGrid.CurrentRow.Cells.Item(0).Value.ToString
            VisorPagosClientes.Button1_Click(sender, e)
            CambiarCursor()
            VisorPagosClientes.MdiParent = Principal
            VisorPagosClientes.Show()
            MOk()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' cargaCliente copies the current row's code into TCodigo, and that code then becomes the
    ''' Clientes filter, so the reloaded grid narrows to that one customer.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
        cargaCliente()
        Clientes.Text = TCodigo.Text
        CargarGrilla()
    End Sub

    ''' <summary>
    ''' Fills the header boxes from the current grid row by column position: 0 code, 1 name, 2
    ''' address, 10 balance. Nothing changes when the grid is empty.
    ''' </summary>
    Public Sub cargaCliente()
        Try
            If grdDataGrid.Rows.Count > 0 Then
                TCodigo.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString
                TNombre.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString
                TDirecc.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString
                ' The balance is shown as currency with D decimals, after the same comma-to-dot
                ' step Val needs.
                TSaldo.Text = Format(Val(grdDataGrid.CurrentRow.Cells(10).Value.ToString.Replace(",", ".")), "C" & D)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the sales-payment viewer for the selected customer, limited to current-account
    ''' payments over the last twelve months. The user must confirm first.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If grdDataGrid.RowCount = 0 Then
                Return
            End If
            CambiarCursor()
            Dim Resp As MsgBoxResult = MsgBox("Este listado puede tardar mucho tiempo dependiendo del las fechas seleccionadas, ¿Continuar?", MsgBoxStyle.YesNo)
            If Resp = MsgBoxResult.No Then
                ' On the No path, MOk is called before returning, to pair with the earlier
                ' CambiarCursor.
                MOk()
                Return
            End If
            VisorPagosVentas.MdiParent = Principal
            VisorPagosVentas.Show()
            VisorPagosVentas.Clientes.Text = grdDataGrid.CurrentRow.Cells.Item(0).Value.ToString
            VisorPagosVentas.Hora1.Value = Now.Date
            VisorPagosVentas.Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
            VisorPagosVentas.Fecha1.Value = DateAdd(DateInterval.Month, -12, Now)
            VisorPagosVentas.Fecha2.Value = Now.Date
            VisorPagosVentas.TipoPago.Text = "Cuenta Corriente"
            VisorPagosVentas.Button1_Click(sender, e)
            MOk()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the customer grid and the total balance using one WHERE clause for both queries, so
    ''' the list and the total always cover the same customers.
    ''' </summary>
    Sub CargarGrilla()
        Try
            If CheckBox1.Checked Then
                ' With CheckBox1 checked, every customer is listed; otherwise only those with a
                ' positive balance. Val turns the code text into a number: "12abc" gives 12 and
                ' non-numeric text gives 0.
                Cadena = IIf(Clientes.Text = "", "", "where  Codigo = " & Val(Clientes.Text) & "")
            Else
                Cadena = "where Saldo > 0 " & IIf(Clientes.Text = "", "", " and Codigo = " & Val(Clientes.Text) & "")
            End If

            Dim comando As New OleDbCommand("Select * from Clientes " & Cadena & " order by saldo desc", dbConnection)
            ' The tables are cleared before Fill so rows from the previous filter do not pile up.
            ClientesdbDatatable.Clear()
            ClientesdbAdapter.SelectCommand = comando
            ClientesdbAdapter.FillSchema(ClientesdbDataset, SchemaType.Source, "Clientes")  'agregado
            ClientesdbAdapter.Fill(ClientesdbDatatable)
            grdDataGrid.DataSource = ClientesdbDatatable
            grdDataGrid.Focus()

            comando = New OleDbCommand("Select sum(Saldo) as Total from Clientes " & Cadena & "", dbConnection)
            SaldoClientesdbDatatable.Clear()
            SaldoClientesdbAdapter.SelectCommand = comando

            SaldoClientesdbAdapter.Fill(SaldoClientesdbDatatable)
            Total = New Decimal
            ' SUM returns NULL when no customer matches, in which case Total stays at zero.
            If Not IsDBNull(SaldoClientesdbDatatable.Rows(0).Item("Total")) Then
                Total = SaldoClientesdbDatatable.Rows(0).Item("Total")
            End If
            JRBtnNet6.Texto = "Total: " & Format(Total, "C" & D)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Each edit of the payment amount is checked through vali.ValidaDbPesos, and the result is
    ''' kept in Res.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Res = vali.ValidaDbPesos(TextBox1)
    End Sub

    'Esto evita que aparezcan mensajes indeseados de error una vez que se hayan modificado dos o mas ileras en la grilla
    Private Sub grdDataGrid_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grdDataGrid.DataError
        ' Sends the ^Z keystroke to the focused control after the message.
        MsgBox("Error en Grilla")
        SendKeys.Send("^Z")
    End Sub

    ''' <summary>
    ''' Prints a sale ticket on the Epson fiscal control, one item per CajaVentas row and one
    ''' payment per non-zero payment slot. It then stores the printer's reply as NumTicket.
    ''' </summary>
    Public Sub TicketEpson()
        Try

            Dim TipoIva, Socio, DocCli, Direcc As String
            Dim PorUni As Double
            Dim Letra As Char
            Dim Confiscal, NRC, NIT, Otro, NumFact, Celu, Olafiscal As String
            Dim TotPago As Decimal
            Dim Telefono As String
            Dim Cantidad As String
            Dim Descripcion As String
            PorUni = 21
            Letra = "M"
            For x As Long = 0 To 2
                TotPago += Pagos(x)
            Next
            AxPrinterFiscal1.PortNumber = Puerto
            AxPrinterFiscal1.BaudRate = Velocidades(Velocidad) 'es el numero 3 es decir 9600 baudios y es automático
            AxPrinterFiscal1.MessagesOn = True 'muestra los mensajes de errores

            ' The ticket is opened before any items or payments are sent, and CloseTicket after
            ' the last one.
            Respuesta = AxPrinterFiscal1.OpenTicket
            CajadbAdapter.Fill(CajadbDatatable)
            CajaVentas.DataGrid1.Sort(CajaVentas.DataGrid1.Columns.Item(0), System.ComponentModel.ListSortDirection.Ascending)
            Confiscal = ""
            Celu = ""
            NRC = ""
            Socio = ""
            Olafiscal = ""
            Otro = ""
            Direcc = ""
            NIT = ""
            DocCli = ""
            NumFact = ""
            TipoIva = ""
            Telefono = ""
            Cantidad = ""
            Descripcion = ""
            BuscarConfiguracionComercio(Confiscal, Celu, NRC, Socio, _
                                        Olafiscal, Otro, Direcc, NIT, _
                                        DocCli, NumFact, TipoIva, Telefono, _
                                        Cantidad, Descripcion)
            Dim Cantidadhasar, Codigo, Desc As String
            Dim PrecioHasar As String
            For i As Long = 0 To CajaVentas.DataGrid1.RowCount - 1
                Desc = Mid(CajaVentas.DataGrid1.Rows(i).Cells("Descripcion").Value.ToString, 1, 20)
                Cantidadhasar = Mid(CajaVentas.DataGrid1.Rows(i).Cells("Cantidad").Value.ToString, 1, 10)
                PrecioHasar = Mid(CajaVentas.DataGrid1.Rows(i).Cells("codprecio").Value.ToString, 3 + Len(Trim(Divisa)), 20)
                Codigo = Mid(CajaVentas.DataGrid1.Rows(i).Cells("codprecio").Value.ToString, 1, 1)
                ' The VAT rate comes from the data table row at the same index as the grid row,
                ' which is why the grid was sorted first.
                PorUni = CajadbDatatable.Rows(i)("IVA")
                ' The first codprecio character picks the item letter. Any other character keeps
                ' the letter from the previous row, which starts as "M".
                Select Case Codigo
                    Case "+"
                        Letra = "M"
                    Case "-"
                        Letra = "m"
                    Case "B"
                        Letra = "R"
                    Case "C"
                        Letra = "r"
                End Select

                ' The printer expects integers without separators: quantity is scaled by 1000, and
                ' price and VAT by 100. For example, 1.5 units at 12.5 with 21% are sent as
                ' "1500", "1250" and "2100".
                Respuesta = AxPrinterFiscal1.SendTicketItem(Desc, (Cantidadhasar * 1000).ToString.Replace(",", "."), (PrecioHasar * 100).ToString.Replace(",", "."), (PorUni * 100).ToString.Replace(",", "."), Letra, 1, 0, 0)

            Next
            For x As Byte = 0 To 2
                ' Only slots with a positive Tpago value are sent. Each amount is scaled by 100,
                ' like the item prices.
                If Tpago(x) > 0 Then
                    Respuesta = AxPrinterFiscal1.SendTicketPayment(TpagoCadena(x), (Pagos(x) * 100).ToString.Replace(",", "."), "T")
                End If
            Next

            Respuesta = AxPrinterFiscal1.CloseTicket
            ' The ticket number is read from the third answer field of the CloseTicket reply.
            NumTicket = AxPrinterFiscal1.AnswerField_3

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
End Class
