' Lists suppliers with an outstanding balance, records payments against the selected supplier's
' balance and can print a receipt for each payment. On load and on each refresh, a grid and a
' summed total are filled from the Proveedores table. A row click copies code, name, address and
' balance into text boxes, and a payment rewrites that balance and appends a
' PagosDeudasProveedores row. The register's printer configuration, read at load into shared
' globals such as Impresora, Puerto and Velocidad, decides whether the receipt goes to a fiscal
' printer driver, to raw serial text or to a GDI page drawn by ImprimeABCX. Printing state
' (copias, linea, nroPagina and the running totals) lives in fields so that successive PrintPage
' calls can continue one another.
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports FiscalPrinterLib
Imports System.Drawing.Printing

Public Class DeudasProveedores

    ''' <summary>
    ''' Grid source. Its starting query lists only positive balances, highest first. CargarGrilla
    ''' later swaps its SelectCommand for a filtered one, and CmdUpdate_Click and SaldoProveedor
    ''' refill through whichever command it holds at that moment.
    ''' </summary>
    ReadOnly ProveedoresdbAdapter As New OleDbDataAdapter("Select * from Proveedores where saldo > 0 order by saldo desc", InicioCarga.dbConnection)
    ReadOnly ProveedoresdbDataset As New DataSet
    ReadOnly ProveedoresdbDatatable As New DataTable
    Dim ProveedoresdbDataRow As DataRow

    ''' <summary>
    ''' Receives the single-row sum(Saldo) query built from Cadena; its command is assigned each
    ''' time before Fill.
    ''' </summary>
    ReadOnly SaldoProveedoresdbAdapter As New OleDbDataAdapter
    ReadOnly SaldoProveedoresdbDataset As New DataSet
    ReadOnly SaldoProveedoresdbDatatable As New DataTable
    ReadOnly SaldoProveedoresdbDataRow As DataRow

    ''' <summary>
    ''' cmd rewrites the supplier balance and cmd1 inserts the payment row. Both are reused for
    ''' every payment, which is why cmd1's parameter list is cleared before each use.
    ''' </summary>
    ReadOnly cmd As New OleDbCommand
    ReadOnly cmd1 As New OleDbCommand

    ''' <summary>
    ''' Sum of the listed balances. It is reset to 0 before each read because SUM over no rows comes
    ''' back as DBNull.
    ''' </summary>
    Dim Total As Double
    ReadOnly vali As New Validar
    ''' <summary>
    ''' Per-register printer settings. The table is given NroCaja as primary key before rows are
    ''' looked up with Find.
    ''' </summary>
    ReadOnly ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", InicioCarga.dbConnection)
    ReadOnly ConfiguracionCajadbDataset As New DataSet
    ReadOnly ConfiguracionCajadbDataTable As New DataTable
    Dim ConfiguracionCajadbDataRow As DataRow

    ''' <summary>
    ''' Full Documentos list. ImprimeABCX re-reads it for each header to find the letter and name
    ''' that belong to TipoDocImpreso.
    ''' </summary>
    ReadOnly DocumentosCajadbAdapter As New OleDbDataAdapter("select * from Documentos", InicioCarga.dbConnection)
    ReadOnly DocumentosCajadbDataSet As New DataSet
    ReadOnly DocumentosCajadbDataTable As New DataTable
    ReadOnly DocumentosCajadbDataRow As DataRow

    ''' <summary>
    ''' Only the TipoDocumento column. It feeds the document chooser, so ComboDoc.SelectedIndex is a
    ''' position in this list.
    ''' </summary>
    ReadOnly DocumentosCajadbAdapter2 As New OleDbDataAdapter("select TipoDocumento from Documentos", InicioCarga.dbConnection)
    ReadOnly DocumentosCajadbDataSet2 As New DataSet
    ReadOnly DocumentosCajadbDataTable2 As New DataTable
    ReadOnly DocumentosCajadbDataRow2 As DataRow


    ReadOnly TPagosdbAdapter As New OleDbDataAdapter("Select * from TiposDePagos order by codigo", InicioCarga.dbConnection)
    ReadOnly TPagosdbDataset As New DataSet
    ReadOnly TPagosdbDatatable As New DataTable
    ReadOnly TPagosdbDataRow As DataRow

    ReadOnly CommandSQL As OleDbCommand

    ''' <summary>
    ''' Page and copy counters are fields, not locals, because PrintDocument calls PrintPage once
    ''' per page and ImprimeABCX must resume where the previous page stopped. They are reset in its
    ''' final branch.
    ''' </summary>
    Dim copias As Integer = 1
    Dim linea As Integer = 0
    Dim nroPagina As Integer = 1
    Dim NumTicket As String = ""
    ReadOnly ImpreEpson() As String = {"", "TM2000", "TM200", "TM200", "TM200", "TM200", "TM200", "LX300", "FX880"}
    ReadOnly ImpreHasar() As String = {"", "HJ20", "H320", "H321", "H322", "HPL8", "HPL1200", "H615", "H715", "HPR4", "H930", "H951"}
    ReadOnly ImpreNCR() As String = {"", "NCR2008", "H715", "H615", "TM2000"}

    ReadOnly Puertos() As String = {"", "COM1", "COM2", "COM3", "COM4", "COM5"}
    ''' <summary>
    ''' Indexed by the stored Velocidad setting: index 9 gives 9600, index 14 gives 115200 and index
    ''' 0 gives 0.
    ''' </summary>
    ReadOnly Velocidades() As Integer = {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}

    ''' <summary>
    ''' Running net and tax totals for the printed receipt. They are added to line by line across
    ''' pages and zeroed only when the last page is done.
    ''' </summary>
    Dim TotalNeto As Decimal = 0
    Dim TotalIVA As Decimal = 0
    Dim SaldoFinal As String = ""
    ReadOnly linea_producto As Integer = 0
    ReadOnly dbDataTable As New DataTable
    ReadOnly Titulo As String = ""
    ReadOnly PagoRows() As DataRow
    Dim DocRows() As DataRow
    ''' <summary>
    ''' One driver instance serves the cash drawer at load and the ticket and invoice routines. Each
    ''' routine sets port and baud rate again before its first call.
    ''' </summary>
    ReadOnly AxPrinterFiscal1 As New AxPelviZo.AxPrinterFiscal

    ''' <summary>
    ''' Fills the payment-type list, the supplier grid and the total, then reads this register's
    ''' printer configuration and prepares ComboDoc and the cash drawer for the configured printer
    ''' kind. The configuration is read before the printer branch because that branch uses the
    ''' Impresora, Puerto and Velocidad values it sets.
    ''' </summary>
    Private Sub DeudasProveedores_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' FillSchema goes into the DataSet while Fill goes into the separate DataTable, so the
        ' bound table gets the rows but not the key information.
        TPagosdbAdapter.FillSchema(TPagosdbDataset, SchemaType.Source, "TiposDePagos")
        TPagosdbAdapter.Fill(TPagosdbDatatable)
        TipoPago.DataSource = TPagosdbDatatable
        TipoPago.DisplayMember = "TiposDePago"
        TipoPago.Text = "Efectivo"

        ' Cadena is the WHERE clause for the total query. Checked means every balance, unchecked
        ' keeps only positive ones, and a supplier code adds an equality on Codigo. For "15"
        ' unchecked it becomes "where Saldo > 0  and Codigo = 15"; Val turns "15x" into 15 and
        ' non-numeric text into 0.
        If CheckBox1.Checked = True Then
            Cadena = If(Proveedores.Text = "", "", "where  Codigo = " & Val(Proveedores.Text) & "")
        Else
            Cadena = "where Saldo > 0 " + If(Proveedores.Text = "", "", " and Codigo = " & Val(Proveedores.Text) & "")
        End If

        ' The grid here comes from the adapter's starting query (positive balances, no code
        ' filter), while the total applies Cadena, so the two can differ until CargarGrilla runs.
        ProveedoresdbAdapter.FillSchema(ProveedoresdbDataset, SchemaType.Source, "Proveedores")
        ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
        grdDataGrid.DataSource = ProveedoresdbDatatable
        grdDataGrid.Focus()

        Dim cmdSaldos As New OleDbCommand("Select sum(Saldo) as Total from Proveedores " & Cadena & "", dbConnection)
        SaldoProveedoresdbDatatable.Clear()
        SaldoProveedoresdbAdapter.SelectCommand = cmdSaldos
        SaldoProveedoresdbAdapter.Fill(SaldoProveedoresdbDatatable)

        Total = 0
        ' SUM returns one row even when nothing matches, so Rows(0) exists. Its value is DBNull in
        ' that case, and Total then stays 0.
        If Not IsDBNull(SaldoProveedoresdbDatatable.Rows(0)("Total")) Then
            Total = SaldoProveedoresdbDatatable.Rows(0)("Total")
        End If

        JRBtnNet6.Texto = "Total: " & Format(Total, "C" & D)

        Try
            ConfiguracionCajadbDataTable.Clear()

            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

            ' With an empty table, ConfiguracionCajadbDataRow stays as it was and the printer
            ' globals keep whatever values they already held.
            If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then
                Dim column(1) As DataColumn
                column(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ' Find needs a primary key. Declaring NroCaja as key also makes duplicate NroCaja
                ' rows throw here, which the Catch reports.
                ConfiguracionCajadbDataTable.PrimaryKey = column

                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)

                End With
                'Capturo los datos de configuracion de la caja
                If Not IsNothing(ConfiguracionCajadbDataRow) Then
                    ' Each NULL column falls back to 0, and NomDocImpreso to "Ticket". An
                    ' unconfigured register therefore has Impresora 0, which the later Select Case
                    ' statements treat as "print nothing".
                    Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow("Impresora")), 0, ConfiguracionCajadbDataRow("Impresora"))
                    Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow("Modelo")), 0, ConfiguracionCajadbDataRow("Modelo"))
                    Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow("Puerto")), 0, ConfiguracionCajadbDataRow("Puerto"))
                    Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow("Velocidad")), 0, ConfiguracionCajadbDataRow("Velocidad"))
                    ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeTicket")), 0, ConfiguracionCajadbDataRow("ImprimeTicket"))
                    ImprimeListado = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeListado")), 0, ConfiguracionCajadbDataRow("ImprimeListado"))
                    TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("TipoDocImpreso")), 0, ConfiguracionCajadbDataRow("TipoDocImpreso"))
                    NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("NomDocImpreso")), "Ticket", ConfiguracionCajadbDataRow("NomDocImpreso"))
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
        End Try


        Try
            ' Impresora picks the output path used here and again in Imprimir. Kind 1 uses the
            ' AxPrinterFiscal driver and kind 2 the HASAR class. Kinds 3 to 6 only bind the
            ' document list, and any other value does nothing here.
            Select Case Impresora
                Case 1
                    Try
                        DocumentosCajadbDataSet2.Clear()

                        ' Filling the DataSet creates its first table, which becomes the list. The
                        ' combo shows that table's first column, TipoDocumento.
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)

                        ComboDoc.DataSource = DocumentosCajadbDataSet2.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString

                        ComboDoc.Text = "Ticket"
                        ' The TipoDocImpreso set here is replaced further down, where this printer
                        ' kind uses SelectedIndex instead.
                        TipoDocImpreso = ComboDoc.SelectedValue
                    Catch ex As Exception
                    End Try

                    Try
                        ' CambiarCursor and MOk bracket the driver calls, and MOk runs on both the
                        ' success path and the error path.
                        CambiarCursor()
                        AxPrinterFiscal1.PortNumber = Puerto
                        AxPrinterFiscal1.BaudRate = CStr(Velocidades(Velocidad))
                        AxPrinterFiscal1.MessagesOn = True
                        ' A non-zero reply from drawer "1" is treated as failure and drawer "2" is
                        ' tried. Respuesta then holds only the second reply.
                        Respuesta = AxPrinterFiscal1.OpenCashDrawer("1")
                        If Respuesta <> 0 Then
                            Respuesta = AxPrinterFiscal1.OpenCashDrawer("2")
                        End If

                        MOk()
                    Catch ex As Exception
                        MOk()
                        MsgBox(ex.Message)
                    End Try


                Case 2
                    ' For the HASAR class the list holds DocumentosFiscales enum values, so
                    ' SelectedValue and SelectedItem are enum members rather than table rows.
                    ComboDoc.DataSource = [Enum].GetValues(GetType(DocumentosFiscales))
                    ComboDoc.Text = "TICKET_C"

                    Try
                        ' Model, port and baud rate go in before AutodetectarModelo and Comenzar.
                        ' Finalizar sits in Finally, so the session is closed even when opening
                        ' the drawer throws. Errors from the whole block end it without a message.
                        Dim TipoPrinter As New HASAR
                        TipoPrinter.Modelo = Modelo
                        TipoPrinter.Puerto = Puerto
                        TipoPrinter.Baudios = Velocidades(Velocidad)
                        With TipoPrinter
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
                ' Recomputes TipoDocImpreso from ComboDoc, replacing the value read from
                ' ConfiguracionCaja. Printer kind 2 takes the enum value, kinds 1, 3 and 4 take
                ' the list position, and kind 0 or any other kind keeps 0. Imprimir repeats this
                ' mapping right before printing.
                TipoDocImpreso = 0

                Select Case Impresora
                    Case 0
                        TipoDocImpreso = 0

                    Case 2
                        TipoDocImpreso = ComboDoc.SelectedValue

                    Case 1, 3, 4
                        TipoDocImpreso = ComboDoc.SelectedIndex
                End Select
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try


    End Sub

    ''' <summary>
    ''' Copies columns 0, 1, 2 and 10 of the clicked row by position, so the grid's column order
    ''' must follow the Proveedores table. The balance is normalised: "1234,5" becomes "1234.5", Val
    ''' reads 1234.5, and the result is shown as currency.
    ''' </summary>
    Private Sub grdDataGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdDataGrid.CellClick
        If grdDataGrid.Rows.Count > 0 Then
            TCodigo.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString
            TNombre.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString
            TDirecc.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString
            TSaldo.Text = Format(Val(grdDataGrid.CurrentRow.Cells(10).Value.ToString().Replace(",", ".")), "C" & D)
        End If
    End Sub

    ''' <summary>
    ''' Opens the shared ItemSel picker with Sel set to 9. The chosen code is copied into the filter
    ''' box only when the dialog reports Salida. Dispose means the next access builds a fresh
    ''' default instance.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Proveedores.Text = NroItem
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the current filter, then refreshes the detail boxes from whichever row the grid
    ''' makes current after rebinding.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        CambiarCursor()
        CargarGrilla()
        cargaProveedor()
        MOk()

    End Sub

    ''' <summary>
    ''' Clears the code filter and the all-balances option, so the grid returns to every supplier
    ''' with a positive balance.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Proveedores.Text = ""
        CheckBox1.Checked = False
        CargarGrilla()
        cargaProveedor()
    End Sub

    ''' <summary>
    ''' Enters payment mode. The grid is narrowed to the supplier in TCodigo so that CurrentRow,
    ''' read later by the printing code, is that supplier's row. The payment controls then replace
    ''' the Pago button. Nothing happens when no supplier has been picked.
    ''' </summary>
    Private Sub cmdPago_Click(sender As Object, e As EventArgs) Handles cmdPago.Click
        If TCodigo.Text = "" Then
            Exit Sub
        End If
        Proveedores.Text = TCodigo.Text
        CargarGrilla()
        cargaProveedor()
        TextBox1.Text = ""
        TextBox1.Visible = True
        cmdPago.Visible = False
        cmdUpdate.Visible = True
        cmdRefresh.Visible = True
        GroupBox14.Visible = True
        Label5.Visible = True
        Nota.Visible = True
        Borrar.Visible = True
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Records the amount in TextBox1 as a payment against the balance shown in TSaldo, then leaves
    ''' payment mode, reloads the grid and optionally prints. For a balance of 1000 and a payment of
    ''' 250, the supplier's Saldo becomes 750, and the payment row stores 1000 as SaldoAnterior and
    ''' 750 as SaldoFinal. A payment above the balance leaves a negative Saldo.
    ''' </summary>
    Private Sub CmdUpdate_Click(sender As Object, e As EventArgs) Handles cmdUpdate.Click
        Try
            Dim FechaSaldo As Date = Now()

            Dim Saldo As Double

            If TSaldo.Text = "" Then
                Saldo = 0
            Else
                ' TSaldo holds the currency-formatted text written by cargaProveedor. CDec parses
                ' it under the current culture, so the symbol and separators shown must be ones
                ' that culture accepts.
                Saldo = CDec(TSaldo.Text)
            End If


            If TextBox1.Text = "" Then
                MsgBox("¡Debe ingresar el Pago!")
                TextBox1.Focus()
                Exit Sub
            End If

            cmd1.CommandType = CommandType.Text
            ' Amounts, codes and the date are concatenated into the SQL as text, while TipoPago
            ' and Observaciones go through the two ? placeholders. OleDb binds parameters by
            ' position, not by name, so the two AddWithValue calls must stay in the placeholders'
            ' order. The date uses the #-delimited MM/dd/yyyy literal form.
            cmd1.CommandText = "INSERT INTO PagosDeudasProveedores (CodProveedor, FechaPago, Pago, SaldoAnterior, SaldoFinal, NroCaja, CodEmpleado, TipoPago, Observaciones ) VALUES ('" & Val(TCodigo.Text.Replace(",", ".")) & "',#" & Format(FechaSaldo, "MM/dd/yyyy HH:mm:ss") & "#,'" & CDec(TextBox1.Text) & "','" & CStr(Saldo) & "','" & CStr(Saldo - CDec(TextBox1.Text)) & "' , '" & NroCaja & "' , '" & NroCodVendedor & "', ?, ? )"
            ' Without this Clear, parameters from earlier payments would remain ahead of the new
            ' ones and be the ones bound to the placeholders.
            cmd1.Parameters.Clear()
            cmd1.Parameters.AddWithValue("@TipoPago", TipoPago.Text)
            cmd1.Parameters.AddWithValue("@Observaciones", Nota.Text)

            cmd1.Connection = dbConnection

            ' The new balance is computed from the same inputs as the SaldoFinal in the INSERT, so
            ' both statements store the same figure.
            cmd.CommandText = "UPDATE Proveedores SET Saldo= '" & CStr(Saldo - CDec(TextBox1.Text)) & "', FechaSaldo=#" & Format(FechaSaldo, "MM/dd/yyyy HH:mm:ss") & "#  WHERE Codigo = " & Val(TCodigo.Text) & ""
            cmd.Connection = dbConnection
            ' The balance is written before the payment row, so a failure leaves no payment
            ' behind and the suggested retry writes the same balance again.
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            cmd1.ExecuteNonQuery()
            dbConnection.Close()

            cmdPago.Visible = True
            cmdUpdate.Visible = False
            cmdRefresh.Visible = False
            TextBox1.Visible = False
            GroupBox14.Visible = False
            Label5.Visible = False
            Nota.Visible = False
            Borrar.Visible = False
            ' The refill uses the adapter's current SelectCommand, which cmdPago_Click narrowed to
            ' this supplier. The grid then shows only the updated row, or no row once the balance
            ' is no longer positive and the all-balances option is off.
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)

            cargaProveedor()

            ' Printing runs after the reload, so the balance the printing code reads from the grid
            ' or the database is already the new one.
            If Comprobante.Checked = True Then
                Imprimir()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ' ActualizarBasedeDatosSQL runs with the connection as the failure left it. The Close
            ' that follows lets the next payment attempt open the connection again.
            ActualizarBasedeDatosSQL(dbConnection)
            dbConnection.Close()
            MsgBox("Reintente nuevamente el pago")
        End Try

    End Sub

    ''' <summary>
    ''' Picks the output routine from the printer kind and the document chosen in ComboDoc.
    ''' TipoDocImpreso is recomputed first with the same mapping as the load code. Kind 1 sends type
    ''' 0 to TicketEpson and any positive type to EpsonFactura; a SelectedIndex of -1 prints
    ''' nothing. Kind 2 sends enum value 84 to TicketHasarOCX and every other value to HasarFactura.
    ''' </summary>
    Sub Imprimir()
        Dim FechaSaldo As Date = Now()

        Try
            TipoDocImpreso = 0

            Select Case Impresora
                Case 0
                    TipoDocImpreso = 0

                Case 2
                    TipoDocImpreso = ComboDoc.SelectedValue

                Case 1, 3, 4
                    TipoDocImpreso = ComboDoc.SelectedIndex
            End Select
        Catch ex As Exception
        End Try

        Try
            If Comprobante.Checked = True Then
                ' Kind 3 only warns, kind 4 prints a GDI page or a serial ticket, and kinds 0, 5
                ' and 6 match no case, so nothing is printed for them.
                Select Case Impresora
                    Case 1
                        Select Case TipoDocImpreso
                            Case 0

                                Call TicketEpson()

                            Case 1
                                Call EpsonFactura()

                            Case Is > 1
                                Call EpsonFactura()


                        End Select

                    Case 2
                        Select Case TipoDocImpreso
                            Case 84
                                Call TicketHasarOCX()
                            Case Else
                                Call HasarFactura()
                        End Select

                    Case 3
                        MsgBox("Impresora no Configurada")
                        Exit Sub

                    Case 4
                        Select Case TipoDocImpreso
                            Case 0
                                ' For document type 0, PuertoUSB chooses between two outputs. One
                                ' is the installed printer named in settings, through
                                ' ImprimirFacturaBCX, whose PrintPage handler calls ImprimeABCX.
                                ' The other is raw text on the serial port.
                                If My.Settings.PuertoUSB = True Then
                                    Me.ImprimirFacturaBCX.PrinterSettings.PrinterName = My.Settings.Impresora
                                    Me.ImprimirFacturaBCX.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                    Me.ImprimirFacturaBCX.Print()
                                Else
                                    Call ImprimirticketSerie()
                                End If

                            Case 1
                                Me.ImprimirFacturaBCX.PrinterSettings.PrinterName = My.Settings.Impresora
                                Me.ImprimirFacturaBCX.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                Me.ImprimirFacturaBCX.Print()

                            ' Types 1 to 4 and 9 all print the same PrintDocument, and ImprimeABCX
                            ' varies the layout by TipoDocImpreso. Types not listed print nothing.
                            Case 2, 3, 4
                                Me.ImprimirFacturaBCX.PrinterSettings.PrinterName = My.Settings.Impresora
                                Me.ImprimirFacturaBCX.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                Me.ImprimirFacturaBCX.Print()

                            Case 9
                                Me.ImprimirFacturaBCX.PrinterSettings.PrinterName = My.Settings.Impresora
                                Me.ImprimirFacturaBCX.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                Me.ImprimirFacturaBCX.Print()

                        End Select
                End Select
            End If
        Catch ex As Exception
            MsgBox("Error en configuración de impresora")
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs one fiscal receipt through the HASAR class. It sets model, port and baud rate,
    ''' auto-detects, calls Comenzar, opens the receipt with the enum value chosen in ComboDoc, and
    ''' closes it with NroCopias copies. The number returned in Resultado2 becomes NumTicket before
    ''' Finalizar. Any exception ends the routine without a message and skips Finalizar.
    ''' </summary>
    Sub TicketHasarOCX()
        Try
            Dim Resultado2 As New Object
            Dim TipoPrinter As New HASAR
            Dim IVA As Double = 21


            TipoPrinter.Modelo = Modelo

            TipoPrinter.Puerto = Puerto
            TipoPrinter.Baudios = Velocidades(Velocidad)


            TipoPrinter.AutodetectarModelo()

            TipoPrinter.AutodetectarControlador()

            TipoPrinter.Comenzar()


            TipoPrinter.AbrirComprobanteFiscal(ComboDoc.SelectedValue)

            Dim i As Long


            For i = 0 To grdDataGrid.RowCount - 1
                ' Each row's description is lower-cased and cut to 20 characters, and the quantity
                ' is cut to 10 characters.
                Dim vdescripcion As String = Mid(grdDataGrid.Rows(i).Cells("Descripcion").Value.ToString.ToLower, 1, 20)
                Dim vcantidad As String = Mid(grdDataGrid.Rows(i).Cells("Cantidad").Value.ToString, 1, 10)
                ' codprecio carries a one-character tax type in front of the price. For a value
                ' such as "+ $15,50" with Divisa "$", Mid starts at 3 + 1 = 4 and yields "15,50",
                ' which is converted to Double under the current culture.
                Dim vprecio As Double = Mid(grdDataGrid.Rows(i).Cells("codprecio").Value.ToString, 3 + Len(Trim(Divisa)), 20)
                Dim vtipoIVA As String = Mid(grdDataGrid.Rows(i).Cells("codprecio").Value.ToString, 1, 1)
                IVA = grdDataGrid.Rows(i).Cells("IVA").Value
            Next

            TipoPrinter.CerrarComprobanteFiscal(NroCopias.Value, Resultado2)
            NumTicket = Resultado2.ToString
            TipoPrinter.Finalizar()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same HASAR session steps as the ticket, but loads the store and supplier data first
    ''' and passes them to DatosCliente before opening the receipt with ComboDoc.SelectedItem.
    ''' DatosCliente always receives TIPO_CUIT and RESPONSABLE_INSCRIPTO, and the receipt closes
    ''' with one copy whatever NroCopias says. Errors end the routine silently.
    ''' </summary>
    Sub HasarFactura()
        Try
            Dim Resultado2 As New Object
            Dim IVA As Double = 21

            Dim tipoletra As Char = "M"
            Dim TipoPrinter As New HASAR

            TipoPrinter.Modelo = Modelo

            TipoPrinter.Puerto = Puerto
            TipoPrinter.Baudios = Velocidades(Velocidad)


            TipoPrinter.AutodetectarControlador()

            TipoPrinter.Comenzar()

            Dim AliDesc As String = ""
            Dim BusDesc As String = ""
            Dim LocalidadDesc As String = ""
            Dim ProvinciaDesc As String = ""
            Dim CodPosDom As String = ""
            Dim TelDom As String = ""
            Dim CodCondIva As String = ""
            Dim NroCUITDom As String = ""
            Dim Ing_BrutosDom As String = ""
            Dim EmailDom As String = ""
            Dim SucursalDom As String = ""
            Dim DigitosDom As String = ""
            Dim CondIVADesc As String = ""
            Dim CodImpDom As String = ""

            BuscarConfiguracionComercio(AliDesc, BusDesc, LocalidadDesc, ProvinciaDesc, CodPosDom, TelDom, CodCondIva, NroCUITDom, Ing_BrutosDom, EmailDom, SucursalDom, DigitosDom, CondIVADesc, CodImpDom)

            Dim Cliente As String = ""
            Dim ContactoCliente As String = ""
            Dim TelCliente As String = ""
            Dim CodCondIvaCliente As String = ""
            Dim EmailCliente As String = ""
            Dim SaldoCliente As String = ""
            Dim FechaSaldoCliente As String = ""
            Dim ObservacionesCliente As String = ""
            Dim CondIVADescCliente As String = ""
            Dim DirecCliente As String = ""
            Dim CodImpCliente As String = ""

            ' The supplier is looked up by the Proveedor global, which ImprimeABCX sets from the
            ' grid's current row; the filter box only decides whether the lookup runs. By
            ' position, the supplier's Domicilio, Localidad and Provincia land in LocalidadDesc,
            ' ProvinciaDesc and TelDom, replacing the store values, and its NroDeCUIT lands in
            ' EmailDom.
            If Not Proveedores.Text = "" Then
                BuscarProveedor(Proveedor, Cliente, ContactoCliente, LocalidadDesc, ProvinciaDesc, TelDom, TelCliente, CodCondIvaCliente, EmailDom, EmailCliente, SaldoCliente, FechaSaldoCliente, ObservacionesCliente, CondIVADescCliente, CodImpCliente)
            End If

            TipoPrinter.DatosCliente(Cliente, CodCondIvaCliente, TiposDeDocumento.TIPO_CUIT, TiposDeResponsabilidades.RESPONSABLE_INSCRIPTO, ContactoCliente & " - " & LocalidadDesc & " - " & ProvinciaDesc)

            TipoPrinter.AbrirComprobanteFiscal(ComboDoc.SelectedItem)

            Dim i As Long
            Dim vprecio As Double

            For i = 0 To grdDataGrid.RowCount - 1
                Dim vdescripcion As String = Mid(grdDataGrid.Rows(i).Cells("Descripcion").Value.ToString.ToLower, 1, 20)
                Dim vcantidad As String = Mid(grdDataGrid.Rows(i).Cells("Cantidad").Value.ToString, 1, 10)
                Dim cod As String = CStr(Mid(grdDataGrid.Rows(i).Cells("codprecio").Value.ToString, 3 + Len(Trim(Divisa)), 20))
                Dim vtipoIVA As String = Mid(grdDataGrid.Rows(i).Cells("codprecio").Value.ToString, 1, 1)
                IVA = 21
                ' Type 1 takes the price from PrecioUnitario without tax: 121 with IVA 21 gives
                ' 121 / 1.21 = 100. Other types use the price embedded in codprecio as it is.
                If TipoDocImpreso = 1 Then
                    vprecio = grdDataGrid.Rows(i).Cells("PrecioUnitario").Value / (1 + (grdDataGrid.Rows(i).Cells("IVA").Value / 100))
                Else
                    vprecio = cod
                End If

            Next

            TipoPrinter.CerrarComprobanteFiscal(1, Resultado2)

            TipoPrinter.Finalizar()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Writes a plain-text receipt for the payment straight to the serial port named in settings,
    ''' opening and closing the port around the writes so it is not held between tickets. It needs a
    ''' current grid row for the supplier code and balance. Any failure closes the port and shows
    ''' one message.
    ''' </summary>
    Sub ImprimirticketSerie()
        Try
            Dim data As String = ""

            SerialPort1.PortName = My.Settings.Puerto
            SerialPort1.Open()
            ' Raw control sequences go out before the text lines, sent exactly as written with no
            ' printer driver in between.
            data = Chr(27) & Chr(33) & Chr(8)
            SerialPort1.Write(data)
            SerialPort1.Write(Chr(27) & "a" & CStr(1))
            data = "*TICKET " + My.Application.Info.ProductName.ToUpper + "*"
            SerialPort1.WriteLine(data)
            SerialPort1.WriteLine("")
            data = "Caja Nro: " + NroCaja
            SerialPort1.WriteLine(data)
            data = "Fecha/Hora: " + Format(Now(), "dd/MM/yyyy HH:mm:ss")
            SerialPort1.WriteLine(data)
            SerialPort1.WriteLine("")
            SerialPort1.WriteLine(NOMBREPrograma)
            SerialPort1.WriteLine("* Ticket *")
            SerialPort1.WriteLine("Fecha: " & Format(Now(), "dd/MM/yyyy") & "  Hora: " & Format(Now(), "HH:mm:ss"))

            SerialPort1.WriteLine("Caja Nº " & NroCaja & " Cliente N°:" & TCodigo.Text & "-" & TNombre.Text)

            SerialPort1.WriteLine("Cant. -  Tipo Prod. -  Desc.    - $ uni. -  subt.")

            ' The paid amount is read from TextBox1 with commas turned into dots for Val: "250,50"
            ' is read as 250.5 and printed as currency.
            SerialPort1.WriteLine("0000000000000 Por Pago de Cuenta Corriente son: " & Format(Val(TextBox1.Text.Replace(",", ".")), "C" & D))
            ' Cliente and SaldoFinal are shared globals and are overwritten here. The balance line
            ' is printed only when both the balance and the supplier code are above zero.
            Cliente = grdDataGrid.CurrentRow.Cells("Codigo").Value.ToString
            SaldoFinal = grdDataGrid.CurrentRow.Cells("Saldo").Value.ToString
            If CDbl(SaldoFinal) > 0 And Cliente > 0 Then
                SerialPort1.WriteLine("Su Saldo en Cuenta Corriente N° " & Cliente & " es: " & Format(Val(SaldoFinal.Replace(",", ".")), "C" & D))
            End If
            NumTicket = NroVenta

            ' Three empty lines advance the paper after the last text line.
            For i = 0 To 2
                SerialPort1.WriteLine("")
            Next
            SerialPort1.Close()
        Catch ex As Exception
            SerialPort1.Close()
            MsgBox("Error al imprimir el Ticket, Avise al Programador y verifique su conexión a la impresora de tickets")
        End Try
    End Sub
    ''' <summary>
    ''' Prints the grid rows as a ticket through the AxPrinterFiscal driver: OpenTicket, then one
    ''' SendTicketItem per row, then CloseTicket, with the ticket number taken from AnswerField_3.
    ''' Respuesta keeps only the reply of the latest call. There is no Try here, so an exception
    ''' reaches Imprimir, which reports a printer configuration error.
    ''' </summary>
    Sub TicketEpson()
        Dim tipoletra As Char = "M"

        Dim IVA As Double = 21
        AxPrinterFiscal1.PortNumber = Puerto
        AxPrinterFiscal1.BaudRate = CStr(Velocidades(Velocidad))
        AxPrinterFiscal1.MessagesOn = True
        Respuesta = AxPrinterFiscal1.OpenTicket
        Dim AliDesc As String = ""
        Dim BusDesc As String = ""
        Dim LocalidadDesc As String = ""
        Dim ProvinciaDesc As String = ""
        Dim CodPosDom As String = ""
        Dim TelDom As String = ""
        Dim CodCondIva As String = ""
        Dim NroCUITDom As String = ""
        Dim Ing_BrutosDom As String = ""
        Dim EmailDom As String = ""
        Dim SucursalDom As String = ""
        Dim DigitosDom As String = ""
        Dim CondIVADesc As String = ""
        Dim CodImpDom As String = ""
        BuscarConfiguracionComercio(AliDesc, BusDesc, LocalidadDesc, ProvinciaDesc, CodPosDom, TelDom, CodCondIva, NroCUITDom, Ing_BrutosDom, EmailDom, SucursalDom, DigitosDom, CondIVADesc, CodImpDom)
        Dim i As Long
        For i = 0 To grdDataGrid.RowCount - 1
            Dim vdescripcion As String = Mid(grdDataGrid.Rows(i).Cells("Descripcion").Value.ToString, 1, 20)
            Dim vcantidad As String = Mid(grdDataGrid.Rows(i).Cells("Cantidad").Value.ToString, 1, 10)
            Dim cod As String = CStr(Mid(grdDataGrid.Rows(i).Cells("codprecio").Value.ToString, 3 + Len(Trim(Divisa)), 20))
            Dim vtipoIVA As String = Mid(grdDataGrid.Rows(i).Cells("codprecio").Value.ToString, 1, 1)
            IVA = grdDataGrid.Rows(i).Cells("IVA").Value
            ' The first character of codprecio picks the driver's item letter: "+" gives M, "-"
            ' gives m, "B" gives R and "C" gives r. Any other character keeps the previous row's
            ' letter, which starts as M.
            Select Case vtipoIVA
                Case "+"
                    tipoletra = "M"
                Case "-"
                    tipoletra = "m"
                Case "B"
                    tipoletra = "R"
                Case "C"
                    tipoletra = "r"
            End Select
            ' Quantity, price and tax rate are sent as whole numbers scaled by 1000 or 100:
            ' quantity 2 becomes "2000", price 15.5 becomes "1550" and IVA 21 becomes "2100". The
            ' Replace only matters when a fraction survives the scaling, e.g. "1,25" becomes
            ' "1.25".
            Respuesta = AxPrinterFiscal1.SendTicketItem(vdescripcion, CStr(vcantidad * 1000).ToString.Replace(",", "."), CStr(cod * 100).ToString.Replace(",", "."), CStr(IVA * 100).ToString.Replace(",", "."), tipoletra, 1, 0, 0)
        Next
        Respuesta = AxPrinterFiscal1.CloseTicket
        NumTicket = AxPrinterFiscal1.AnswerField_3
    End Sub

    ''' <summary>
    ''' Issues an invoice through the AxPrinterFiscal driver. The letter comes from TipoDocImpreso,
    ''' and store and supplier data are loaded. OpenInvoice receives the supplier fields and a line
    ''' built from ComboDoc, the NCF setting and NroVenta. Each grid row then goes out through
    ''' SendInvoiceItem, CloseInvoice finishes with the same letter, and AnswerField_3 becomes
    ''' NumTicket.
    ''' </summary>
    Sub EpsonFactura()
        Dim tipoletra As Char = "M"

        Dim IVA As Double = 21
        AxPrinterFiscal1.PortNumber = Puerto
        AxPrinterFiscal1.BaudRate = CStr(Velocidades(Velocidad))
        AxPrinterFiscal1.MessagesOn = True
        Dim Letra As Char
        ' Types 1 to 10 each map to a letter, with 3 and 5 both giving C. Any other type leaves
        ' Letra as the null character.
        Select Case TipoDocImpreso
            Case 1
                Letra = "A"
            Case 2
                Letra = "B"
            Case 3
                Letra = "C"
            Case 4
                Letra = "X"
            Case 5
                Letra = "C"
            Case 6
                Letra = "D"
            Case 7
                Letra = "E"
            Case 8
                Letra = "L"
            Case 9
                Letra = "N"
            Case 10
                Letra = "R"
        End Select

        Dim AliDesc As String = ""
        Dim BusDesc As String = ""
        Dim LocalidadDesc As String = ""
        Dim ProvinciaDesc As String = ""
        Dim CodPosDom As String = ""
        Dim TelDom As String = ""
        Dim CodCondIva As String = ""
        Dim NroCUITDom As String = ""
        Dim Ing_BrutosDom As String = ""
        Dim EmailDom As String = ""
        Dim SucursalDom As String = ""
        Dim DigitosDom As String = ""
        Dim CondIVADesc As String = ""
        Dim CodImpDom As String = ""
        BuscarConfiguracionComercio(AliDesc, BusDesc, LocalidadDesc, ProvinciaDesc, CodPosDom, TelDom, CodCondIva, NroCUITDom, Ing_BrutosDom, EmailDom, SucursalDom, DigitosDom, CondIVADesc, CodImpDom)


        Dim Cliente As String = ""
        Dim ContactoCliente As String = ""
        Dim TelCliente As String = ""
        Dim CodCondIvaCliente As String = ""
        Dim EmailCliente As String = ""
        Dim SaldoCliente As String = ""
        Dim FechaSaldoCliente As String = ""
        Dim ObservacionesCliente As String = ""
        Dim CondIVADescCliente As String = ""
        Dim NroDeCUITCliente As String = ""
        Dim DirecCliente As String = ""
        Dim CodImpCliente As String = ""

        ' Positional binding works as in HasarFactura: the supplier's Domicilio, Localidad,
        ' Provincia and NroDeCUIT land in LocalidadDesc, ProvinciaDesc, TelDom and EmailDom.
        ' DirecCliente is not among the arguments, so it reaches OpenInvoice empty.
        If Not Proveedores.Text = "" Then
            BuscarProveedor(Proveedor, Cliente, ContactoCliente, LocalidadDesc, ProvinciaDesc, TelDom, TelCliente, CodCondIvaCliente, EmailDom, EmailCliente, SaldoCliente, FechaSaldoCliente, ObservacionesCliente, CondIVADescCliente, CodImpCliente)
        End If


        Respuesta = AxPrinterFiscal1.OpenInvoice("T", "C", Letra, NroCopias.Value.ToString, "P", "10", CodImpDom, TelCliente,
             Cliente, DirecCliente, My.Settings.IT, CodCondIvaCliente, "N", ContactoCliente, ComboDoc.Text & " Venta Nro:" & My.Settings.NCF & "-" & NroVenta.ToString, "0", "0", "0", "G")
        Dim i As Long
        For i = 0 To grdDataGrid.RowCount - 1
            Dim vdescripcion As String = Mid(grdDataGrid.Rows(i).Cells("Descripcion").Value.ToString, 1, 20)
            Dim vcantidad As String = Mid(grdDataGrid.Rows(i).Cells("Cantidad").Value.ToString, 1, 10)
            Dim cod As String = CStr(Mid(grdDataGrid.Rows(i).Cells("codprecio").Value.ToString, 3 + Len(Trim(Divisa)), 20))
            Dim vtipoIVA As String = Mid(grdDataGrid.Rows(i).Cells("codprecio").Value.ToString, 1, 1)
            IVA = grdDataGrid.Rows(i).Cells("IVA").Value
            Select Case vtipoIVA
                Case "+"
                    tipoletra = "M"
                Case "-"
                    tipoletra = "m"
                Case "B"
                    tipoletra = "R"
                Case "C"
                    tipoletra = "r"
            End Select
            Dim vprecio As Decimal
            ' Type 1 sends a tax-free price: PrecioUnitario 121 at IVA 21 becomes 100. Other types
            ' send the price embedded in codprecio.
            If TipoDocImpreso = 1 Then
                vprecio = grdDataGrid.Rows(i).Cells("PrecioUnitario").Value / (1 + (grdDataGrid.Rows(i).Cells("IVA").Value / 100))
            Else
                vprecio = cod
            End If
            ' Format "#.00" followed by Replace(",", "") yields hundredths only where the decimal
            ' separator is a comma: 100 becomes "100,00" and then "10000". Under a dot separator
            ' it stays "100.00". Quantity and rate are scaled the same way as in the ticket: 2
            ' gives "2000" and 21 gives "2100".
            Respuesta = AxPrinterFiscal1.SendInvoiceItem(vdescripcion, (vcantidad * 1000).ToString.Replace(",", ""), Format(vprecio, "#.00").Replace(",", ""), CStr(IVA * 100).ToString.Replace(",", ""), tipoletra, "1", "0", "", "", "", "0", "0")
        Next

        Respuesta = AxPrinterFiscal1.CloseInvoice("T", Letra, "FINAL")
        NumTicket = AxPrinterFiscal1.AnswerField_3

    End Sub
    ''' <summary>
    ''' Lets the user pick the register's default document in ItemSel, with Sel set to 3, and stores
    ''' the choice both in globals and in ConfiguracionCaja. It runs an UPDATE when the loaded
    ''' configuration already holds a row for NroCaja and an INSERT otherwise, then reloads the
    ''' configuration table. Cancelling the picker changes nothing.
    ''' </summary>
    Sub Documento()
        Try
            ' A new command on each call keeps the single ? parameter from piling up across calls.
            Dim cmd As New OleDbCommand
            Sel = 3
            ' The picker's outputs are blanked first, so values left from an earlier selection
            ' cannot be taken as this one.
            NroItem = 0
            CodImpresionItem = ""
            TipoFacturaImpresionItem = ""
            DescripcionItem = ""
            ItemSel.ShowDialog()
            ItemSel.Dispose()
            If Salida = True Then
                ' On acceptance the choice becomes both the stored registration codes and the
                ' active TipoDocImpreso used by the printing code.
                RegCodDocumento = NroItem
                RegCodImpresionFactura = CodImpresionItem
                RegTipoFactura = TipoFacturaImpresionItem
                TipoDocImpreso = NroItem

                Dim column(1) As DataColumn
                column(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = column

                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With

                If IsNothing(ConfiguracionCajadbDataRow) Then
                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    ' NroCaja and NroItem are quoted into the SQL, while the description goes
                    ' through the positional ? parameter.
                    cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, TipoDocImpreso, NomDocImpreso) VALUES ('" & NroCaja & "', '" & NroItem & "', ?)"
                    cmd.Parameters.AddWithValue("@NomDocImpreso", DescripcionItem)
                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

                Else
                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "UPDATE ConfiguracionCaja SET TipoDocImpreso= '" & NroItem & "' , NomDocImpreso= ? where NroCaja=" & NroCaja
                    cmd.Parameters.AddWithValue("@NomDocImpreso", DescripcionItem)
                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels payment mode without writing anything: it restores the Pago button and hides the
    ''' payment controls. Closing an already closed connection does nothing.
    ''' </summary>
    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        Try
            dbConnection.Close()
            cmdPago.Visible = True
            cmdUpdate.Visible = False
            cmdRefresh.Visible = False
            TextBox1.Visible = False
            GroupBox14.Visible = False
            Label5.Visible = False
            Nota.Visible = False
            Borrar.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grdDataGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdDataGrid.CellContentClick

    End Sub

    ''' <summary>
    ''' Opens the payment history for the supplier in TCodigo, covering twelve months back from now
    ''' up to today. It sets the viewer's date and time bounds and runs its search before showing it
    ''' as an MDI child of Principal. Nothing opens while the grid is empty.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If Not grdDataGrid.RowCount = 0 Then

                VisorPagosProveedores.Hora1.Value = Now.Date
                ' Hora1 at midnight and Hora2 at 23:59:59 make the time bounds span the whole day.
                VisorPagosProveedores.Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
                VisorPagosProveedores.Fecha1.Value = DateAdd(DateInterval.Month, -12, Now)
                VisorPagosProveedores.Fecha2.Value = Now.Date

                VisorPagosProveedores.Proveedores.Text = TCodigo.Text
                VisorPagosProveedores.Button1_Click(sender, e)


                CambiarCursor()
                VisorPagosProveedores.MdiParent = Principal
                VisorPagosProveedores.Show()

                MOk()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Close()
    End Sub

    ''' <summary>
    ''' Reads the current row into the detail boxes first, then narrows the grid to that code. The
    ''' order matters because CargarGrilla rebinds the grid and moves CurrentRow.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        cargaProveedor()
        Proveedores.Text = TCodigo.Text
        CargarGrilla()
    End Sub

    ''' <summary>
    ''' Public counterpart of the cell-click handler. It copies code, name, address and the
    ''' column-10 balance of the current row into the text boxes that CmdUpdate_Click and the
    ''' printing code later read. With no rows, the boxes keep their previous contents.
    ''' </summary>
    Public Sub cargaProveedor()
        Try
            If grdDataGrid.Rows.Count > 0 Then
                TCodigo.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString
                TNombre.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString
                TDirecc.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString
                TSaldo.Text = Format(Val(grdDataGrid.CurrentRow.Cells(10).Value.ToString().Replace(",", ".")), "C" & D)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, because the query may take long, and then opens the purchase-payments
    ''' viewer for the supplier in TCodigo. The viewer is limited to the last twelve months and the
    ''' "Cuenta Corriente" payment type, and its search runs right away.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            If grdDataGrid.RowCount = 0 Then
                Exit Sub
            End If

            CambiarCursor()
            Dim result As MsgBoxResult = MsgBox("Este listado puede tardar mucho tiempo dependiendo del las fechas seleccionadas, ¿Continuar?", MsgBoxStyle.YesNo)

            If result = MsgBoxResult.No Then
                Exit Sub
            End If

            VisorPagosCompras.MdiParent = Principal
            VisorPagosCompras.Show()

            VisorPagosCompras.Proveedores.Text = TCodigo.Text
            VisorPagosCompras.Hora1.Value = Now.Date
            VisorPagosCompras.Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
            VisorPagosCompras.Fecha1.Value = DateAdd(DateInterval.Month, -12, Now)
            VisorPagosCompras.Fecha2.Value = Now.Date
            VisorPagosCompras.TipoPago.Text = "Cuenta Corriente"

            VisorPagosCompras.Button1_Click(sender, e)

            MOk()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the supplier list and the total from the current filter, using the same Cadena for
    ''' both so the grid and the total agree. The new SelectCommand stays on ProveedoresdbAdapter,
    ''' which is why later plain Fill calls on it, after a payment and in SaldoProveedor, return
    ''' this filtered set.
    ''' </summary>
    Sub CargarGrilla()
        Try
            If CheckBox1.Checked = True Then
                ' With the option checked and no code, Cadena is empty and every supplier is
                ' listed whatever its balance. Unchecked with code 7, it gives "where Saldo > 0
                ' and Codigo = 7".
                Cadena = If(Proveedores.Text = "", "", "where  Codigo = " & Val(Proveedores.Text) & "")
            Else
                Cadena = "where Saldo > 0 " + If(Proveedores.Text = "", "", " and Codigo = " & Val(Proveedores.Text) & "")
            End If

            Dim cmd As New OleDbCommand("Select * from Proveedores " & Cadena & " order by saldo desc", dbConnection)
            ' Fill adds to the rows already present, so without this Clear the list would repeat.
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.SelectCommand = cmd

            ProveedoresdbAdapter.FillSchema(ProveedoresdbDataset, SchemaType.Source, "Proveedores")
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
            grdDataGrid.DataSource = ProveedoresdbDatatable
            grdDataGrid.Focus()


            cmd = New OleDbCommand("Select sum(Saldo) as Total from Proveedores " & Cadena & "", dbConnection)
            SaldoProveedoresdbDatatable.Clear()
            SaldoProveedoresdbAdapter.SelectCommand = cmd
            SaldoProveedoresdbAdapter.Fill(SaldoProveedoresdbDatatable)

            Total = 0
            If Not IsDBNull(SaldoProveedoresdbDatatable.Rows(0)("Total")) Then
                Total = SaldoProveedoresdbDatatable.Rows(0)("Total")
            End If

            JRBtnNet6.Texto = "Total: " & Format(Total, "C" & D)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the Validar check on every change to the payment box and keeps its result in the shared
    ''' Res.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Res = vali.ValidaDbPesos(TextBox1)
    End Sub

    ''' <summary>
    ''' DataError fires when a cell value cannot be shown or committed. The handler shows a message
    ''' and sends Ctrl+Z to the focused control.
    ''' </summary>
    Private Sub grdDataGrid_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles grdDataGrid.DataError

        MsgBox("Error en Grilla")
        SendKeys.Send("^Z")
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        GenerarExcel(grdDataGrid)
    End Sub


    ''' <summary>
    ''' Draws one page of the payment receipt. The header holds the logo, store data, document
    ''' letter and number, followed by the supplier block and column titles. The payment line comes
    ''' next, priced from TextBox1, and the last page adds the totals and the supplier's current
    ''' balance. The end of the method sets e.HasMorePages to decide whether another page follows.
    ''' </summary>
    Sub ImprimeABCX(ByVal e As PrintPageEventArgs)
        ' Document type 9 draws nothing, so the page printed for that type stays empty.
        If TipoDocImpreso = 9 Then
            Exit Sub
        End If

        Dim renglon As String = ""
        Dim yPos As Integer = e.MarginBounds.Top
        Dim renglones As Integer = 0
        Dim MedioAbajo As Boolean = False
        Dim CantidadRengloneS As Integer = 1
        Dim renglonesSalida As Integer = 1
        Dim despeje As Integer = 0

        Dim fuentesize As Integer = CInt(My.Settings.TamañoFuente.SizeInPoints)
        Dim espacioA = 15

        ' Landscape and full portrait pages keep a 50-unit bottom reserve. Half-sheet prints use
        ' half the page height only when the font is at most 19 points, because the test is 1 <=
        ' 20 - size. A 10-point font on a 1100-unit-tall page gives ejeY = 550 - 15 = 535; a
        ' 20-point font falls back to 1100 - 50 = 1050.
        If My.Settings.Apaisada = True Then
            despeje = 18
            espacioA = 50
        ElseIf My.Settings.MediaHoja = True Then
            If CantidadRengloneS <= 20 - fuentesize Then
                renglonesSalida = 2
                despeje = 9
                espacioA = 15
            Else
                despeje = 30
                espacioA = 50
            End If
        Else
            despeje = 30
            espacioA = 50
        End If

        ' ejeX is the right edge minus 15, and puntoX is half of it. ejeY is the bottom limit used
        ' for the footer bands, the totals and the page-break test.
        Dim ejeX As Integer = e.PageSettings.Bounds.Width - 15
        Dim ejeY As Integer = (e.PageSettings.Bounds.Height / renglonesSalida) - (espacioA)

        Dim fuente1 As New Font("arial", 10, FontStyle.Bold)
        Dim fuente2 As New Font("arial", 7, FontStyle.Regular)
        Dim Ticketfuente3 As New Font("arial", fuentesize, FontStyle.Regular)
        Dim fuente4 As New Font("arial", 9, FontStyle.Bold)
        Dim fuente5 As New Font("arial", 10, FontStyle.Regular)
        Dim cBrush As New SolidBrush(Color.Black)
        Dim lineaF1 As Integer = fuente1.GetHeight(e.Graphics)
        Dim lineaT3 As Integer = Ticketfuente3.GetHeight(e.Graphics)
        Dim StrFormat As New StringFormat()
        Dim lineajrF2 As Single = Ticketfuente3.GetHeight(e.Graphics)
        Dim lineajrF4 As Single = fuente4.GetHeight(e.Graphics)
        Dim MC As Integer = My.Settings.MC
        Dim CharY As Integer = CInt(Ticketfuente3.SizeInPoints / 2)
        ' nroEspacios moves the description and later columns right by MC times half the font
        ' size; with MC 30 and a 10-point font they move 150 units.
        Dim nroEspacios As Integer = MC * CharY
        Dim puntoX As Integer = CInt(ejeX / 2)

        Try
            ' renglones is still 0 at this point, so every page gets the full header.
            If renglones = 0 Then
                Dim imageP As Image = Nothing
                ' The logo file next to the executable is used only when SeleccionLogo is on. With
                ' SeleccionLogo on and no file, neither a logo nor a text title is drawn.
                If My.Settings.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") = True Then

                    imageP = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    If Not IsNothing(imageP) Then
                        e.Graphics.DrawImage(imageP, (puntoX - 150), 50, 300, 100)

                        If My.Settings.MarcadeAgua = True Then

                            ' The color matrix keeps the colours, halves alpha and adds 0.5 to
                            ' red, green and blue. The second, page-wide copy of the logo
                            ' therefore appears faded behind the text.
                            Dim imageAtributes As New Imaging.ImageAttributes()

                            Dim colorMatrix As Imaging.ColorMatrix
                            Dim colorMatrixElements As Single()() =
                            {
                                New Single() {1, 0, 0, 0, 0},
                                New Single() {0, 1, 0, 0, 0},
                                New Single() {0, 0, 1, 0, 0},
                                New Single() {0, 0, 0, 0.5F, 0},
                                New Single() {0.5F, 0.5F, 0.5F, 0, 0}
                            }

                            colorMatrix = New Imaging.ColorMatrix(colorMatrixElements)
                            imageAtributes.SetColorMatrix(colorMatrix, Imaging.ColorMatrixFlag.[Default], Imaging.ColorAdjustType.[Default])

                            Dim ImageWidth As Integer = imageP.Width
                            Dim ImageHeight As Integer = imageP.Height
                            ' The watermark box starts a sixth of the page height plus 150 down
                            ' and ends 250 above ejeY. With an 1100-unit page and ejeY 1050, it
                            ' starts at 333 and is 617 tall.
                            Dim EspacioMDA As Integer = (e.PageBounds.Height / 6)
                            e.Graphics.DrawImage(imageP, New Rectangle(40, EspacioMDA + 150, ejeX - 75, ejeY - EspacioMDA - 250), 0, 0, ImageWidth, ImageHeight, GraphicsUnit.Pixel, imageAtributes)
                        End If
                    End If


                ElseIf My.Settings.SeleccionLogo = False Then

                    ' A text logo is roughly centred by moving left by half its length times its
                    ' point size: a 10-character logo in 12 points starts 60 units left of the
                    ' middle.
                    If My.Settings.Logo <> "" And Not IsNothing(My.Settings.FuenteLogo) Then
                        Dim ColorLogoForeA As New SolidBrush(My.Settings.ColorLogoFore)
                        e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, ColorLogoForeA, puntoX - (My.Settings.Logo.Length / 2 * My.Settings.FuenteLogo.SizeInPoints), 80)
                    Else
                        e.Graphics.DrawString(NOMBREPrograma, fuente1, cBrush, puntoX - (NOMBREPrograma.Length / 2 * fuente1.SizeInPoints), 100)
                        yPos = CInt(yPos + lineajrF2)
                    End If
                End If
                Dim NombreC As String = ""
                Dim BusFantC As String = ""
                Dim LocalidadC As String = ""
                Dim ProvinciaC As String = ""
                Dim CPostalC As String = ""
                Dim TelC As String = ""
                Dim CondIVAC As String = ""
                Dim NroCUITC As String = ""
                Dim Ing_BrutosC As String = ""
                Dim EmailC As String = ""
                Dim SucursalC As String = ""
                Dim DigitosInicioCodLocalC As String = ""
                Dim CondIVADescC As String = ""
                Dim CodImpC As String = ""

                BuscarConfiguracionComercio(NombreC, BusFantC, LocalidadC, ProvinciaC, CPostalC, TelC, CondIVAC, NroCUITC, Ing_BrutosC, EmailC, SucursalC, DigitosInicioCodLocalC, CondIVADescC, CodImpC)
                ' yPos restarts at 40 for the right-hand block of document data, whatever the
                ' title step above did.
                yPos = 40

                If My.Settings.MatrizPuntosTickets = False Then
                    e.Graphics.DrawRectangle(Pens.Black, puntoX - 15, 20, 25, 25)
                End If

                Dim TipoLetra As Char
                ' CByte throws for a type below 0 or above 255. That ends the page through the
                ' outer Catch.
                Dim CodSinIva As Byte = CByte(TipoDocImpreso)
                DocumentosCajadbDataTable.Clear()

                DocumentosCajadbAdapter.Fill(DocumentosCajadbDataTable)
                ' The Documentos row for TipoDocImpreso supplies the letter drawn in the small
                ' top-centre box and the document name on the number line. With no matching row,
                ' no letter and "Ticket" are used. CType to Char keeps only the first character of
                ' TipoFactura, and a failed conversion leaves the letter empty.
                DocRows = DocumentosCajadbDataTable.Select("Codigo =" & CodSinIva)
                If DocRows.Length > 0 Then
                    Try
                        TipoLetra = CType(DocRows(0)("TipoFactura"), Char)
                    Catch
                    End Try
                Else
                    TipoLetra = Nothing
                End If

                e.Graphics.DrawString(TipoLetra, fuente1, Brushes.Black, puntoX - 10, yPos - 15)

                Dim NCInfo As String
                If DocRows.Length > 0 Then
                    NCInfo = CStr(DocRows(0)("TipoDocumento"))
                Else
                    NCInfo = "Ticket"
                End If

                Dim EjeXfacA As Integer = ejeX - 260

                ' The number line joins the document name, the NCF setting, NroVenta and the
                ' supplier code padded to five digits, so code 42 prints as 00042.
                e.Graphics.DrawString(NCInfo & " N°:" & My.Settings.NCF & "-" & NroVenta.ToString & "-" & Format(Val(TCodigo.Text), "00000"), fuente1, cBrush, EjeXfacA, yPos)
                yPos = CInt(yPos + lineajrF4)
                e.Graphics.DrawString("Caja Nº " & NroCaja & " Nro. Empleado: " & NroCodVendedor, fuente5, cBrush, EjeXfacA, yPos)
                yPos = CInt(yPos + lineajrF4)
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), fuente5, cBrush, EjeXfacA, yPos)
                yPos = CInt(yPos + lineajrF4)
                e.Graphics.DrawString("Nro CUIT:" & NroCUITC, fuente4, Brushes.Black, EjeXfacA, yPos)
                yPos = CInt(yPos + lineajrF4)
                e.Graphics.DrawString("Ing. Brutos:" & Ing_BrutosC, fuente4, Brushes.Black, EjeXfacA, yPos)
                yPos = CInt(yPos + lineajrF4)
                e.Graphics.DrawString("Cond. IVA:" & CondIVAC & " " & CondIVADescC, fuente4, Brushes.Black, EjeXfacA, yPos)
                yPos = CInt(yPos + lineajrF4)

                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, fuente4, Brushes.Black, EjeXfacA, yPos)
                ' The right-hand block is finished, so yPos jumps back to the top for the
                ' left-hand store block.
                yPos = 40
                e.Graphics.DrawString(Now, fuente1, cBrush, 35, yPos)
                yPos = 60
                e.Graphics.DrawString(NombreC, fuente4, Brushes.Black, 35, yPos)
                yPos = CInt(yPos + lineajrF4)
                e.Graphics.DrawString(BusFantC, fuente4, Brushes.Black, 35, yPos)
                yPos = CInt(yPos + lineajrF4)
                e.Graphics.DrawString("(" & CPostalC & ") " & LocalidadC & " " & ProvinciaC, fuente4, Brushes.Black, 35, yPos)
                yPos = CInt(yPos + lineajrF4)
                e.Graphics.DrawString("Tél: " + TelC, fuente4, Brushes.Black, 35, yPos)
                yPos = CInt(yPos + lineajrF4)
                e.Graphics.DrawString("Email: " + EmailC, fuente4, Brushes.Black, 35, yPos)

                ' Frames and shaded bands are drawn only while MatrizPuntosTickets is off. The
                ' band at 290 holds the column titles, and the band at ejeY - 70 holds the red
                ' total.
                If My.Settings.MatrizPuntosTickets = False Then
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, ejeX - 40, 150)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, ejeX - 40, 60)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, ejeX - 40, 60)

                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, ejeX - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, ejeX - 40, 20)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, ejeY - 70, ejeX - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, ejeY - 70, ejeX - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, ejeY - 50, ejeX - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, ejeY - 30, ejeX - 40, 20)
                End If

                Dim NombreP As String = ""
                Dim VendedorP As String = ""
                Dim TelefonoP As String = ""
                Dim CondIVAP As String = ""
                Dim EmailP As String = ""
                Dim SaldoP As String = ""
                Dim FechaSaldoP As String = ""
                Dim ObservacionesP As String = ""
                Dim CondIVADescP As String = ""
                Dim CodCondIvaP As String = ""

                ' Arguments bind by position, not by name. LocalidadC receives the supplier's
                ' Domicilio, ProvinciaC its Localidad, TelC its Provincia, EmailC its NroDeCUIT
                ' and VendedorP its NombreContacto, and they are printed as such. These overwrite
                ' the store values read above.
                If Proveedores.Text <> "" Then
                    BuscarProveedor(CInt(Val(Proveedores.Text)), NombreP, VendedorP, LocalidadC, ProvinciaC, TelC, TelefonoP, CondIVAP, EmailC, EmailP, SaldoP, FechaSaldoP, ObservacionesP, CondIVADescP, CodImpC)

                    ' The supplier block starts at a fixed 175, inside the second frame, which
                    ' runs from 170 to 230.
                    yPos = 175
                    e.Graphics.DrawString("Proveedor: " & Proveedores.Text & "  Nombre: " & NombreP, fuente5, cBrush, 35, yPos)
                    yPos = CInt(yPos + lineajrF4)
                    e.Graphics.DrawString(My.Settings.IT & ": " & EmailC & "  Cond. " & My.Settings.IVA & ": " & CondIVADescP, fuente5, cBrush, 35, yPos)
                    yPos = CInt(yPos + lineajrF4)
                    e.Graphics.DrawString("Domicilio: " + LocalidadC + "  Localidad: " + ProvinciaC + " Provincia: " + TelC, fuente5, cBrush, 35, yPos)
                    yPos = CInt(yPos + lineajrF4)

                    yPos = CInt(yPos + lineajrF4)
                    yPos = CInt(yPos + lineajrF4)
                End If
                e.HasMorePages = False
                ' The note always goes five lines below 175, whether or not the supplier block was
                ' drawn.
                yPos = CInt(175 + (5 * lineajrF4))
                e.Graphics.DrawString(Nota.Text, fuente4, cBrush, 40, yPos)

                e.Graphics.DrawString("Dranorex.com.ar", fuente2, cBrush, ejeX - 150, ejeY - 10)

                ' Type 1 adds columns for net price, tax rate, tax amount and price with tax.
                ' Every other type shows code, description, payment type, unit price and subtotal.
                If TipoDocImpreso = 1 Then
                    yPos = 295
                    e.Graphics.DrawString("Codigo", fuente4, cBrush, 20, yPos)
                    e.Graphics.DrawString("Descripcion", fuente4, cBrush, -50 + (nroEspacios / 2), yPos)
                    e.Graphics.DrawString("Tipo Pago", fuente4, cBrush, 30 + nroEspacios, yPos)
                    e.Graphics.DrawString("Precio/U", fuente4, cBrush, 180 + nroEspacios, yPos)
                    e.Graphics.DrawString("SubTotal", fuente4, cBrush, 260 + nroEspacios, yPos)
                    e.Graphics.DrawString(My.Settings.IVA & "%", fuente4, cBrush, 360 + nroEspacios, yPos)
                    e.Graphics.DrawString("Subtotal " & My.Settings.IVA, fuente4, cBrush, 410 + nroEspacios, yPos)
                    e.Graphics.DrawString("Total con " & My.Settings.IVA, fuente4, cBrush, 490 + nroEspacios, yPos)
                    yPos = CInt(yPos + lineajrF2)
                Else
                    yPos = 295
                    e.Graphics.DrawString("Codigo", fuente4, cBrush, 30, yPos)
                    e.Graphics.DrawString("Descripcion", fuente4, cBrush, 160, yPos)
                    e.Graphics.DrawString("Tipo Pago", fuente4, cBrush, nroEspacios + 240, yPos)
                    e.Graphics.DrawString("Precio/U", fuente4, cBrush, nroEspacios + 390, yPos)
                    e.Graphics.DrawString("SubTotal", fuente4, cBrush, nroEspacios + 470, yPos)
                    yPos = CInt(yPos + lineajrF2)
                End If
            End If

            Dim gr As Decimal = 0
            Dim vcantidad As Decimal = 0
            Dim PrecioU As Decimal = 0
            Dim MTIVA As Decimal = 0
            ' The line's data comes from the grid's current row and the payment box, not from the
            ' grid's rows. On a fresh print linea is 0, so the loop draws one line, because
            ' CantidadRengloneS is 1.
            Dim codigo As String = grdDataGrid.CurrentRow.Cells("Codigo").Value.ToString()
            Dim DescripcionF As String = "Pago Cuenta Corriente:"
            Dim precio As Decimal = 0
            Dim valor As Decimal = 0
            Dim vIVA As Decimal = 0
            Dim contPaginas As Integer = 0
            Dim letra As Char
            yPos = 315
            For i As Long = linea To CantidadRengloneS - 1

                letra = Mid("+", 1, 1)
                codigo = grdDataGrid.CurrentRow.Cells("Codigo").Value.ToString
                DescripcionF = "Pago Cuenta Corriente:"
                vcantidad = 1
                ' TextBox1 is converted to Decimal under the current culture. An empty or
                ' non-numeric box throws and ends printing with a message.
                precio = TextBox1.Text
                vIVA = 21
                e.HasMorePages = False

                If TipoDocImpreso = 1 Then

                    If My.Settings.MatrizPuntosTickets = False Then
                        e.Graphics.DrawRectangle(Pens.Black, 20, yPos, ejeX - 40, Math.Round(New Decimal(lineajrF2), 0))
                    End If

                    e.Graphics.DrawString(codigo, Ticketfuente3, cBrush, 20, yPos)
                    e.Graphics.DrawString(DescripcionF, Ticketfuente3, cBrush, -50 + (nroEspacios / 2), yPos)
                    e.Graphics.DrawString(TipoPago.Text, Ticketfuente3, cBrush, 30 + nroEspacios, yPos)
                    ' Type 1 splits the payment into net and tax at the fixed rate of 21. A
                    ' payment of 1210 prints 1000.00 net, 210.00 tax and 1210.00 total, and adds
                    ' 1000 and 210 to TotalNeto and TotalIVA.
                    PrecioU = precio / (1 + (vIVA / 100))
                    e.Graphics.DrawString(Format(PrecioU, "0.00"), Ticketfuente3, cBrush, 180 + nroEspacios, yPos)
                    gr = vcantidad * PrecioU

                    ' letra is "+" here, so the amount is added. The other branches subtract for
                    ' "-" and "B" and add for "C".
                    Select Case letra
                        Case "+"
                            TotalNeto += gr
                        Case "-"
                            TotalNeto -= gr
                        Case "B"
                            TotalNeto -= gr
                        Case "C"
                            TotalNeto += gr
                    End Select

                    e.Graphics.DrawString(Format(gr, "0.00"), Ticketfuente3, cBrush, 260 + nroEspacios, yPos)
                    e.Graphics.DrawString(Format(vIVA, "00.00").ToString, Ticketfuente3, cBrush, 350 + nroEspacios, yPos)
                    MTIVA = (precio - (precio / (1 + (vIVA / 100)))) * vcantidad
                    e.Graphics.DrawString(Format(MTIVA, "0.00"), Ticketfuente3, cBrush, 410 + nroEspacios, yPos)
                    e.Graphics.DrawString(Format(precio * vcantidad, "0.00"), Ticketfuente3, cBrush, 490 + nroEspacios, yPos)

                    Select Case letra
                        Case "+"
                            TotalIVA += MTIVA
                        Case "-"
                            TotalIVA -= MTIVA
                        Case "B"
                            TotalIVA -= MTIVA
                        Case "C"
                            TotalIVA += MTIVA
                    End Select

                Else

                    If My.Settings.MatrizPuntosTickets = False Then
                        e.Graphics.DrawRectangle(Pens.Black, 20, yPos, ejeX - 40, Math.Round(New Decimal(lineajrF2), 0))
                    End If


                    e.Graphics.DrawString(codigo, Ticketfuente3, cBrush, 25, yPos)
                    e.Graphics.DrawString(DescripcionF.ToString, Ticketfuente3, cBrush, 160, yPos)
                    e.Graphics.DrawString(TipoPago.Text, Ticketfuente3, cBrush, nroEspacios + 240, yPos)

                    If TipoDocImpreso = 1 Then
                        PrecioU = precio / (1 + (vIVA / 100))
                    Else
                        ' In this branch the type is not 1, so the unit price is the whole
                        ' payment, while the computed tax still accumulates in TotalIVA.
                        PrecioU = precio
                    End If

                    e.Graphics.DrawString(Format(PrecioU, "0.00"), Ticketfuente3, cBrush, nroEspacios + 390, yPos)

                    If TipoDocImpreso = 9 Then
                        vcantidad = -1 * vcantidad
                    End If

                    gr = vcantidad * PrecioU

                    Select Case letra
                        Case "+"
                            TotalNeto += gr
                        Case "-"
                            TotalNeto -= gr
                        Case "B"
                            TotalNeto -= gr
                        Case "C"
                            TotalNeto += gr
                    End Select
                    e.Graphics.DrawString(Format(gr, "0.00"), Ticketfuente3, cBrush, nroEspacios + 470, yPos)

                    MTIVA = (precio - (precio / (1 + (vIVA / 100)))) * vcantidad
                    Select Case letra
                        Case "+"
                            TotalIVA += MTIVA
                        Case "-"
                            TotalIVA -= MTIVA
                        Case "B"
                            TotalIVA -= MTIVA
                        Case "C"
                            TotalIVA += MTIVA
                    End Select
                End If

                renglones = renglones + 1
                yPos = CInt(yPos + lineajrF2)
                linea += 1

                ' A page ends early when the next line would reach the footer area, 75 above ejeY,
                ' or when despeje lines have been drawn. MedioAbajo then requests a continuation
                ' page, and a note names the next page number.
                If yPos >= ejeY - 75 Or renglones >= despeje Then

                    MedioAbajo = True
                    renglones = 0

                    e.Graphics.DrawString("Sigue en Pagina " & nroPagina + 1 & "...", fuente1, cBrush, ejeX - 160, ejeY - 47)
                    Exit For
                End If
            Next

            ' yPos moves into the totals area near the bottom, below the payment lines.
            yPos = ejeY - 65


            ' Totals and balance are drawn only once every line is out. For type 1 that means the
            ' tax total and the grand total TotalNeto + TotalIVA, e.g. 1000 + 210 = 1210.
            If linea >= CantidadRengloneS Then

                yPos = CInt(yPos + (lineajrF4 + 5))

                If TipoDocImpreso = 1 Then
                    e.Graphics.DrawString("Total " & My.Settings.IVA & " :" & Format(TotalIVA, "C" & D), fuente1, cBrush, 35, yPos)
                    yPos = CInt(yPos + (lineajrF4 + 5))
                    e.Graphics.DrawString("Total :" & Format(TotalNeto + TotalIVA, "C" & D), fuente1, cBrush, 35, yPos)
                    yPos = CInt(yPos + (lineajrF4 + 5))
                End If

                yPos = ejeY - 10
                ' Proveedor is set from the current row here. It is the same global the fiscal
                ' invoice routines later use for their supplier lookup.
                Proveedor = CInt(grdDataGrid.CurrentRow.Cells("Codigo").Value.ToString())
                SaldoFinal = grdDataGrid.CurrentRow.Cells("Saldo").Value.ToString()

                If Proveedor > 0 Then
                    ' The balance comes fresh from the database through SaldoProveedor, so after a
                    ' payment it shows the updated value. A code of 0 or less skips this line.
                    e.Graphics.DrawString("Su Saldo en Cuenta Corriente N° " & Proveedor & " es: " & Format(SaldoProveedor(Proveedor), "C" & D), fuente1, cBrush, 35, yPos)
                End If

                ' The red total repeats the payment amount as typed, not TotalNeto + TotalIVA.
                e.Graphics.DrawString("Total : $ " & Format(precio, "0.00"), fuente1, Brushes.Red, ejeX - 155, ejeY - 65)
                NumTicket = NroVenta
            End If

            ' There are three outcomes. After the last line with copias below 1, printing restarts
            ' from page 1 for another copy. After an early page break, it continues with the next
            ' page. Otherwise it finishes and resets every counter and total for the next print.
            If linea >= CantidadRengloneS And copias < 1 Then
                copias += 1
                linea = 0
                nroPagina = 1
                e.HasMorePages = True
            ElseIf MedioAbajo = True Then
                e.HasMorePages = True
                nroPagina += 1
            Else
                e.HasMorePages = False
                linea = 0
                copias = 1
                nroPagina = 1
                TotalNeto = 0
                TotalIVA = 0
            End If
        Catch ex As Exception
            ' A drawing error stops the job after this page. The counters are not reset here, so
            ' the next print starts from their current values.
            e.HasMorePages = False
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the whole Proveedores table and finds the row by Codigo; outputs keep their incoming
    ''' values when no row matches. Fields are copied in order, a NULL one as an empty string.
    ''' </summary>
    Sub BuscarProveedor(ByVal Codigo As Integer, ByRef Nombre As String, ByRef NombreContacto As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String, ByRef Email As String, ByRef Saldo As String, ByRef FechaSaldo As String, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)

        Dim cmd As New OleDbDataAdapter("Select * from Proveedores order by codigo", dbConnection)
        Dim Row As DataRow
        Dim Ds As New DataSet
        Dim Dt As New DataTable

        Try
            Dt.Clear()

            cmd.Fill(Dt)

            ' Declaring the key lets Rows.Find look up Codigo. A duplicate Codigo makes the key
            ' assignment throw into the Catch below before any output is set.
            Dim column(1) As DataColumn
            column(0) = Dt.Columns("Codigo")
            Dt.PrimaryKey = column
            With Dt.Rows
                Row = .Find(Codigo)
            End With
            If Not Row Is Nothing Then
                Nombre = Row("Denominacion").ToString
                NombreContacto = Row("NombreContacto").ToString
                Domicilio = Row("Domicilio").ToString
                Localidad = Row("Localidad").ToString
                Provincia = Row("Provincia").ToString
                Telefono = Row("Telefono").ToString
                CondicionIVA = Row("CondIVA").ToString
                NroCUIT = Row("NroDeCUIT").ToString
                Saldo = Row("Saldo").ToString
                FechaSaldo = Row("FechaSaldo").ToString
                Email = Row("Email").ToString
                Observaciones = Row("Observaciones").ToString

                ' The supplier's CondIVA text is matched against IVAComprador.Codigo to fill
                ' Descripcion and CodImp. An unknown condition leaves both as passed in. A NULL
                ' CodImp throws into the Catch after the other outputs are already set.
                Dim cmdiva As New OleDbDataAdapter("Select * from IVAComprador order by codigo", dbConnection)
                Dim Dsiva As New DataSet
                Dim Dtiva As New DataTable

                Dim Rowiva As DataRow

                Dtiva.Clear()

                cmdiva.Fill(Dtiva)
                Dim columnIVA(1) As DataColumn
                columnIVA(0) = Dtiva.Columns("Codigo")
                Dtiva.PrimaryKey = columnIVA
                With Dtiva.Rows
                    Rowiva = .Find(CondicionIVA)
                End With

                If Not IsNothing(Rowiva) Then
                    With Rowiva
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos Proveedores")
        End Try
    End Sub
    ''' <summary>
    ''' Finds the store by RazonSocial equal to NOMBRERegistro; without an exact match every output
    ''' stays as passed in. A NULL in any field but DigitosInicioCodLocal throws, leaving the
    ''' remaining outputs unchanged and showing the error.
    ''' </summary>
    Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim cmd As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
        Dim Ds As New DataSet
        Dim Dt As New DataTable
        Dim Row As DataRow
        Dim Rowiva As DataRow

        Try
            Dt.Clear()
            cmd.Fill(Dt)
            ' RazonSocial becomes the key, so two store rows with the same name make this
            ' assignment throw before any output is set.
            Dim column(1) As DataColumn
            column(0) = Dt.Columns("RazonSocial")
            Dt.PrimaryKey = column

            With Dt.Rows
                Row = .Find(NOMBRERegistro)
            End With
            If Not Row Is Nothing Then

                Razonsocial = Row("RazonSocial")
                Direccion = Row("Direccion")
                Localidad = Row("Localidad")
                Provincia = Row("Provincia")
                CodPostal = Row("CodPostal")
                Telefono = Row("Telefono")
                CondIVA = Row("CondIVA")
                NroDeCUIT = Row("NroDeCUIT")
                NroIngresosBrutos = Row("NroIngresosBrutos")
                Email = Row("Email")
                Sucursal = Row("Sucursal")
                DigitosInicioCodLocal = Row("DigitosInicioCodLocal").ToString

                ' CondIVA, just read from the store row, selects the IVAComprador row that
                ' supplies Descripcion and CodImp. With no match, those two outputs keep their
                ' incoming values.
                Dim cmdiva As New OleDbDataAdapter("Select * from IVAComprador order by Codigo", dbConnection)
                Dim Dsiva As New DataSet
                Dim Dtiva As New DataTable

                Dtiva.Clear()

                cmdiva.Fill(Dtiva)

                Dim columnIVA(1) As DataColumn
                columnIVA(0) = Dtiva.Columns("Codigo")
                Dtiva.PrimaryKey = columnIVA

                With Dtiva.Rows
                    Rowiva = .Find(CondIVA)
                End With

                If Not IsNothing(Rowiva) Then
                    With Rowiva
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos de Comercio")
        End Try

    End Sub
    ''' <summary>
    ''' Reloads the grid's own table through the adapter's current SelectCommand, keys it on Codigo
    ''' and returns column 10 of the matching row, or 0 for NULL. A code outside the loaded set,
    ''' such as a supplier excluded by the current filter, returns the Decimal default 0. Any error
    ''' also returns 0, after showing its message. Because this table is the grid's data source, the
    ''' grid refreshes as a side effect.
    ''' </summary>
    Function SaldoProveedor(ByVal CodProveedor As Integer) As Decimal
        Dim Saldo As Decimal
        Try
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)

            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
            Dim column(1) As DataColumn

            column(0) = ProveedoresdbDatatable.Columns("Codigo")
            ' Once set, the key stays on the table, so later Fill calls merge rows by Codigo
            ' instead of appending them.
            ProveedoresdbDatatable.PrimaryKey = column
            With ProveedoresdbDatatable.Rows
                ProveedoresdbDataRow = .Find(CodProveedor)
            End With
            ' Si lo encuentra
            If Not IsNothing(ProveedoresdbDataRow) Then
                With ProveedoresdbDataRow
                    If Not IsDBNull(.Item(10)) Then
                        Saldo = .Item(10)
                    Else
                        Saldo = 0
                    End If

                    Return Saldo
                End With

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' PrintDocument raises PrintPage once per page until e.HasMorePages is left False. All drawing
    ''' and pagination happen in ImprimeABCX.
    ''' </summary>
    Private Sub ImprimirFacturaBCX_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImprimirFacturaBCX.PrintPage
        ImprimeABCX(e)
    End Sub

End Class
