' A payments viewer form. It reprints a sale's ticket over a serial port and looks up customer and
' business records, each with its VAT condition. It also moves a sale's payments onto a customer's
' current account and turns a quote into a paid sale. Most actions start from the grid's current
' row, copying its Fecha, CodVenta, CodCliente, NroCaja and CodVendedor into filter controls, with
' a window from Fecha to Fecha plus one second. IngresarPresupuesto fills the shared PagoRows that
' ImprimirticketSerie later prints, and it holds the Presupuesto flag True only while it runs.
Partial Public Class VisorPagosVentas
    Inherits System.Windows.Forms.Form

    Public Sub ImprimirticketSerie()
        Dim Letra As String = ""
        ' Descriptions are cut to this many characters so each ticket line fits the printer's
        ' width.
        Dim MaxChar As Integer = My.Settings.MaximoCaracteres

        Try
            ' The port is opened and closed inside this method, on both the success and the error
            ' path, so the port is free again for the next print.
            SerialPort1.PortName = My.Settings.Puerto
            SerialPort1.Open()
            SerialPort1.WriteLine(NOMBREPrograma)
            SerialPort1.WriteLine("*Duplicado del Ticket del " & grdDataGridPagos.CurrentRow.Cells("Fecha").Value)
            SerialPort1.WriteLine("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"))
            SerialPort1.WriteLine("Caja Nro " & CStr(NroCaja) & " Ticket Nro:" & My.MySettings.Default.NCF & "-" & Venta.Text)
            SerialPort1.WriteLine("Cant. -  Tipo Prod. -  Desc.    - $ uni. -  subt.")
            For Each Fila As DataRow In HistoricodbDatatable.Rows
                ' Units keep their first four characters and descriptions are lowercased and cut
                ' to MaxChar, so "12.500" prints as "12.5" before the description.
                Letra = Mid(Fila("Unidades").ToString, 1, 4) & " " & Mid(Fila("Descripcion").ToString.ToLower, 1, MaxChar)
                SerialPort1.WriteLine(Letra)
                ' Unit price and line subtotal are formatted as currency with D decimal places,
                ' while the payment lines below always use two.
                SerialPort1.WriteLine(Format(Fila("PrecioUnitario"), "C" & D) & " " & Format(Fila("PrecioVenta"), "C" & D))
            Next
            ' PagoRows holds the payment rows of the current sale as last selected in
            ' IngresarPresupuesto, one printed line per payment type.
            For Each Pago As DataRow In PagoRows
                SerialPort1.WriteLine(Pago("TiposDePago") & " " & Format(Pago("Pago"), "C2"))
            Next
            SerialPort1.Close()
        Catch ex As Exception
            SerialPort1.Close()
            MsgBox("Error al imprimir el Ticket, Avise al Programador y verifique su conexión a la impresora de tickets")
        Finally

        End Try

    End Sub

    Public Sub BuscarCliente(ByVal Codigo As Integer, ByRef Nombre As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String, ByRef NroIngBrutos As String, ByRef Email As String, ByRef LimiteDeCredito As String, ByRef Saldo As String, ByRef FechaSaldo As String, ByRef DatosDelTitular As String, ByRef TipoDocumento As String, ByRef NroDocumento As String, ByRef CuentaCorriente As Boolean, ByRef Mayorista As Boolean, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim ClientesDbCommand As OleDb.OleDbDataAdapter
        ' The whole Clientes table is loaded on each call and the customer is located in memory,
        ' not filtered in the query.
        ClientesDbCommand = New OleDb.OleDbDataAdapter("Select * from Clientes order by codigo", dbConnection)

        Dim myDataRow As DataRow
        Dim DataTable As New DataTable
        Try
            DataTable.Clear()
            ClientesDbCommand.Fill(DataTable)
            Dim DataColumns(1) As DataColumn
            DataColumns(0) = DataTable.Columns("Codigo")
            ' Codigo becomes the primary key so Rows.Find can look the customer up by code; if no
            ' row matches, every ByRef argument keeps the value the caller passed in.
            DataTable.PrimaryKey = DataColumns
            With DataTable.Rows
                myDataRow = .Find(Codigo)
            End With

            If myDataRow IsNot Nothing Then
                ' The text columns are read with ToString, so a null one gives an empty string.
                Nombre = myDataRow.Item("Nombre").ToString
                Domicilio = myDataRow.Item("Domicilio").ToString
                Localidad = myDataRow.Item("Localidad").ToString
                Provincia = myDataRow.Item("Provincia").ToString
                Telefono = myDataRow.Item("Telefono").ToString
                CondicionIVA = myDataRow.Item("CondicionIVA").ToString
                NroIngBrutos = myDataRow.Item("NroIngBrutos").ToString
                NroCUIT = myDataRow.Item("NroCUIT").ToString
                LimiteDeCredito = myDataRow.Item("LimiteDeCredito").ToString
                Saldo = myDataRow.Item("Saldo").ToString
                FechaSaldo = myDataRow.Item("FechaSaldo").ToString
                DatosDelTitular = myDataRow.Item("DatosDelTitular").ToString
                TipoDocumento = myDataRow.Item("TipoDocumento").ToString
                NroDocumento = myDataRow.Item("NroDocumento").ToString
                ' These two flags are assigned without ToString, so the column must hold a value
                ' convertible to Boolean; a conversion error goes to the catch and its two
                ' messages.
                CuentaCorriente = myDataRow.Item("CuentaCorriente")
                Mayorista = myDataRow.Item("Mayorista")
                Email = myDataRow.Item("Email").ToString
                Observaciones = myDataRow.Item("Observaciones").ToString

                Dim IvaDbCommand As OleDb.OleDbDataAdapter
                IvaDbCommand = New OleDb.OleDbDataAdapter("Select * from IVAComprador order by codigo", dbConnection)

                Dim IvaDataTable As New DataTable
                Dim IvaRow As DataRow

                IvaDataTable.Clear()
                IvaDbCommand.Fill(IvaDataTable)
                Dim IvaDataColumns(1) As DataColumn
                IvaDataColumns(0) = IvaDataTable.Columns("Codigo")
                IvaDataTable.PrimaryKey = IvaDataColumns
                With IvaDataTable.Rows
                    ' The customer's CondicionIVA text is the key into IVAComprador; when no row
                    ' matches, Descripcion and CodImp are left unchanged.
                    IvaRow = .Find(CondicionIVA)
                End With
                If Not IsNothing(IvaRow) Then
                    With IvaRow
                        Descripcion = .Item("Descripcion").ToString()
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos Clientes")
        End Try
    End Sub

    Public Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim myDataTable As New DataTable
        Dim ConfigDbCommand As OleDb.OleDbDataAdapter
        Dim DataColumns(1) As DataColumn
        Try
            ' The business row is chosen by the registered name in NOMBRERegistro, passed as a
            ' positional OleDb parameter rather than joined into the SQL text.
            ConfigDbCommand = New OleDb.OleDbDataAdapter("Select * from ConfigComercio Where RazonSocial=? order by RazonSocial", dbConnection)
            ConfigDbCommand.SelectCommand.Parameters.Clear()
            ConfigDbCommand.SelectCommand.Parameters.Add("@RazonSocial", OleDb.OleDbType.WChar, 255).Value = NOMBRERegistro
            myDataTable.Clear()
            ConfigDbCommand.Fill(myDataTable)
            If myDataTable.Rows.Count > 0 Then
                ' Only the first matching row is read. Apart from DigitosInicioCodLocal, the
                ' fields are assigned directly, so a null column raises a conversion error that
                ' lands in the catch.
                Razonsocial = myDataTable.Rows(0)("RazonSocial")
                Direccion = myDataTable.Rows(0)("Direccion")
                Localidad = myDataTable.Rows(0)("Localidad")
                Provincia = myDataTable.Rows(0)("Provincia")
                CodPostal = myDataTable.Rows(0)("CodPostal")
                Telefono = myDataTable.Rows(0)("Telefono")
                CondIVA = myDataTable.Rows(0)("CondIVA")
                NroDeCUIT = myDataTable.Rows(0)("NroDeCUIT")
                NroIngresosBrutos = myDataTable.Rows(0)("NroIngresosBrutos")
                Email = myDataTable.Rows(0)("Email")
                Sucursal = myDataTable.Rows(0)("Sucursal")
                DigitosInicioCodLocal = myDataTable.Rows(0)("DigitosInicioCodLocal").ToString

                Dim IvaDbCommand As OleDb.OleDbDataAdapter
                IvaDbCommand = New OleDb.OleDbDataAdapter("Select * from IVAVendedor order by Codigo", dbConnection)

                Dim IvaDataTable As New DataTable
                Dim IvaRow As DataRow

                IvaDataTable.Clear()
                IvaDbCommand.Fill(IvaDataTable)

                DataColumns(0) = IvaDataTable.Columns("Codigo")
                IvaDataTable.PrimaryKey = DataColumns
                With IvaDataTable.Rows
                    ' The seller-side VAT table IVAVendedor is searched with CondIVA, mirroring
                    ' the buyer lookup in BuscarCliente.
                    IvaRow = .Find(CondIVA)
                End With
                If Not IsNothing(IvaRow) Then
                    With IvaRow
                        Descripcion = .Item("Descripcion").ToString()
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos de Comercio")
        Finally

        End Try
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' The three payment slots are cleared before the detail form opens, so values from an
        ' earlier sale do not carry over.
        For i As Byte = 0 To 2
            Tpago(i) = 0
            Pagos(i) = 0
            Saldos(i) = 0
        Next
        If grdDataGridPagos.Rows.Count = 0 Then
            MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
            Exit Sub
        End If

        With grdDataGridPagos
            VisorDetallesVentas.Hora1.Value = .CurrentRow.Cells("Fecha").Value
            ' The detail form's time range runs from the sale's timestamp to one second later,
            ' e.g. 10:15:30 to 10:15:31, to cover records saved in that same second.
            VisorDetallesVentas.Hora2.Value = DateAdd(DateInterval.Second, 1, CDate(.CurrentRow.Cells("Fecha").Value))

            VisorDetallesVentas.Fecha1.Value = CDate(.CurrentRow.Cells("Fecha").Value)
            VisorDetallesVentas.Fecha2.Value = DateAdd(DateInterval.Second, 1, CDate(.CurrentRow.Cells("Fecha").Value))

            VisorDetallesVentas.Venta.Text = .CurrentRow.Cells("CodVenta").Value
            VisorDetallesVentas.Clientes.Text = .CurrentRow.Cells("CodCliente").Value
            VisorDetallesVentas.Cajas.Text = .CurrentRow.Cells("NroCaja").Value
            VisorDetallesVentas.Vendedores.Text = .CurrentRow.Cells("CodVendedor").Value
        End With

        Dim Msg As MsgBoxResult
        Msg = MsgBox("Este listado puede tardar mucho tiempo dependiendo del las fechas seleccionadas, ¿Continuar?", MsgBoxStyle.YesNo)

        If Msg = MsgBoxResult.No Then Exit Sub

        ' NotaCredito is set only after the user confirms, so cancelling leaves the flag as it
        ' was.
        NotaCredito = True
        VisorDetallesVentas.MdiParent = Principal
        VisorDetallesVentas.Show()



    End Sub


    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        Transferir()

    End Sub

    Sub Transferir()
        Dim FechaHasta As DateTime
        Dim FechaDesde As DateTime
        Dim NroCaja As Integer
        Dim NroCliente As Integer
        Dim NroVenta As Integer
        Dim Pago As Decimal

        If grdDataGridPagos.Rows.Count = 0 Then
            MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim Msg As MsgBoxResult
        ' The user confirms before anything changes; answering No exits with no database writes.
        Msg = MsgBox("Esta seguro que quiere convertir las compra seleccionada en Cuenta corriente?, ¿Continuar?", MsgBoxStyle.YesNo)

        If Msg = MsgBoxResult.No Then Exit Sub

        Hora1.Value = grdDataGridPagos.CurrentRow.Cells("Fecha").Value
        Hora2.Value = DateAdd(DateInterval.Second, 1, CDate(grdDataGridPagos.CurrentRow.Cells("Fecha").Value))

        Fecha1.Value = CDate(grdDataGridPagos.CurrentRow.Cells("Fecha").Value)
        Fecha2.Value = DateAdd(DateInterval.Second, 1, CDate(grdDataGridPagos.CurrentRow.Cells("Fecha").Value))

        Venta.Text = grdDataGridPagos.CurrentRow.Cells("CodVenta").Value
        Clientes.Text = grdDataGridPagos.CurrentRow.Cells("CodCliente").Value
        Cajas.Text = grdDataGridPagos.CurrentRow.Cells("NroCaja").Value
        Vendedores.Text = grdDataGridPagos.CurrentRow.Cells("CodVendedor").Value

        ' A row with invoice type 0 and customer 0 has no customer attached, so the user first
        ' creates one in ABMClientes and then picks it from ItemSel in mode 4; cancelling the
        ' picker ends without changes.
        If grdDataGridPagos.CurrentRow.Cells("CodTipoFactura").Value = 0 And CDbl(Clientes.Text) = 0 Then
            MsgBox("Ingrese los datos del cliente y luego Cierre el formulario y elija el cliente de la lista")

            ABMClientes.Visible = False
            QuitarMdiParent(ABMClientes)
            ABMClientes.ShowDialog()
            ABMClientes.Dispose()

            Sel = 4
            ItemSel.ShowDialog()
            ItemSel.Dispose()
            If Salida Then
                NroCliente = NroItem
            Else
                Exit Sub
            End If
        Else
            NroCliente = Clientes.Text
        End If

        ' The customer filter is cleared and the grid reloaded, and the loop below walks whatever
        ' rows that reload shows.
        Clientes.Text = ""
        CargarGrilla()

        For i As Integer = 0 To grdDataGridPagos.Rows.Count - 1
            NroVenta = grdDataGridPagos.Rows(i).Cells("CodVenta").Value
            FechaDesde = grdDataGridPagos.Rows(i).Cells("Fecha").Value
            FechaHasta = DateAdd(DateInterval.Second, 1, CDate(grdDataGridPagos.Rows(i).Cells("Fecha").Value))
            NroCaja = grdDataGridPagos.Rows(i).Cells("NroCaja").Value

            Dim myOleDbCommand As OleDb.OleDbCommand
            Dim CodTipoPago As Integer = grdDataGridPagos.Rows(i).Cells("CodTipoPago").Value
            ' The amount moved is the payment minus the change given, e.g. 1000 paid with 200
            ' change moves 800.
            Pago = grdDataGridPagos.Rows(i).Cells("Pago").Value - grdDataGridPagos.Rows(i).Cells("Vuelto").Value

            ' A row already of type 2, the type the update writes, is rejected, as are a negative
            ' customer number and a net amount of zero or less. The loop stops at the first
            ' rejected row, and rows before it stay updated.
            If Not CodTipoPago = 2 And NroCliente >= 0 And Pago > 0 Then

                ' The customer's balance is adjusted by the negated net amount before the payment
                ' row is rewritten; when Fin is set afterwards, the method returns before the
                ' update.
                GuardaSaldoClientes(NroCliente, -Pago)
                If Fin Then Exit Sub
                myOleDbCommand = New OleDb.OleDbCommand
                myOleDbCommand.CommandType = CommandType.Text
                ' The payment rows are picked by cash register, sale code and the one-second time
                ' window, and rows already of type 2 are excluded; OleDb binds the parameters by
                ' position, so the Add order below must match the question marks.
                myOleDbCommand.CommandText = "UPDATE Pagos SET CodTipoPago=?, CodCliente=? WHERE NroCaja=? and CodTipoPago<>?  and CodVenta =? and Fecha >=? and Fecha <= ? "
                myOleDbCommand.Connection = dbConnection

                With myOleDbCommand
                    .Parameters.Clear()

                    .Parameters.Add("@CodTipoPago", OleDb.OleDbType.Integer).Value = 2
                    .Parameters.Add("@CodCliente", OleDb.OleDbType.Integer).Value = NroCliente
                    .Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                    .Parameters.Add("@CodTipoPago2", OleDb.OleDbType.Integer).Value = 2
                    .Parameters.Add("@CodVenta", OleDb.OleDbType.Integer).Value = NroVenta
                    .Parameters.Add("@Fecha1", OleDb.OleDbType.Date).Value = FechaDesde
                    .Parameters.Add("@Fecha2", OleDb.OleDbType.Date).Value = FechaHasta


                End With

                ' The connection is opened only around this single statement and is closed in
                ' Finally even if the update fails.
                dbConnection.Open()
                Try
                    myOleDbCommand.ExecuteNonQuery()
                Finally
                    dbConnection.Close()
                End Try

            Else
                MsgBox("Error, no existe el cliente, el tipo de pago ya existe o el pago es cero")
                Exit Sub
            End If
        Next

        ' After every row is transferred, the form's fields are cleared and the grid is reloaded
        ' to show the new payment types.
        Limpiar2()
        CargarGrilla()

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' Picker mode 9 returns the chosen code in NroItem when Salida is set, and Sel goes back
        ' to 0 so later pickers start from a neutral mode.
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then Proveedor.Text = NroItem
        Sel = 0
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        IngresarPresupuesto()
    End Sub

    Sub IngresarPresupuesto()
        ' Presupuesto stays True only while this method runs, and every exit path shown sets it
        ' back to False.
        Presupuesto = True

        If grdDataGridPagos.Rows.Count = 0 Then
            MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
            Presupuesto = False
            Exit Sub
        End If

        For i As Byte = 0 To 2
            Tpago(i) = 0
            Pagos(i) = 0
            Saldos(i) = 0
        Next

        Try
            ConfiguracionCajadbDataTable.Clear()
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
            If Not ConfiguracionCajadbDataTable.Rows.Count = 0 Then
                Dim DataColumns(1) As DataColumn

                DataColumns(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")

                ConfiguracionCajadbDataTable.PrimaryKey = DataColumns

                With ConfiguracionCajadbDataTable.Rows
                    ' The printer settings for the current register NroCaja are looked up by
                    ' primary key; null columns become 0 through IIf.
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With

                If Not IsNothing(ConfiguracionCajadbDataRow) Then
                    With ConfiguracionCajadbDataRow

                        Impresora = IIf(IsDBNull(.Item("Impresora")) = True, 0, .Item("Impresora"))
                        Modelo = IIf(IsDBNull(.Item("Modelo")) = True, 0, .Item("Modelo"))
                        Puerto = IIf(IsDBNull(.Item("Puerto")) = True, 0, .Item("Puerto"))
                        Velocidad = IIf(IsDBNull(.Item("Velocidad")) = True, 0, .Item("Velocidad"))

                        ' ImprimeTicket is turned on only when the register row exists; if it is
                        ' missing, the flag keeps its earlier value, and a read error turns it
                        ' off.
                        ImprimeTicket = True
                    End With
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, configure la impresora y reimprima el formulario si lo necesita")
            ImprimeTicket = False
        End Try

        Try
            Venta.Text = grdDataGridPagos.CurrentRow.Cells("CodVenta").Value
            NroPresupuesto = grdDataGridPagos.CurrentRow.Cells("CodVenta").Value
            NumTicket = NroPresupuesto

            ' PagoRows collects every payment of the selected sale, and its first row supplies the
            ' invoice type and date; if no rows match, indexing row 0 throws, the catch shows the
            ' error, and Presupuesto is reset.
            PagoRows = PagosdbDatatable.Select("CodVenta =" & NroPresupuesto)
            CodTipoFactura = PagoRows(0)("CodTipoFactura")
            FechaVentas = CDate(PagoRows(0)("Fecha"))

            ' Only invoice type 5 continues; any other type aborts with the message that the row
            ' is not a quote.
            If CodTipoFactura <> 5 Then
                MsgBox("El registro seleccionado No es un Presupuesto o Cotización por lo que se abortará el proceso", MsgBoxStyle.Critical)
                Presupuesto = False
                Exit Sub
            End If

            Pagado = False
            RegPrecioTotalVentas = grdDataGridPagos.CurrentRow.Cells("TotalVenta").Value
            ' PagoVentas runs modally and reports success through Pagado, which was cleared just
            ' before so an earlier result cannot count.
            PagoVentas.ShowDialog()
            PagoVentas.Dispose()
            DoEvents()

            If Pagado Then
                ' A new sale number is computed and saved only after payment succeeds, then shown
                ' zero-padded to six digits, e.g. 42 becomes "Venta Nº 000042".
                NroVenta = CalcularUltimoNumeroDeVenta(NroVenta)
                GuardarNroVenta(NroVenta)
                CajaVentas.NumeroVenta.Texto = "Venta Nº " & Format(NroVenta, "000000")
                CambiarCursor()
                MOk()
            End If
            Presupuesto = False

        Catch ex As Exception
            Presupuesto = False
            MsgBox(ex.Message())
        End Try

    End Sub

    Private Sub ImprimirCotizacion_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirCotizacion.PrintPage
        ' Each page of the quote printout is drawn by ImprimeABCX with the page's graphics
        ' arguments.
        ImprimeABCX(e)
    End Sub

    Private Sub ExportarAExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportarAExcel.Click
        ' The grid is passed as it currently stands, so the export holds the rows the current
        ' filters show.
        GenerarExcel(grdDataGridPagos)
    End Sub
End Class
