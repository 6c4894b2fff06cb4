' Handles the sales-detail viewer's credit-note workflow plus two small helpers: picking a product
' through a dialog and resolving a section name to its code. NotadeCrédito is the main path: it
' reads the till's print configuration, loads the payments recorded for the sale, totals the
' selected grid lines into a credit amount, and credits that amount to the client's account or as
' cash. It then saves the credit document, the history lines and the stock changes, and prints a
' voucher. Most state travels through shared fields such as Tpago, Pagos, Cliente, CantArticulos
' and NotaDeCredito, which the helper methods read.
Imports JRBtnNet
Imports System.Data.OleDb
Imports System.Data
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class VisorDetallesVentas
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Sel is 1 only while the dialog is open and is reset to 0 afterwards. Salida and
        ' DescripcionItem are read only after ShowDialog returns.
        Sel = 1
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            Producto.Text = DescripcionItem
        End If
        Sel = 0
    End Sub



    Public Sub CargaCodSecciones()
        Try
            ' An empty section name clears the code without touching the database.
            If Seccion.Text = "" Then
                CodigoSeccion = ""
                Exit Sub
            End If
            SelSeccionesdbDatatable.Clear()
            ' The table is cleared and reloaded on every call, so each lookup sees the current
            ' sections.
            SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)
            ' The match ignores case and the first matching row wins. If no row matches,
            ' CodigoSeccion ends as "". If the table is empty, the loop never runs and
            ' CodigoSeccion keeps its previous value.
            For i As Long = 0 To SelSeccionesdbDatatable.Rows.Count - 1
                With SelSeccionesdbDatatable.Rows
                    If UCase(SelSeccionesdbDatatable.Rows(i).Item("Seccion").ToString) = UCase(Seccion.Text.ToString) Then
                        CodigoSeccion = SelSeccionesdbDatatable.Rows(i).Item("Codigo").ToString
                        Exit For
                    Else
                        CodigoSeccion = ""
                    End If
                End With
            Next
        Catch ex As Exception
            ' On a database error only the message is shown, and CodigoSeccion is left as it was.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub VisorDetallesVentas_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        MOk()
    End Sub

    Private Sub JrBtnNet13_Click(sender As System.Object, e As System.EventArgs) Handles JrBtnNet13.Click

    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        NotadeCrédito()
    End Sub
    ''' <summary>
    ''' Turns the selected lines of the current sale into a credit note. Each stage reports its own
    ''' errors: a configuration read failure only warns, a data-recovery failure aborts, and the
    ''' history and stock saves can be retried.
    ''' </summary>
    Public Sub NotadeCrédito()
        Dim CodOPeracion As Char
        Dim CodTipoFactura As Byte
        Dim Resp As MsgBoxResult
        Dim ImporteNotaCredito As Decimal
        Resp = MsgBox("¿Esta seguro que quiere realizar una nota de crédito y descontar los artículos seleccionados de la compra?, ¿Continuar?", MsgBoxStyle.YesNo)

        If Resp = vbNo Then Exit Sub
        ' NotaDeCredito stays True while the note is being built, and every exit path below sets
        ' it back to False.
        NotaDeCredito = True
        ' Payment slots 0 to 2 are cleared. The loops below fill one slot per payment row of the
        ' sale.
        For i As Byte = 0 To 2
            Tpago(i) = Nothing
            Pagos(i) = Nothing
            Saldos(i) = Nothing
            TpagoCadena(i) = ""
        Next

        ImporteNotaCredito = 0

        Try

            ConfiguracionCajadbDataTable.Clear()
            ' Rows.Find needs a primary key, so NroCaja is set as the key before this till's row
            ' is looked up.
            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
            If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then
                Dim PrimaryKeys(1) As DataColumn
                PrimaryKeys(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = PrimaryKeys
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With
                If Not (IsNothing(ConfiguracionCajadbDataRow)) Then
                    ' Null columns become 0. If no row matches NroCaja, the previous printer
                    ' settings stay in effect.
                    Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow("Impresora")), 0, ConfiguracionCajadbDataRow("Impresora"))
                    Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow("Modelo")), 0, ConfiguracionCajadbDataRow("Modelo"))
                    Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow("Puerto")), 0, ConfiguracionCajadbDataRow("Puerto"))
                    Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow("Velocidad")), 0, ConfiguracionCajadbDataRow("Velocidad"))
                    ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeTicket")), 0, ConfiguracionCajadbDataRow("ImprimeTicket"))
                    NroCaja = IIf(IsDBNull(ConfiguracionCajadbDataRow("NroCaja")), 0, ConfiguracionCajadbDataRow("NroCaja"))
                    NroVendedor = IIf(IsDBNull(ConfiguracionCajadbDataRow("NroVendedor")), 0, ConfiguracionCajadbDataRow("NroVendedor"))
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            ' A failure here is reported but does not stop the credit note.
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
        End Try

        Try

            Dim Cmd As New OleDbCommand("Select Pagos.*, TiposDePagos.TiposDePago from (Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) " & _
                                        "where (Pagos.Fecha >=? ) and (Pagos.Fecha <=? ) and NroCaja=? ", dbConnection)

            Cmd.Parameters.Clear()
            ' Each bound joins the date of one picker with the time of another, for example the
            ' day from Fecha1 and 08:30:00 from Hora1. OleDb binds "?" by position, so the three
            ' parameters must be added in the order they appear in the SQL.
            Cmd.Parameters.Add("@Fecha1", OleDbType.Date).Value = New Date(Fecha1.Value.Year, Fecha1.Value.Month, Fecha1.Value.Day, Hora1.Value.Hour, Hora1.Value.Minute, Hora1.Value.Second)
            Cmd.Parameters.Add("@Fecha2", OleDbType.Date).Value = New Date(Fecha2.Value.Year, Fecha2.Value.Month, Fecha2.Value.Day, Hora2.Value.Hour, Hora2.Value.Minute, Hora2.Value.Second)
            Cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = Cajas.Text

            PagosdbDatatable.Clear()
            PagosdbAdapter.SelectCommand = Cmd
            PagosdbAdapter.Fill(PagosdbDatatable)

            NumTicket = grdDataGridDetalles.CurrentRow.Cells("NroVenta").Value
            ' If the sale has no payment row in the chosen range and till, PagoRows(0) throws and
            ' the Catch below aborts the note.
            PagoRows = PagosdbDatatable.Select("CodVenta =" & Venta.Text)
            FechaRegistro = PagoRows(0).Item("Fecha")
            For i As Integer = 0 To PagoRows.Length - 1
                TpagoCadena(i) = PagoRows(i).Item("TiposDePago").ToString
            Next i

            For i As Integer = 0 To PagoRows.Length - 1
                ' Recargo, Bonificacion and DevEnv come from the first payment row, and negative
                ' values become 0.
                Recargo = IIf(PagoRows(0).Item("recargo") > 0, PagoRows(0).Item("recargo"), 0)
                Bonificacion = IIf(PagoRows(0).Item("bonificacion") > 0, PagoRows(0).Item("bonificacion"), 0)
                DevEnv = IIf(PagoRows(0).Item("devenvases") > 0, PagoRows(0).Item("devenvases"), 0)
            Next

            For i As Integer = 0 To PagoRows.Length - 1
                Tpago(i) = PagoRows(i).Item("CodTipopago")
            Next

            Pago = 0
            For i As Integer = 0 To PagoRows.Length - 1
                Pagos(i) = PagoRows(i).Item("Pago")
                ' Pago holds the sale's total paid only until the line loop below reuses it as the
                ' amount of each line.
                Pago += PagoRows(i).Item("Pago")
            Next
            Cliente = PagoRows(0).Item("CodCliente")
            Dim ctarjeta As Single = PagoRows(0).Item("CantArticulos")
            CantArticulos = 0
            ImporteNotaCredito = 0

            ' Validation and totals start at row linea, not at row 0. An empty quantity, or one
            ' larger than Unidades, aborts before anything is written.
            For j = linea To grdDataGridDetalles.RowCount - 1
                If grdDataGridDetalles.Rows(j).Cells("Selección").Value = True Then
                    If grdDataGridDetalles.Rows(j).Cells("Cantidad").Value = "" Then
                        MsgBox("ingrese en el casillero la cantidad a devolver")
                        NotaDeCredito = False
                        Exit Sub
                    ElseIf grdDataGridDetalles.Rows(j).Cells("Cantidad").Value > grdDataGridDetalles.Rows(j).Cells("Unidades").Value Then
                        MsgBox("La cantidad devuelta es mayor que la cantidad vendida")
                        NotaDeCredito = False
                        Exit Sub
                    End If
                    CodOPeracion = Microsoft.VisualBasic.Trim(grdDataGridDetalles.Rows(j).Cells("CodOPeracion").Value.ToString)
                    Pago = grdDataGridDetalles.Rows(j).Cells("Cantidad").Value * grdDataGridDetalles.Rows(j).Cells("PrecioUnitario").Value
                    ' "+" and "C" add to the totals, while "-" and "B" subtract, and any other
                    ' code is ignored. For example, a "+" line of 2 × 10 and a "B" line of 1 × 3
                    ' give CantArticulos 1 and ImporteNotaCredito 17.
                    Select Case CodOPeracion
                        Case Is = "+"
                            CantArticulos += grdDataGridDetalles.Rows(j).Cells("Cantidad").Value
                            ImporteNotaCredito += Pago
                        Case Is = "-"
                            CantArticulos -= grdDataGridDetalles.Rows(j).Cells("Cantidad").Value
                            ImporteNotaCredito -= Pago
                        Case Is = "B"
                            CantArticulos -= grdDataGridDetalles.Rows(j).Cells("Cantidad").Value
                            ImporteNotaCredito -= Pago
                        Case Is = "C"
                            CantArticulos += grdDataGridDetalles.Rows(j).Cells("Cantidad").Value
                            ImporteNotaCredito += Pago
                    End Select
                End If
            Next
            Venta.Text = grdDataGridDetalles.CurrentRow.Cells("NroVenta").Value
            CodTipoFactura = PagoRows(0).Item("CodTipoFactura")
            FechaVentas = PagoRows(0).Item("Fecha")
            ' With TipoDocImpreso at 9, the print step below picks its layout from the original
            ' sale's CodTipoFactura.
            TipoDocImpreso = 9
        Catch ex As Exception
            MsgBox("Error en Recupracion de datos")
            MsgBox(ex.Message)
            NotaDeCredito = False
            Exit Sub
        End Try

        Try

            If ExisteCliente(Cliente) Then
                Dim Segmento As String
                ' Only the first character is read. Val turns an empty or cancelled reply into 0,
                ' so the default is the current account (Tpago(0) = 2). Clients that do not exist
                ' are always refunded in cash (Tpago(0) = 1).
                Segmento = InputBox("Acreditar Pago a  0 : Cuenta Corriente  1 : Pago Efectivo", "Nota de Credito", "0")
                If Val(Mid(Segmento, 1, 1)) = 0 Then
                    ' Subtracts the credit amount from the client's stored balance.
                    GuardarSaldoCliente(Cliente, ImporteNotaCredito)
                    Tpago(0) = 2
                Else
                    Tpago(0) = 1
                End If
            Else
                Tpago(0) = 1
            End If

            Dim Vta As Integer = Venta.Text
            ' The condition makes the document save run exactly once, for index 0, whatever the
            ' number of payment rows.
            For i As Integer = 0 To PagoRows.Length - 1
                If i = 0 Then
                    GuardarDocumentosNotaDeCredito(i, Vta, FechaRegistro, Cliente, CantArticulos, ImporteNotaCredito)
                End If
            Next
            Dim bien As Boolean = False
            ' Each attempt opens the connection, and it stays open across the history calls. If
            ' the user declines a retry, the history is left unsaved and the method still goes on
            ' to the stock step.
            Do
                Try
                    dbConnection.Open()
                    Dim GuardoNroVenta As OleDbDataAdapter
                    Dim Cliente As Integer
                    ' This local Cliente hides the field and takes its value from the Clientes box
                    ' just for this query.
                    Cliente = Clientes.Text
                    Dim cantprod As Single
                    Dim nrodeproductos As Integer

                    HistoricdbDatatable.Clear()
                    GuardoNroVenta = New OleDbDataAdapter("Select Historico.* from Historico where (NroVenta=? ) and (Fecha>=?) and (CodCliente=? ) order by NroOrden", dbConnection)
                    GuardoNroVenta.SelectCommand.Parameters.Clear()
                    GuardoNroVenta.SelectCommand.Parameters.Add("@NroVenta", OleDbType.Integer).Value = Vta
                    GuardoNroVenta.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaRegistro
                    GuardoNroVenta.SelectCommand.Parameters.Add("@Codigo", OleDbType.Integer).Value = Cliente
                    GuardoNroVenta.Fill(HistoricdbDatatable)
                    nrodeproductos = HistoricdbDatatable.Rows.Count
                    ' Unlike the totals loop, this loop scans every grid row from 0 and writes
                    ' history for each selected line.
                    For i As Long = 0 To grdDataGridDetalles.Rows.Count - 1
                        If grdDataGridDetalles.Rows(i).Cells("Selección").Value = True Then
                            cantprod = grdDataGridDetalles.Rows(i).Cells("Cantidad").Value
                            nrodeproductos = nrodeproductos + 1
                            GuaradarHistoricoDeNotaDeCreditoDeArticulos(i, NroVenta, FechaRegistro, cantprod)
                        End If
                    Next
                    dbConnection.Close()
                    bien = True
                Catch ex As Exception
                    bien = False
                    dbConnection.Close()
                    MsgBox(ex.Message)
                    Dim Resp1 As MsgBoxResult = MsgBox("Error al guardar Historico de Ventas, ¿Reintentar?", MsgBoxStyle.YesNo)
                    If Resp1 = MsgBoxResult.No Then
                        Exit Do
                    End If
                End Try
            Loop Until bien
            bien = False
            Do
                Try
                    ' Stock is touched only when ActualizaStock is set. The DigitosInicioCodLocal
                    ' value from the first configuration row is passed on to
                    ' SumarStockDeArticulos, and it falls back to "24" when there is no row or the
                    ' value is empty.
                    If ActualizaStock Then
                        Dim DEScartuchos As String = "24"
                        ConfigComerciodbDatatable.Clear()
                        ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)
                        If ConfigComerciodbDatatable.Rows.Count <> 0 Then
                            DEScartuchos = ConfigComerciodbDatatable.Rows(0).Item("DigitosInicioCodLocal").ToString
                            If DEScartuchos = "" Then
                                DEScartuchos = "24"
                            End If
                        End If
                        dbConnection.Open()
                        ' SumarStockDeArticulos receives every grid row index, with the connection
                        ' already open.
                        For i As Integer = 0 To grdDataGridDetalles.Rows.Count - 1
                            SumarStockDeArticulos(i, DEScartuchos)
                        Next i
                        dbConnection.Close()
                    End If
                    bien = True
                Catch ex As Exception
                    MsgBox(ex.Message)
                    bien = False
                    dbConnection.Close()
                    Dim Resp1 As MsgBoxResult = MsgBox("Error al guardar Stock, ¿Reintentar?", MsgBoxStyle.YesNo)
                    If Resp1 = MsgBoxResult.No Then
                        Exit Do
                    End If
                End Try
            Loop Until bien

            Try
                ' The voucher is printed only when Comprobante is checked. A printing error is
                ' shown and does not stop the closing steps below.
                If Comprobante.Checked Then
                    Select Case TipoDocImpreso
                        Case Is = 0
                            If My.Settings.PuertoUSB Then
                                ImprimirTicket.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                ImprimirTicket.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                                ImprimirTicket.Print()

                            ElseIf (My.Settings.Ticketera Or My.Settings.Combinado) Then
                                ImprimirTicket.DefaultPageSettings.Landscape = False
                                ImprimirTicket.PrinterSettings.PrinterName = My.Settings.TicketeraUSB
                                ImprimirTicket.Print()
                            ElseIf My.Settings.PuertoSerie Then
                                ImprimirticketSerie()
                            End If
                        Case Is = 1
                            ImprimirNCA.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                            ImprimirNCA.DefaultPageSettings.Landscape = ApaisadaNO_SI
                            ImprimirNCA.Print()
                        Case Is = 2, Is = 3, Is = 4
                            ImprimirNBCX.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                            ImprimirNBCX.DefaultPageSettings.Landscape = ApaisadaNO_SI
                            ImprimirNBCX.Print()
                        Case Is = 5
                            MsgBox("Esta transsacción no será guardada en el sistema, por lo que se hará una copia para su constancia")
                            ImprimirNBCX.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                            ImprimirNBCX.DefaultPageSettings.Landscape = ApaisadaNO_SI
                            ImprimirNBCX.Print()
                        Case Is = 6
                            MsgBox("Nota de Débito no implementada")
                        Case Is = 9
                            ' A CodTipoFactura of 1 uses the ImprimirNCA layout, and any other
                            ' value uses ImprimirNBCX. Both use the ticket printer and the
                            ' ApaisadaNO_SI orientation.
                            Select Case CodTipoFactura
                                Case Is = 0
                                    ImprimirNBCX.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                                    ImprimirNBCX.DefaultPageSettings.Landscape = ApaisadaNO_SI
                                    ImprimirNBCX.Print()
                                Case Is = 1
                                    ImprimirNCA.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                                    ImprimirNCA.DefaultPageSettings.Landscape = ApaisadaNO_SI
                                    ImprimirNCA.Print()
                                Case Else
                                    ImprimirNBCX.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                                    ImprimirNBCX.DefaultPageSettings.Landscape = ApaisadaNO_SI
                                    ImprimirNBCX.Print()
                            End Select
                        Case Is = 7, Is = 8, Is = 10
                            ImprimirNBCX.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                            ImprimirNBCX.DefaultPageSettings.Landscape = ApaisadaNO_SI
                            ImprimirNBCX.Print()
                        Case Else
                            MsgBox("no se puede hacer la Nota de credito")
                            Exit Sub
                    End Select

                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' Marks the sale as paid, reloads the payments viewer's grid, clears the flag and
            ' closes this form.
            Pagado = True
            VisorPagosVentas.CargarGrilla()
            NotaDeCredito = False
            Close()
            MOk()
        Catch ex As Exception
            ' Any unexpected error clears the flag and closes the connection so the form stays
            ' usable.
            NotaDeCredito = False
            MOk()
            dbConnection.Close()
#If DEBUG = 0 Then
            MsgBox("¡Error!, este error puede producir perdida de información avise al programador y copie el mensaje que sigue al dar Aceptar")
            MsgBox(Err.Description)
#Else
            Exit Sub
#End If
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Lowers a client's stored balance by Pago, retrying as long as the user agrees. For example,
    ''' a balance of 500 and a note of 120 are stored as 380.
    ''' </summary>
    Public Sub GuardarSaldoCliente(ByVal Cliente As Integer, ByVal Pago As Decimal)
        Dim bien As Boolean
        Do
            Try
                Dim cmdCliente As New OleDbCommand
                ' The values are bound by position, so @Saldo must be added before @Codigo.
                cmdCliente.CommandText = "UPDATE Clientes SET Saldo= ? WHERE Codigo = ?"
                cmdCliente.Parameters.Clear()
                ' The current balance is read again on every attempt, so a retry uses the latest
                ' stored value. A failed read throws into the Catch, which offers a retry.
                cmdCliente.Parameters.Add("@Saldo", OleDbType.Currency).Value = SaldoCliente(Cliente, True) - Pago
                cmdCliente.Parameters.Add("@Codigo", OleDbType.Integer).Value = Cliente

                cmdCliente.CommandType = CommandType.Text
                cmdCliente.Connection = dbConnection
                dbConnection.Open()
                cmdCliente.ExecuteNonQuery()
                dbConnection.Close()
                cmdCliente.Dispose()
                bien = True
            Catch ex As Exception
                bien = False
                dbConnection.Close()
                MsgBox(ex.Message)
                Dim Resp1 As MsgBoxResult = MsgBox("Error al guardar Saldo Cliente, ¿Reintentar?", MsgBoxStyle.YesNo)
                If Resp1 = MsgBoxResult.No Then
                    ' If the user declines a retry, the balance stays unchanged, while the caller
                    ' still records the refund as current account.
                    Exit Sub
                End If
            End Try
        Loop Until bien = True
    End Sub
End Class
