' Runs the payment step of a sale on the PagoVentas form. On load it shows the sale total and
' pre-fills one cash payment, or an account charge when the sales screen passed a customer code.
' It then reads this till's print settings by NroCaja and, depending on the printer type, fills
' the document combo and opens the cash drawer. Up to three payment slots share the arrays Tpago,
' TpagoCadena, Pagos and Saldos, indexed 0 to 2. The TipoPagoN handlers fill these slots from the
' ItemSel dialog through the shared DescripcionItem and NroItem values. Teclas maps keys to the
' form's buttons, and Enter in Pago1 works out the balance or change and picks the next control to
' focus.
Imports PVentasNet.ClassConexion
Imports PVentasNet.ClassArticulos
Imports PVentasNet.ClassVentas
Imports PVentasNet.ClassClientes

Imports PVentasNet.mdFunciones

Imports System.Deployment.Application
Imports System.Drawing.Printing
Partial Public Class PagoVentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the ItemSel picker with Sel set to 14 and resets Sel to 0 afterward. DescripcionItem
    ''' is cleared first, so a dialog closed without a choice leaves it empty. Slot 0 then takes
    ''' whatever NroItem and DescripcionItem hold, and focus moves to Pago1 only when something was
    ''' chosen.
    ''' </summary>
    Sub TipoPago1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoPago1.Click
        Sel = 14
        DescripcionItem = ""
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        Sel = 0

        TipoPago1.Texto = DescripcionItem
        Tpago(0) = NroItem
        TpagoCadena(0) = DescripcionItem
        If DescripcionItem <> "" Then
            Pago1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as TipoPago1_Click but for slot 1. Type 2 is the code Pago_Load pairs with 'Cuenta
    ''' Corriente'. When slot 0 already holds 2 and the new pick is also 2, the message is shown and
    ''' slot 1 is left unchanged.
    ''' </summary>
    Sub TipoPago2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoPago2.Click
        Sel = 14
        DescripcionItem = ""
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        Sel = 0
        If Tpago(0) = 2 And NroItem = 2 Then
            MsgBox("No puede haber 2 cargos a 'Cuenta Corriente'", MsgBoxStyle.Information)
            Exit Sub
        End If
        TipoPago2.Texto = DescripcionItem
        Tpago(1) = NroItem
        TpagoCadena(1) = DescripcionItem
        If DescripcionItem <> "" Then
            Pago2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' For slot 2 the check looks at both earlier slots. For example, Tpago = {1, 2, _} with a new
    ''' pick of 2 is rejected, while {1, 1, _} accepts it.
    ''' </summary>
    Sub TipoPago3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoPago3.Click
        Sel = 14
        DescripcionItem = ""
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        Sel = 0
        If (Tpago(0) = 2 And NroItem = 2) Or (Tpago(1) = 2 And NroItem = 2) Then
            MsgBox("No puede haber 2 cargos a 'Cuenta Corriente'", MsgBoxStyle.Information)
            Exit Sub
        End If
        TipoPago3.Texto = DescripcionItem
        Tpago(2) = NroItem
        TpagoCadena(2) = DescripcionItem
        If DescripcionItem <> "" Then
            Pago3.Focus()
        End If
    End Sub

    Private Sub SubTotalVenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubTotalVenta.Click
    End Sub

    ''' <summary>
    ''' Every key the form receives goes to Teclas. In WinForms, keys pressed while a child control
    ''' has focus reach this handler only if the form's KeyPreview is on.
    ''' </summary>
    Private Sub Pago_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Teclas(e.KeyCode)
    End Sub


    ''' <summary>
    ''' The payment defaults are set before the customer check, so a customer code from CajaVentas
    ''' can replace slot 0 with 'Cuenta Corriente'. The till configuration is read before the Select
    ''' on Impresora, which depends on it.
    ''' </summary>
    Private Sub Pago_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Titulo.Texto = "Pago Venta N° : " & NroVenta
        MediaHoja.Checked = My.MySettings.Default.MediaHoja
        TamañoFuente.Value = My.MySettings.Default.TamañoFuente.SizeInPoints
        Comprobante.Checked = CajaVentas.ImprimirComprobante.Checked
        Label11.Text = "Recargo " & Divisa() & ":"
        Label12.Text = "Bonificación / Devolución Envases " & Divisa() & ":"
        ' The total is rounded to 2 decimals and then formatted as currency with D decimals, so
        ' 123.456 becomes 123.46 before formatting.
        SubTotalVenta.Texto = "Total Compra: " & Format(Math.Round(RegPrecioTotalVentas, 2), "C" & D)
        VueltoPago.Texto = "Su Vuelto: " & Format(0, "C" & D)
        TipoPago1.Texto = "Efectivo"
        TpagoCadena(0) = "Efectivo"
        Tpago(0) = 1
        Pago1.Text = Format(Math.Round(RegPrecioTotalVentas, 2), "C" & D)

        ' RegPrecioTotal2 keeps the rounded total. Pago1's Enter handler subtracts the entered
        ' payment from this value, not from RegPrecioTotalVentas.
        RegPrecioTotal2 = Math.Round(RegPrecioTotalVentas, 2)
        TotalVenta.Texto = "Total : " & Format(RegPrecioTotal2, "C" & D)


        ' Errors here are swallowed. If CargarCliente throws, the three assignments after it are
        ' skipped and slot 0 keeps the 'Efectivo' default.
        Try
            CodigoCliente.Text = CajaVentas.CodigoCliente.Text
            If CodigoCliente.Text <> "" Then
                CargarCliente()
                TipoPago1.Texto = "Cuenta Corriente"
                TpagoCadena(0) = "Cuenta Corriente"
                Tpago(0) = 2
            End If
        Catch ex As Exception
        End Try

        Try
            ' After the schema is filled, the key is set to NroCaja so that Rows.Find can look up
            ' this till's row by its number.
            ConfiguracionCajadbDataTable.Clear()
            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
            If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then
                Dim PrimaryKeys(1) As DataColumn
                PrimaryKeys(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = PrimaryKeys
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With
                If Not IsNothing(ConfiguracionCajadbDataRow) Then
                    ' A DBNull column falls back to 0, and NomDocImpreso falls back to "Ticket".
                    ' When no row matches NroCaja, these variables keep the values they already
                    ' had.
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


        ' Impresora chooses the setup. For 0, 5, 6 and 1 the document list comes from
        ' DocumentosCajadbAdapter with "Ticket" preselected. For 2 and 3 the combo lists the
        ' FiscalPrinterLib.DocumentosFiscales enum and a HASAR component opens the drawer. For 4
        ' the list is loaded without a preselection.
        Try
            Select Case Impresora
                Case 0, 5, 6
                    Try
                        DocumentosCajadbDataSet.Clear()
                        Me.DocumentosCajadbAdapter.Fill(Me.DocumentosCajadbDataSet)
                        ComboDoc.DataSource = DocumentosCajadbDataSet.Tables(0)
                        ComboDoc.DisplayMember = (DocumentosCajadbDataSet.Tables(0).Columns(0)).Caption.ToString
                        ComboDoc.Text = "Ticket"
                        TipoDocImpreso = ComboDoc.SelectedValue
                    Catch ex As Exception
                    End Try
                Case 1
                    Try
                        DocumentosCajadbDataSet.Clear()
                        Me.DocumentosCajadbAdapter.Fill(Me.DocumentosCajadbDataSet)
                        ComboDoc.DataSource = DocumentosCajadbDataSet.Tables(0)
                        ComboDoc.DisplayMember = (DocumentosCajadbDataSet.Tables(0).Columns(0)).Caption.ToString
                        ComboDoc.Text = "Ticket"
                        TipoDocImpreso = ComboDoc.SelectedValue
                    Catch ex As Exception
                    End Try
                    Try
                        CambiarCursor()
                        AxPrinterFiscal1.PortNumber = Puerto
                        AxPrinterFiscal1.BaudRate = Velocidades(Velocidad)
                        AxPrinterFiscal1.MessagesOn = True

                        ' If drawer "1" returns a non-zero answer, drawer "2" is tried next.
                        Respuesta = AxPrinterFiscal1.OpenCashDrawer("1")

                        If Respuesta <> 0 Then 'cajon 1
                            Respuesta = AxPrinterFiscal1.OpenCashDrawer("2")
                        End If
                        ' MOk runs on both the success path and the error path, after
                        ' CambiarCursor was called at the start of the block.
                        MOk()
                    Catch ex As Exception
                        MOk()
                        MsgBox(ex.Message)
                    End Try
                Case 2, 3
                    ComboDoc.DataSource = [Enum].GetValues(GetType(FiscalPrinterLib.DocumentosFiscales))
                    ComboDoc.Text = "TICKET_C"

                    Try
                        Dim Componente As New FiscalPrinterLib.HASAR
                        With Componente
                            .Modelo = Modelo
                            .Puerto = Puerto
                            .Baudios = Velocidades(Velocidad)
                            ' Model detection runs after the configured Modelo, Puerto and Baudios
                            ' are set. The Finally ensures Finalizar closes the session opened by
                            ' Comenzar even if opening the drawer throws.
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
                Case 4
                    Try
                        DocumentosCajadbDataSet.Clear()
                        Me.DocumentosCajadbAdapter.Fill(Me.DocumentosCajadbDataSet)
                        ComboDoc.DataSource = DocumentosCajadbDataSet.Tables(0)
                        ComboDoc.DisplayMember = (DocumentosCajadbDataSet.Tables(0).Columns(0)).Caption.ToString
                    Catch ex As Exception
                    End Try
            End Select

            ' TipoDocImpreso is recomputed after the combo is filled, replacing the value read
            ' from configuration. Type 2 uses the selected enum value, 0 forces 0, and 1, 3, 4, 5
            ' and 6 use the combo's position.
            Try
                TipoDocImpreso = 0
                Select Case Impresora
                    Case 0
                        TipoDocImpreso = 0
                    Case 2
                        TipoDocImpreso = ComboDoc.SelectedValue
                    Case 1, 3, 4, 5, 6
                        TipoDocImpreso = ComboDoc.SelectedIndex
                End Select

            Catch ex As Exception

            End Try
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub


    ''' <summary>
    ''' Keys are tested one after another, not exclusively. The first group runs in any state. Once
    ''' Nota is enabled the method returns early, skipping the R, B and D shortcuts and the form
    ''' close. F12 therefore always calls CancelarPagos_Click, but closes the form only while Nota
    ''' is disabled.
    ''' </summary>
    Public Sub Teclas(ByRef KeyCode As Keys)
        If KeyCode = Keys.F4 Then
            ' The value is flipped before the click handler is called directly.
            AgregarNota.Value = Not AgregarNota.Value
            AgregarNota_Click(AgregarNota, New System.EventArgs())
        End If
        If KeyCode = Keys.F1 Then
            If Comprobante.Checked Then
                Comprobante.Checked = False
            Else
                Comprobante.Checked = True
            End If
        End If
        ' F2 and F3 act on the last visible payment slot. With only slot 0 shown, F2 reopens its
        ' picker; once TipoPago3 is visible, both keys target slot 2.
        If KeyCode = Keys.F2 Then
            If TipoPago3.Visible Then
                TipoPago3_Click(TipoPago3, New System.EventArgs())
            ElseIf TipoPago2.Visible Then
                TipoPago2_Click(TipoPago2, New System.EventArgs())
            ElseIf TipoPago1.Visible Then
                TipoPago1_Click(TipoPago1, New System.EventArgs())
            End If
        End If
        If KeyCode = Keys.F3 Then
            If Pago3.Visible Then
                Pago3.Focus()
            ElseIf Pago2.Visible Then
                Pago2.Focus()
            ElseIf Pago1.Visible Then
                Pago1.Focus()
            End If
        End If
        If KeyCode = Keys.F9 Then
            Pagar_Click(Pagar, New System.EventArgs())
        End If
        If KeyCode = Keys.F5 Then
            BorrarPagos_Click(BorrarPagos, New System.EventArgs())
        End If
        If KeyCode = Keys.F12 Then
            CancelarPagos_Click(CancelarPagos, New System.EventArgs())
        End If
        If KeyCode = Keys.F8 Then
            ElejirCliente_Click(ElejirCliente, New System.EventArgs())
        End If
        If KeyCode = Keys.Escape Then
            BorrarPagos_Click(BorrarPagos, New System.EventArgs())
        End If

        If Nota.Enabled Then Exit Sub

        If KeyCode = Keys.F12 Then Me.Close()

        ' R, B and D clear ReadOnly on the surcharge, discount and bottle-return fields and move
        ' focus there.
        If KeyCode = Keys.R Then
            RecargoVenta.ReadOnly = False
            RecargoVenta.Focus()
        End If
        If KeyCode = Keys.B Then
            BonificacionVenta.ReadOnly = False
            BonificacionVenta.Focus()
        End If
        If KeyCode = Keys.D Then
            DevolucionEnvases.ReadOnly = False
            DevolucionEnvases.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Selecting all text on focus lets a typed amount replace the pre-filled total instead of
    ''' being appended to it.
    ''' </summary>
    Private Sub Pago1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pago1.GotFocus
        Pago1.SelectAll()
    End Sub

    ''' <summary>
    ''' Only Enter (character 13) is handled, and it is marked handled. CDec converts the typed
    ''' text. A non-numeric entry shows the same prompt as an empty one and leaves both Saldos(0)
    ''' and Pagos(0) unchanged.
    ''' </summary>
    Private Sub Pago1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Pago1.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            If Trim(Pago1.Text) = "" Then
                msgAviso("Ingrese el Pago y de Enter")
                Exit Sub
            End If
            If Trim(Pago1.Text) <> "" Then
                Try
                    Saldos(0) = RegPrecioTotal2 - CDec(Pago1.Text)
                    Pagos(0) = CDec(Pago1.Text)
                Catch ex As Exception
                    msgAviso("Ingrese el Pago y de Enter")
                    Exit Sub
                End Try
                ' A balance at or below zero means the payment covers the total, and the negated
                ' balance becomes the change. For example, a total of 100.00 paid with 150.00
                ' gives Saldos(0) = -50 and Vuelto = 50.
                If Saldos(0) <= 0 Then
                    Label1.Visible = True
                    Saldo1.Visible = True
                    Saldo1.Text = Format(0, "C" & D)
                    Vuelto = Saldos(0) * -1
                    VueltoPago.Texto = "Su Vuelto: " & Format((Saldos(0) * -1), "C" & D)
                    CargarCliente()
                    System.Media.SystemSounds.Beep.Play()
                    ' Focus goes to CodigoCliente when any slot holds type 2 or slot 0 holds type
                    ' 6, otherwise to Pagar. The two printer checks below can still send focus
                    ' back to CodigoCliente, for example Impresora 1 with TipoDocImpreso 1.
                    If (Tpago(0) = 2) Or (Tpago(1) = 2) Or (Tpago(2) = 2) Or (Tpago(0) = 6) Then
                        CodigoCliente.Focus()
                        CodigoCliente.ReadOnly = False
                    Else
                        Pagar.Focus()
                    End If
                    If Impresora = 2 And TipoDocImpreso <> 84 Then
                        CodigoCliente.Focus()
                        CodigoCliente.ReadOnly = False
                    End If
                    If (Impresora = 1 Or Impresora = 4) And TipoDocImpreso >= 1 Then
                        CodigoCliente.Focus()
                        CodigoCliente.ReadOnly = False
                    End If

                Else
                    ' A positive balance carries over to slot 1. TipoPago2 and Pago2 become
                    ' visible and Pago2 is pre-filled with the remainder; for example, 100.00 with
                    ' 60.00 paid leaves 40.00. Focus goes to TipoPago2 so the second payment type
                    ' is chosen next.
                    Label1.Visible = True
                    Saldo1.Visible = True
                    Saldo1.Text = Format(Saldos(0), "C" & D)
                    Vuelto = 0
                    VueltoPago.Texto = "Su Vuelto: " & Format(0, "C" & D)
                    TipoPago2.Visible = True
                    Pago2.Visible = True
                    Pago2.Text = Format(Saldos(0), "C" & D)
                    TipoPago2.Focus()
                End If
            End If
        End If
    End Sub


End Class
