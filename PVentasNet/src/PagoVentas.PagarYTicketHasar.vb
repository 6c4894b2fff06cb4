' Completes a sale from the payment form: the Pagar button validates up to three payment slots,
' loads the sale's lines, prints the chosen document, then saves the client balance, payments,
' sales history and stock, in that order. The printer setting Impresora and the document chosen in
' ComboDoc decide which print routine runs. TicketHasarOCX is one of those routines; it sends the
' items, discounts and payments to a fiscal printer through FiscalPrinterLib. The steps share
' form-level state such as Pagos, Tpago, Saldos, TipoDocImpreso, Presupuesto and the Caja and
' Historico data tables, and the save helpers read those tables by row index. A failure before or
' during printing aborts without saving anything, while a failure while saving history or stock
' offers a retry.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System
Imports FiscalPrinterLib
Imports System.Runtime.InteropServices

Partial Public Class PagoVentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs validation, printing and saving in one pass. Every validation failure exits before the
    ''' buttons are disabled, so the user can correct the input and click again.
    ''' </summary>
    Private Sub Pagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pagar.Click
        'El boton Pagar Cancela el Saldo y actualiza el stock
        ' Registra las ventas en HistoricoDeVentas
        Dim i As Integer

        Dim time As DateTime

        time = Now()
        Try
            ' Reset before the Try so that if reading the combo throws, the exception is swallowed
            ' and the document type stays 0.
            TipoDocImpreso = 0
            ' Printer 2 takes the combo's SelectedValue, while the other fiscal printers take its
            ' position (SelectedIndex). Printer 0 always keeps type 0, so later on only the Case 0
            ' ticket branch can run for it.
            Select Case Impresora
                Case 0
                    TipoDocImpreso = 0
                Case 2
                    TipoDocImpreso = ComboDoc.SelectedValue ' HASAR
                Case 1, 3, 4, 5, 6
                    TipoDocImpreso = ComboDoc.SelectedIndex 'Fiscales
            End Select
        Catch ex As Exception

        End Try

        Try
            ' A type-1 document cannot be issued when both the client code and the name are empty.
            If Comprobante.Checked And TipoDocImpreso = 1 And CodigoCliente.Text = "" And NombreCliente.Text = "" Then
                MsgBox("Debe cargar un cliente para imprimir una Factura")
                ' Moves focus to the first payment box whose balance label is hidden, so the user
                ' lands on the slot still being filled.
                If Saldo1.Visible = False Then
                    Pago1.Focus()
                ElseIf Saldo2.Visible = False Then
                    Pago2.Focus()
                ElseIf Saldo3.Visible = False Then
                    Pago3.Focus()
                End If
                Exit Sub
            End If

            CambiarCursor()
            If Saldo1.Visible = False Then
                Pago1.Focus()
            ElseIf Saldo2.Visible = False Then
                Pago2.Focus()
            ElseIf Saldo3.Visible = False Then
                Pago3.Focus()
            End If

            ' A visible payment box must hold text. Hidden slots are not checked.
            If Pago1.Visible And Pago1.Text = "" Then
                msgAviso("Debe ser un valor positivo o no nulo")
                Exit Sub
            End If

            If Pago2.Visible And Pago2.Text = "" Then
                msgAviso("Debe ser un valor positivo o no nulo")
                Exit Sub
            End If

            If Pago3.Visible And Pago3.Text = "" Then
                msgAviso("Debe ser un valor positivo o no nulo")
                Exit Sub
            End If

            ' A visible payment type must have both display text and a non-zero code in Tpago, so
            ' text typed without a valid selection is rejected.
            If TipoPago1.Visible And (TipoPago1.Texto = "" Or Tpago(0) = 0) Then
                msgAviso("Debe elejir un tipo de pago")
                TipoPago1.Focus()
                Exit Sub
            End If

            If TipoPago2.Visible And (TipoPago2.Texto = "" Or Tpago(1) = 0) Then
                msgAviso("Debe elejir un tipo de pago")
                TipoPago2.Focus()
                Exit Sub
            End If

            If TipoPago3.Visible And (TipoPago3.Texto = "" Or Tpago(2) = 0) Then
                msgAviso("Debe elejir un tipo de pago")
                TipoPago3.Focus()
                Exit Sub
            End If

            If RegPrecioTotal2 < 0 Then
                msgAviso("El Total no puede ser negativo, debe ser un valor positivo o no nulo")
                Exit Sub
            End If

            ' Example: with a total of 100 and payments of 60, 30 and 0, the sum is 90 and the
            ' sale is blocked. With 60 and 40 it passes, and any surplus is allowed.
            If RegPrecioTotal2 > (Pagos(0) + Pagos(1) + Pagos(2)) Then
                msgAviso("El saldo debe ser cero, ingrese el pago y de Enter")
                Exit Sub
            End If

            ' These three checks test the balance of the last slot in use. For example, with Tpago
            ' = {1, 3, 0}, only Saldos(1) must be zero.
            If Tpago(1) = 0 And Tpago(0) > 0 And Saldos(0) > 0 Then
                MsgBox("El Saldo debe ser cero", MsgBoxStyle.Information)
                Exit Sub
            End If

            If Tpago(2) = 0 And Tpago(1) > 0 And Saldos(1) > 0 Then
                MsgBox("El Saldo debe ser cero", MsgBoxStyle.Information)
                Exit Sub
            End If

            If Tpago(2) > 0 And Saldos(2) > 0 Then
                MsgBox("El Saldo debe ser cero", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' Payment type 2 needs both the client code and the name filled in.
            ' GuardarSaldoCliente further down relies on this.
            If (Tpago(2) = 2 Or Tpago(1) = 2 Or Tpago(0) = 2) And (CodigoCliente.Text = "" Or NombreCliente.Text = "") Then
                MsgBox("Se debe seleccionar un cliente", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' Slot 0 must always be used, so at least one payment exists for the save loop below.
            If Tpago(0) = 0 Then
                msgAviso("¡El tipo de pago no puede ser 0!")
                Exit Sub
            End If


            ' Disabled once every check has passed, so a second click cannot start a second save
            ' while printing and saving run.
            Pagar.Enabled = False
            BorrarPagos.Enabled = False
            CancelarPagos.Enabled = False

            Dim ComandoHistorico As OleDb.OleDbCommand
            Try
                ' ************************************************************
                '***********     Inicio del Pago  ****************************
                If Presupuesto = True Then
                    ' For a budget, the stored sale row with CodVenta = NroPresupuesto supplies
                    ' the type, notes and date. If no row matches, PagoRows(0) throws, and the
                    ' catch below reports a printer error and exits before anything is saved.
                    dbConnection.Open()
                    PagosdbDatatable2.Clear()
                    PagosdbAdapter2.Fill(PagosdbDatatable2)
                    PagoRows = PagosdbDatatable2.Select("CodVenta=" & NroPresupuesto)
                    NumTicket = NroPresupuesto
                    CodTipoFactura = PagoRows(0)("CodTipoFactura")
                    Nota.Text = PagoRows(0)("Observaciones")
                    FechaVentas = PagoRows(0)("Fecha")
                    dbConnection.Close()
                End If
                dbConnection.Open()

                'Recuperar la cadena de la tabla Caja que contiene la lista de articulo vendidos
                If NotaCredito = True Then
                    ' Credit notes and normal sales look up the Historico rows for this sale
                    ' number inside the date and time range chosen in VisorPagosVentas. A budget
                    ' looks up its rows by number only. The invariant culture keeps the
                    ' month-first date text the same under any regional settings.
                    Cadena = " and  Nroventa = " & NroVenta.ToString & " and  TipoFactura = '" & CodTipoFactura & "'"
                    ComandoHistorico = New OleDb.OleDbCommand("Select NroVenta, Descripcion, unidades, PrecioUnitario, PrecioVenta, CodBarras, CodOperacion, TasaIVA as " & My.Settings.IVA & " from Historico where (Historico.Fecha >=#" & VisorPagosVentas.Fecha1.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " " & VisorPagosVentas.Hora1.Value.ToString("HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# ) and (Historico.Fecha <=#" & VisorPagosVentas.Fecha2.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " " & VisorPagosVentas.Hora2.Value.ToString("HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# )" & Cadena & " order by Fecha Desc, NroVenta Desc , NroOrden", dbConnection)
                ElseIf Presupuesto = True Then
                    Cadena = " Nroventa = " & NroPresupuesto.ToString & " and  TipoFactura = '" & CodTipoFactura & "'"
                    ComandoHistorico = New OleDb.OleDbCommand("Select Historico.*, TasaIVA as " & My.Settings.IVA & " from Historico where" & Cadena & " order by Fecha Desc, NroVenta Desc , NroOrden", dbConnection)
                Else

                    ' For a normal sale, the TipoFactura filter uses the printed document type
                    ' chosen above.
                    Cadena = " and  Nroventa = " & NroVenta.ToString & " and  TipoFactura = '" & TipoDocImpreso & "'"
                    ComandoHistorico = New OleDb.OleDbCommand("Select Historico.*, TasaIVA as " & My.Settings.IVA & " from Historico where (Historico.Fecha >=#" & VisorPagosVentas.Fecha1.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " " & VisorPagosVentas.Hora1.Value.ToString("HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# ) and (Historico.Fecha <=#" & VisorPagosVentas.Fecha2.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " " & VisorPagosVentas.Hora2.Value.ToString("HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# )" & Cadena & " order by Fecha Desc, NroVenta Desc , NroOrden", dbConnection)
                End If
                ' Cleared before Fill so that rows from an earlier payment do not pile up. The
                ' stock step later reads this table for budgets.
                HistoricodbDatatable.Clear()
                HistoricodbAdapter.SelectCommand = ComandoHistorico
                HistoricodbAdapter.Fill(HistoricodbDatatable)


                dbConnection.Close()

                If Comprobante.Checked Then
                    ' Print position and copy counters start from the first line and page for each
                    ' new document.
                    linea = 0
                    copias = 1
                    nroPagina = 1
                    linea_actual = 0
                    linea_Ticket = 0


                    Select Case Impresora
                        Case 1
                            Select Case TipoDocImpreso
                                Case 0
                                    TicketEpson()
                                Case 1 'Factura A
                                    EpsonFactura()
                                ' Any type above 1 goes to EpsonFactura, the same routine used for
                                ' type 1.
                                Case Is > 1
                                    EpsonFactura()
                            End Select
                        Case 2
                            Select Case TipoDocImpreso
                                ' Only document code 84 goes to the ticket routine; every other
                                ' code on this printer goes to HasarFactura.
                                Case 84
                                    TicketHasarOCX()
                                Case Else
                                    HasarFactura()
                            End Select
                        Case 3
                            ' Leaves before any payment or history is saved.
                            MsgBox("Impresora no Disponible")
                            Exit Sub
                        Case 0, 4, 5, 6

                            Select Case TipoDocImpreso
                                Case 0 ' Tickets
                                    ' The first enabled option wins: USB uses ImpresoraTickets,
                                    ' then ticket or combined mode uses TicketeraUSB, then the
                                    ' serial routine. If none of these settings is set, nothing
                                    ' prints but the payment is still saved.
                                    If My.Settings.PuertoUSB Then
                                        ImprimirTicket.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                        ImprimirTicket.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                                        ImprimirTicket.Print()
                                    ElseIf My.Settings.Ticketera Or My.Settings.Combinado Then
                                        ImprimirTicket.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                        ImprimirTicket.PrinterSettings.PrinterName = My.Settings.TicketeraUSB
                                        ImprimirTicket.Print()
                                    ElseIf My.Settings.PuertoSerie Then
                                        ImprimirticketSerie()
                                    End If

                                Case 1 ' FacturaA
                                    HojaPreimpresaFacturaA.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                                    ' Top and bottom margins are set to zero so the drawn fields
                                    ' fall where they do on the preprinted form, not shifted by
                                    ' default margins.
                                    If My.Settings.HojaPreimpresa Then ' Impresión en hoja pre impresa
                                        HojaPreimpresaFacturaA.DefaultPageSettings.Margins.Bottom = 0
                                        HojaPreimpresaFacturaA.DefaultPageSettings.Margins.Top = 0
                                        HojaPreimpresaFacturaA.Print()
                                    Else
                                        ImprimirFacturaA.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                                        ImprimirFacturaA.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                        ImprimirFacturaA.Print()
                                    End If

                                Case 2, 3, 4
                                    If My.Settings.HojaPreimpresa Then ' Impresion en hoja pre impresa
                                        HojaPreimpresaFacturaBCX.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                                        HojaPreimpresaFacturaBCX.DefaultPageSettings.Margins.Bottom = 0
                                        HojaPreimpresaFacturaBCX.DefaultPageSettings.Margins.Top = 0
                                        HojaPreimpresaFacturaBCX.DefaultPageSettings.Margins.Left = 0
                                        HojaPreimpresaFacturaBCX.DefaultPageSettings.Margins.Right = 0
                                        HojaPreimpresaFacturaBCX.Print()
                                    Else
                                        ImprimirFacturaABCX.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                                        ImprimirFacturaABCX.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                        ImprimirFacturaABCX.Print()
                                    End If

                                Case 5 ' Cotizacion
                                    ' A quotation always prints at least two copies, and the copy
                                    ' count goes back to 1 afterwards.
                                    If NroCopias.Value <= 1 Then NroCopias.Value = 2
                                    ImprimirCotizacion.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                                    ImprimirCotizacion.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                    ImprimirCotizacion.Print()
                                    NroCopias.Value = 1
                                Case 6 ' Nota de Debito
                                    ' These document types leave before anything is saved.
                                    MsgBox("Nota de Débito no implementada en este Formulario")
                                    Exit Sub
                                Case 9 ' Nota de Credito
                                    MsgBox("Nota de Crédito no implementada en este Formulario")
                                    Exit Sub
                                Case 7, 8, 10
                                    ImprimirFacturaABCX.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                                    ImprimirFacturaABCX.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                    ImprimirFacturaABCX.Print()

                            End Select
                    End Select
                End If

            Catch ex As Exception
                ' Any error while loading the sale or printing ends up here, including errors
                ' rethrown by TicketHasarOCX. The method then exits, so no payment, history or
                ' stock is written.
                dbConnection.Close()
                MsgBox("Error en configuración de impresora")
                MsgBox(ex.Message)
                Exit Sub
            End Try
            If (Tpago(2) = 2 Or Tpago(1) = 2 Or Tpago(0) = 2) And (CodigoCliente.Text <> "" Or NombreCliente.Text <> "") Then
                ' A quotation (type 5) does not change the client's balance.
                If TipoDocImpreso <> 5 Then
                    GuardarSaldoCliente()
                End If
            End If

            'Guardar los Pagos
            Dim j As Byte
            ' Each slot with a payment type is saved with the same timestamp. Budgets use the
            ' quotation variant, and a type-5 budget saves no payments.
            For j = 0 To 2
                If Tpago(j) > 0 Then
                    If Presupuesto = False Then GuardarPagos(j, time, Nota.Text)
                    If TipoDocImpreso <> 5 And Presupuesto = True Then GuardarPagosCotizacion(j, time, Nota.Text)
                End If
            Next

            Dim HistoricoOk As Boolean
            HistoricoOk = False
            ' Repeats until every row is saved or the user answers No. A retry runs through all
            ' rows again from the first. Answering No skips the history and moves on to stock.
            Do Until HistoricoOk = True
                Try
                    dbConnection.Open()
                    If Presupuesto = True Then
                        For i = 0 To HistoricodbDatatable.Rows.Count - 1
                            If Presupuesto = True Then
                                GuaradarHistoricoDeVentasDeArticulosCotizacion(i, time)
                            End If
                        Next
                    Else
                        ' The Caja rows are reloaded in NroOrden order, and each row is passed on
                        ' by index to GuaradarHistoricoDeVentasDeArticulos.
                        CommandSQL = New OleDb.OleDbCommand("Select * from Caja where NroCaja=" & NroCaja & " order by NroOrden, fecha", dbConnection)
                        CajadbDatatable.Clear()
                        CajadbAdapter.SelectCommand = CommandSQL
                        CajadbAdapter.Fill(CajadbDatatable)

                        For i = 0 To CajadbDatatable.Rows.Count - 1
                            ' In this branch Presupuesto is False, so every Caja row is saved, for
                            ' quotations as well.
                            If TipoDocImpreso <> 5 Or (TipoDocImpreso = 5 And Presupuesto = False) Then
                                GuaradarHistoricoDeVentasDeArticulos(i, time)
                            End If
                        Next
                        CommandSQL.Dispose()

                    End If
                    dbConnection.Close()
                    HistoricoOk = True

                Catch ex As Exception
                    HistoricoOk = False
                    dbConnection.Close()
                    MsgBox(ex.Message)
                    Select Case MsgBox("Error al guardar Historico de Ventas, ¿Reintentar?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.No
                            Exit Do
                        Case MsgBoxResult.Yes
                            'Seguir
                    End Select
                End Try
            Loop

            ' Guardar stock si es correspondiente
            HistoricoOk = False
            Do Until HistoricoOk = True
                Try
                    ' Stock is changed only when the sales window's ActualizarStock option is
                    ' checked.
                    If CajaVentas.ActualizarStock.Checked Then
                        Dim CodLocal As String = "24"
                        ConfigComerciodbDatatable.Clear()
                        ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)
                        If ConfigComerciodbDatatable.Rows.Count <> 0 Then
                            ' Falls back to "24" when there is no configuration row or the stored
                            ' value is empty.
                            CodLocal = ConfigComerciodbDatatable.Rows(0)("DigitosInicioCodLocal").ToString
                            If CodLocal = "" Then
                                CodLocal = "24"
                            End If
                        End If
                        ' Budgets take their lines from the Historico table and normal sales from
                        ' the Caja table loaded above. Type-5 documents never change stock.
                        If Presupuesto = True Then
                            dbConnection.Open()
                            For i = 0 To HistoricodbDatatable.Rows.Count - 1
                                If Presupuesto = True And TipoDocImpreso <> 5 Then
                                    GuardarStockDeArticulosCotizacion(i, CodLocal)
                                End If
                            Next
                            dbConnection.Close()
                        Else
                            dbConnection.Open()
                            For i = 0 To CajadbDatatable.Rows.Count - 1
                                If TipoDocImpreso <> 5 Then
                                    GuardarStockDeArticulos(i, CodLocal)
                                End If
                            Next
                            dbConnection.Close()
                        End If
                    End If
                    HistoricoOk = True

                Catch ex As Exception
                    MsgBox(ex.Message)
                    HistoricoOk = False
                    dbConnection.Close()
                    Select Case MsgBox("Error al guardar Stock, ¿Reintentar?", MsgBoxStyle.YesNo)
                        Case MsgBoxResult.No
                            Exit Do
                        Case MsgBoxResult.Yes
                            'Seguir
                    End Select
                End Try
            Loop

            ' Marks the sale as paid before the form closes, after history and stock were saved or
            ' skipped.
            Pagado = True
            Me.Close()
            MOk()
        Catch ex As Exception
            'Error
            MOk()
            ' For errors outside the print and save sections the connection is closed and
            ' Err.Description is shown. Anything already saved stays saved.
            dbConnection.Close()
            MsgBox("¡Error!, este error puede producir perdida de información avise al programador y copie el mensaje que sigue al dar Aceptar")
            MsgBox(Err.Description)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Prints a fiscal ticket on the HASAR printer. Any error ends the printer session and is thrown
    ''' again, so the caller saves no payment.
    ''' </summary>
    Sub TicketHasarOCX()
        Dim TipoMov As Char
        Dim HASAR1 As FiscalPrinterLib.HASAR
        Dim CantidadesDecimales As Integer
        Dim IVA As Single
        Dim TotalPagos As Decimal
        Dim NroTicket As Object
        Try

            NroTicket = New Object
            Dim uuid As System.Guid = New Guid("267528BE-D4B6-4D35-93F2-A67B56AC7FF9")
            HASAR1 = New FiscalPrinterLib.HASAR
            ' Holds the maximum description length, which limits each item text sent below.
            CantidadesDecimales = My.Settings.MaximoCaracteres
            ' Default rate only; each item replaces it with that row's IVA.
            IVA = 21 '  TasaIVA

            TipoMov = "M"

            For x As Long = 0 To 2
                TotalPagos = TotalPagos + Pagos(x)
            Next

            ' Model, port and speed are set first, then model and controller detection run, and
            ' only then does Comenzar open the session. All printing happens between Comenzar and
            ' Finalizar.
            HASAR1.Modelo = Modelo
            HASAR1.Puerto = Puerto
            HASAR1.Baudios = Velocidades(Velocidad)

            HASAR1.AutodetectarModelo()
            HASAR1.AutodetectarControlador()
            HASAR1.Comenzar()

            ' Loads the Caja rows so that each item's IVA rate can be read by row index.
            CajadbAdapter.Fill(CajadbDatatable)
            ' Sorts the grid by its first column. The IVA for grid row K is read from Caja table
            ' row K, so both must list the items in the same order.
            CajaVentas.DataGrid1.Sort(CajaVentas.DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            'Abrir Factura
            HASAR1.AbrirComprobanteFiscal(ComboDoc.SelectedValue)

            Dim K As Long
            Dim Tdesorden As String
            Dim Texto, TextoDescripcion As String
            Dim PUnitario As Double
            For K = 0 To CajaVentas.DataGrid1.RowCount - 1
                ' The description is lowercased and cut to the length limit. The quantity text is
                ' cut to 10 characters.
                TextoDescripcion = Mid(CajaVentas.DataGrid1.Rows(K).Cells("Descripcion").Value.ToString.ToLower, 1, CantidadesDecimales)
                Texto = Mid(CajaVentas.DataGrid1.Rows(K).Cells("Cantidad").Value.ToString, 1, 10)
                ' The first character of codprecio is the movement code, and the price text starts
                ' after position 2 plus the currency text length. For example, with a
                ' one-character currency the price starts at position 4.
                PUnitario = Mid(CajaVentas.DataGrid1.Rows(K).Cells("codprecio").Value.ToString, 3 + Len(Trim(Divisa())), 20)
                Tdesorden = Mid(CajaVentas.DataGrid1.Rows(K).Cells("codprecio").Value.ToString, 1, 1)
                IVA = CajadbDatatable.Rows(K)("IVA")

                ' '+' prints a sold item. The other codes adjust the last item: '-' and 'B' are
                ' sent with True and 'C' with False, each with its own description prefix. Any
                ' other code sends nothing for that row.
                Select Case Tdesorden
                    Case "+" ' Venta de producto o servicio
                        TipoMov = "+"
                        HASAR1.ImprimirItem(TextoDescripcion, Texto, PUnitario, IVA, 0)

                    Case "-" ' Descuento aplicado sobre el Ultimo articulo
                        TipoMov = "-"
                        HASAR1.DescuentoUltimoItem("C " & TextoDescripcion, PUnitario, True)

                    Case "B"
                        TipoMov = "-"
                        HASAR1.DescuentoUltimoItem("B " & TextoDescripcion, PUnitario, True)
                    Case "C"
                        TipoMov = "+"
                        HASAR1.DescuentoUltimoItem("CB " & TextoDescripcion, PUnitario, False)
                End Select
            Next
            ' General adjustments follow the items. The surcharge is sent with False, while the
            ' bonus and returned-containers amounts are sent with True, and each is sent only when
            ' it is above zero.
            If Recargo > 0 Then HASAR1.DescuentoGeneral("Recargo...", Recargo, False)
            If Bonificacion > 0 Then HASAR1.DescuentoGeneral("Bonificacion...", Bonificacion, True)
            If DevEnv > 0 Then HASAR1.DescuentoGeneral("Dev.Envases...", DevEnv, True)

            'Imprimir Pagos
            For J2 As Byte = 0 To 2
                ' Only slots with a payment type are printed, using their text label and amount.
                If Tpago(J2) > 0 Then HASAR1.ImprimirPago(TpagoCadena(J2), Pagos(J2))
            Next

            ' The printer's ticket number comes back through NroTicket when the document closes,
            ' so NumTicket is set only after a successful close.
            HASAR1.CerrarComprobanteFiscal(NroCopias.Value, NroTicket)
            NumTicket = NroTicket.ToString
            HASAR1.Finalizar()


        Catch ex As Exception
            ' Ends the session even when the error came from the middle of the document, so the
            ' next attempt can start a new one.
            CerrarSesion(HASAR1)
            Throw
        End Try

    End Sub

End Class
