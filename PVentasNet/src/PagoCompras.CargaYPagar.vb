' Handles payment of a purchase for the current cash register. On load it reads that register's
' printing configuration and fills the document-type combo, and for some printer kinds it opens
' the cash drawer through a fiscal printer component. Payment is split over up to three tenders
' held in the parallel arrays Tpago, Pagos and Saldos, indexed 0 to 2; the key handlers fill them
' and JRBtnNet9_Click checks them. Teclas maps keys to the form's buttons and fields.
' JRBtnNet9_Click validates the tenders, saves the supplier balance and the payments, then writes
' the purchase history, and except for document type 5 also saves expiry, price and stock for the
' register's Compras rows. Each save stage is retried while the user asks, and the handler ends by
' setting InicioCarga.Pagado and closing the form.
Imports System.Data.OleDb
Imports FiscalPrinterLib
Imports FiscalPrinterLib.mTypes

Partial Public Class PagoCompras
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Preselects a full cash payment: tender 0 is "Efectivo" with Tpago(0) = 1, and the amount box
    ''' is prefilled with the rounded total. The printer settings read below drive the later Select
    ''' Case blocks.
    ''' </summary>
    Private Sub Pago_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Titulo.Texto = "Pago Compra N° : " & NroCompra
        MediaHoja.Checked = My.Settings.MediaHoja
        TamañoFuente.Value = My.Settings.TamañoFuente.SizeInPoints
        Comprobante.Checked = CajaCompras.ImprimirListado.Checked
        Label11.Text = "Recargo " & Divisa() & ":"
        Label12.Text = "Bonificación / Devolución Envases " & Divisa() & ":"
        JRBtnNet6.Texto = "Total Compra: " & Format(Math.Round(RegPrecioTotalCompras, 2), "C" & D)
        JrBtnNet1.Texto = "Su Vuelto: " & Format(0, "C" & D)
        JrBtnNet2.Texto = "Efectivo"
        TpagoCadena(0) = "Efectivo"
        Tpago(0) = 1
        TextBox1.Text = Format(Math.Round(RegPrecioTotalCompras, 2), "C" & D)
        ' Rounding keeps two decimals, so 123.456 becomes 123.46; later payment checks compare
        ' against this rounded RegPrecioTotal2, not RegPrecioTotalCompras.
        RegPrecioTotal2 = Math.Round(RegPrecioTotalCompras, 2)
        JrBtnNet11.Texto = "Total : " & Format(RegPrecioTotal2, "C" & D)
        Try
            ConfiguracionCajadbDataTable.Clear()
            ' FillSchema loads the source's column schema into the dataset before the rows are
            ' filled.
            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, System.Data.SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
            If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then
                ' Rows.Find needs a primary key, so NroCaja is made the key; Find then returns
                ' this register's row, or Nothing when the register has no configuration.
                Dim PrimaryKeyColumns(1) As DataColumn
                PrimaryKeyColumns(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = PrimaryKeyColumns
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(InicioCarga.NroCaja)
                End With
                If Not IsNothing(ConfiguracionCajadbDataRow) Then
                    ' Each setting falls back to 0 when its column is DBNull, and the document
                    ' name falls back to "Ticket".
                    Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow!Impresora), 0, ConfiguracionCajadbDataRow!Impresora)
                    Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow!Modelo), 0, ConfiguracionCajadbDataRow!Modelo)
                    Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow!Puerto), 0, ConfiguracionCajadbDataRow!Puerto)
                    Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow!Velocidad), 0, ConfiguracionCajadbDataRow!Velocidad)
                    ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow!ImprimeTicket), 0, ConfiguracionCajadbDataRow!ImprimeTicket)
                    ImprimeListado = IIf(IsDBNull(ConfiguracionCajadbDataRow!ImprimeListado), 0, ConfiguracionCajadbDataRow!ImprimeListado)
                    TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow!TipoDocImpreso), 0, ConfiguracionCajadbDataRow!TipoDocImpreso)
                    NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow!NomDocImpreso), "Ticket", ConfiguracionCajadbDataRow!NomDocImpreso)
                End If
            End If
        Catch ex As Exception
            ' Errors here are only reported, so the settings keep their earlier values and the
            ' printer branch below still runs with them.
            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
        End Try
        Try
            ' Impresora picks the printer kind. Kinds 0, 5 and 6 only load the document list; kind
            ' 1 also opens the drawer through AxPrinterFiscal1. Kinds 2 and 3 list the library's
            ' fiscal document enum and open the drawer through a FiscalPrinterLib object, and kind
            ' 4 loads the list without preselecting an item.
            Select Case Impresora
                Case 0, 5, 6
                    Try
                        DocumentosCajadbDataSet.Clear()
                        Me.DocumentosCajadbAdapter.Fill(Me.DocumentosCajadbDataSet)
                        ComboDoc.DataSource = DocumentosCajadbDataSet.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet.Tables(0).Columns(0).Caption.ToString
                        ' Setting Text selects the list item whose display text is "Ticket", when
                        ' one exists.
                        ComboDoc.Text = "Ticket"
                        TipoDocImpreso = ComboDoc.SelectedValue
                    Catch ex As Exception
                        ' SelectedValue is a row here and always fails to convert; only a failed load is shown.
                        If ComboDoc.DataSource Is Nothing Then MsgBox(ex.Message)
                    End Try
                Case 1
                    Try
                        DocumentosCajadbDataSet.Clear()
                        Me.DocumentosCajadbAdapter.Fill(Me.DocumentosCajadbDataSet)
                        ComboDoc.DataSource = DocumentosCajadbDataSet.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet.Tables(0).Columns(0).Caption.ToString
                        ComboDoc.Text = "Ticket"
                        TipoDocImpreso = ComboDoc.SelectedValue
                    Catch ex As Exception
                    End Try
                    Try
                        Call CambiarCursor()
                        AxPrinterFiscal1.PortNumber = Puerto
                        ' Velocidad is an index into Velocidades, not a baud rate itself.
                        AxPrinterFiscal1.BaudRate = Velocidades(Velocidad)
                        AxPrinterFiscal1.MessagesOn = True
                        ' If drawer "1" returns a nonzero result, drawer "2" is tried, and the
                        ' second result is not checked.
                        Respuesta = AxPrinterFiscal1.OpenCashDrawer("1")
                        If Respuesta <> 0 Then
                            Respuesta = AxPrinterFiscal1.OpenCashDrawer("2")
                        End If
                        ' MOk runs on both the success and the failure path, pairing with the
                        ' CambiarCursor call at the start of the block.
                        MOk()
                    Catch ex As Exception
                        MOk()
                        MsgBox(ex.Message)
                    End Try
                Case 2, 3
                    ' The combo is bound to enum values here, so a later SelectedValue yields an
                    ' enum member rather than a data row.
                    ComboDoc.DataSource = [Enum].GetValues(GetType(FiscalPrinterLib.DocumentosFiscales))

                    ComboDoc.Text = "TICKET_C"
                    'Creamos una nueva impresora
                    Dim ImpresoraHasar As FiscalPrinterLib.HASAR

                    Try
                        'instanciamos un nuevo objeto mediente el CLSID del componente
                        Dim ClsidHasar As Guid = New Guid("267528BE-D4B6-4D35-93F2-A67B56AC7FF9")
                        Dim nuevoObjeto As Object = New FiscalPrinterLib.HASAR
                        'Ahora que la impresora no es un null reference le seteamos los parametros necesarios
                        ImpresoraHasar = nuevoObjeto
                        ' Model, port and baud rate come from the configuration row read above.
                        ImpresoraHasar.Modelo = Modelo
                        ImpresoraHasar.Puerto = Puerto
                        ImpresoraHasar.Baudios = Velocidades(Velocidad)
                        With ImpresoraHasar
                            .AutodetectarModelo()
                            ' Comenzar and Finalizar bracket the drawer command.
                            .Comenzar()
                            'Abre el cajón de dinero
                            Try
                                .AbrirCajonDeDinero()
                            Finally
                                ' Finally makes Finalizar run even when opening the drawer throws;
                                ' the outer empty Catch then swallows the exception.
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
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet.Tables(0).Columns(0).Caption.ToString
                    Catch ex As Exception
                    End Try
            End Select
            Try
                ' TipoDocImpreso is recomputed after the combo is filled: 0 for kind 0, the bound
                ' enum value for kind 2, and the combo index for kinds 1, 3, 4, 5 and 6. For
                ' example, with the third item selected on kind 4 it becomes 2. If a conversion
                ' fails it stays 0, because the Catch is empty.
                TipoDocImpreso = 0
                Select Case Impresora
                    'Ticket
                    Case 0
                        TipoDocImpreso = 0
                        'Hasar
                    Case 2
                        TipoDocImpreso = ComboDoc.SelectedValue
                        'Epson, Bemacti
                    Case 1, 3, 4, 5, 6
                        TipoDocImpreso = ComboDoc.SelectedIndex
                End Select
            Catch ex As Exception
            End Try
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Each key is tested in a separate If, so one key can trigger several actions. For example,
    ''' F12 calls JRBtnNet7_Click and, when Nota is disabled, also closes the form. Keys tested
    ''' after the Nota check act only while Nota is disabled.
    ''' </summary>
    Sub Teclas(ByRef KeyCode As Keys)
        If KeyCode = Keys.F4 Then
            JrBtnNet16.Value = Not JrBtnNet16.Value
            JrBtnNet16_Click(JrBtnNet16, New System.EventArgs)
        End If
        If KeyCode = Keys.F1 Then
            If JrBtnNet4.Visible = True Then
                ' F1 picks the last visible tender button, checking the third, then the second,
                ' then the first, and passes JRBtnNet9 as the sender.
                JrBtnNet4_Click(JRBtnNet9, New System.EventArgs)
            ElseIf JrBtnNet3.Visible = True Then
                JrBtnNet3_Click(JRBtnNet9, New System.EventArgs)
            ElseIf JrBtnNet2.Visible = True Then
                JrBtnNet2_Click(JRBtnNet9, New System.EventArgs)
            End If
        End If
        If KeyCode = Keys.F2 Then
            ' F2 likewise focuses the last visible amount box.
            If TextBox3.Visible = True Then
                TextBox3.Focus()
            ElseIf TextBox2.Visible = True Then
                TextBox2.Focus()
            ElseIf TextBox1.Visible = True Then
                TextBox1.Focus()
            End If
        End If
        If KeyCode = Keys.F9 Then
            JRBtnNet9_Click(JRBtnNet9, New System.EventArgs)

        End If
        If KeyCode = Keys.F5 Then
            JRBtnNet8_Click(JRBtnNet8, New System.EventArgs)
        End If
        If KeyCode = Keys.F12 Then
            JRBtnNet7_Click(JRBtnNet7, New System.EventArgs)
        End If
        If KeyCode = Keys.F8 Then
            Command2_Click(Command2, New System.EventArgs)
        End If
        ' Escape runs the same handler as F5.
        If KeyCode = Keys.Escape Then
            JRBtnNet8_Click(JRBtnNet8, New System.EventArgs)
        End If
        If Nota.Enabled Then Exit Sub
        If KeyCode = Keys.F12 Then
            Me.Close()
        End If
        ' R, B and D unlock TextBox9, TextBox10 and TextBox11 for editing and move focus to them.
        If KeyCode = Keys.R Then
            TextBox9.ReadOnly = False
            TextBox9.Focus()
        End If
        If KeyCode = Keys.B Then
            TextBox10.ReadOnly = False
            TextBox10.Focus()
        End If
        If KeyCode = Keys.D Then
            TextBox11.ReadOnly = False
            TextBox11.Focus()
        End If
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        TextBox1.SelectAll()
    End Sub

    ''' <summary>
    ''' On Enter, the balance for tender 0 is RegPrecioTotal2 minus the typed amount. With a total
    ''' of 100, typing 120 gives Saldos(0) = -20, change of 20, loads the supplier and moves to
    ''' TextBox4. Typing 70 gives Saldos(0) = 30, which is shown and prefilled in TextBox2 for a
    ''' second tender through JrBtnNet3.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            If Trim(TextBox1.Text) = "" Then
                msgAviso("Ingrese el Pago y de Enter")
            ElseIf Trim(TextBox1.Text) <> "" Then
                Saldos(0) = RegPrecioTotal2 - CDec(TextBox1.Text)
                Pagos(0) = CDec(TextBox1.Text)
                If Saldos(0) <= 0 Then
                    Label1.Visible = True
                    Label2.Visible = True
                    Label2.Text = Format(0, "C" & D)
                    ' Vuelto stores the change as a positive number by negating the negative
                    ' balance.
                    Vuelto = -Saldos(0)
                    JrBtnNet1.Texto = "Su Vuelto: " & Format(-Saldos(0), "C" & D)
                    Call CargarProveedor()
                    System.Media.SystemSounds.Beep.Play()
                    TextBox4.Focus()
                    TextBox4.ReadOnly = False
                Else
                    Label1.Visible = True
                    Label2.Visible = True
                    Label2.Text = Format(Saldos(0), "C" & D)
                    Vuelto = 0
                    JrBtnNet1.Texto = "Su Vuelto: " & Format(0, "C" & D)
                    JrBtnNet3.Visible = True
                    TextBox2.Visible = True
                    TextBox2.Text = Format(Saldos(0), "C" & D)
                    JrBtnNet3.Focus()
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Fecha is taken once, so all payments and history rows saved below share the same timestamp.
    ''' </summary>
    Private Sub JRBtnNet9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JRBtnNet9.Click
        Dim Fecha As DateTime
        Fecha = Now()
        Try
            Call CambiarCursor()
            ' Focus moves to the first amount whose result label is still hidden, meaning its
            ' Enter has not been processed yet.
            If Label2.Visible = False Then
                TextBox1.Focus()
            ElseIf Label3.Visible = False Then
                TextBox2.Focus()
            ElseIf Label5.Visible = False Then
                TextBox3.Focus()
            End If
            ' The first failing check shows its message and exits before anything is written. The
            ' checks run in this order: empty visible amount boxes, visible tender buttons without
            ' a type, a negative total, an underpaid total, a leftover balance on the last used
            ' tender, a missing supplier for a type-2 tender, and finally an unset tender 0.
            If TextBox1.Visible = True And TextBox1.Text = "" Then
                msgAviso("Debe ser un valor positivo o no nulo")
                Exit Sub
            ElseIf TextBox2.Visible = True And TextBox2.Text = "" Then
                msgAviso("Debe ser un valor positivo o no nulo")
                Exit Sub
            ElseIf TextBox3.Visible = True And TextBox3.Text = "" Then
                msgAviso("Debe ser un valor positivo o no nulo")
                Exit Sub
            ElseIf JrBtnNet2.Visible = True And (JrBtnNet2.Texto = "" Or Tpago(0) = 0) Then
                msgAviso("Debe elejir un tipo de pago")
                JrBtnNet2.Focus()
                Exit Sub
            ElseIf JrBtnNet3.Visible = True And (JrBtnNet3.Texto = "" Or Tpago(1) = 0) Then
                msgAviso("Debe elejir un tipo de pago")
                JrBtnNet3.Focus()
                Exit Sub
            ElseIf JrBtnNet4.Visible = True And (JrBtnNet4.Texto = "" Or Tpago(2) = 0) Then
                msgAviso("Debe elejir un tipo de pago")
                JrBtnNet4.Focus()
                Exit Sub
            ElseIf RegPrecioTotal2 < 0 Then
                msgAviso("El Total no puede ser negativo, debe ser un valor positivo o no nulo")
                Exit Sub
            ElseIf RegPrecioTotal2 > Pagos(0) + Pagos(1) + Pagos(2) Then
                msgAviso("El saldo debe ser cero, ingrese el pago y de Enter")
                Exit Sub
            ElseIf Tpago(1) = 0 And Tpago(0) > 0 And Saldos(0) > 0 Then
                MsgBox("El Saldo debe ser cero", vbInformation)
                Exit Sub
            ElseIf Tpago(2) = 0 And Tpago(1) > 0 And Saldos(1) > 0 Then
                MsgBox("El Saldo debe ser cero", vbInformation)
                Exit Sub
            ElseIf Tpago(2) > 0 And Saldos(2) > 0 Then
                MsgBox("El Saldo debe ser cero")
                Exit Sub
            ElseIf (Tpago(2) = 2 Or Tpago(1) = 2 Or Tpago(0) = 2) And (TextBox4.Text = "" Or TextBox5.Text = "") Then
                MsgBox("Se debe seleccionar un Proveedor", vbInformation)

                Exit Sub
            ElseIf Tpago(0) = 0 Then
                msgAviso("¡El tipo de pago no puede ser 0!")
                Exit Sub
            End If
            ' The action buttons are disabled so a second click cannot start saving again; they
            ' are not re-enabled, because the form closes on every path that follows.
            JRBtnNet9.Enabled = False
            JRBtnNet8.Enabled = False
            JRBtnNet7.Enabled = False
            ' This overrides the value set at load with the combo index, whatever the printer
            ' kind.
            TipoDocImpreso = ComboDoc.SelectedIndex
            'Si se imprime listado
            If CajaCompras.ImprimirListado.Checked = True Then
                Try
                    ImprimirFacturaABCX.PrinterSettings.PrinterName = My.Settings.Impresora
                    ImprimirFacturaABCX.DefaultPageSettings.Landscape = My.Settings.Apaisada
                    ImprimirFacturaABCX.Print()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If

            ' The supplier balance is updated only when some tender has type 2 and a supplier box
            ' has text, and never for document type 5.
            If (Tpago(2) = 2 Or Tpago(1) = 2 Or Tpago(0) = 2) And (TextBox4.Text <> "" Or TextBox5.Text <> "") Then
                'Guardar datos de proveedor y actualizar saldo reflejando diferencias
                'de los nuevos datos contra los que existian.
                If TipoDocImpreso <> 5 Then
                    Call GuardaSaldoProveedores()
                End If
            End If

            ' Each tender in use (Tpago > 0) is saved separately with its index, the shared Fecha
            ' and the note text.
            For i As Byte = 0 To 2
                If Tpago(i) > 0 Then
                    Call GuardarPagosProveedores(i, Fecha, Nota.Text)
                End If
            Next
            'GUARDAR HISTORICO DE COMPRAS------------------------------------------------------------
            Dim Exito_Historico As Boolean = False
            ' The stage repeats until it succeeds or the user answers No; after a No, the code
            ' still goes on to the stock stage.
            Do
                Try
                    dbConnection.Open()
                    ' Loads this register's purchase lines ordered by order number and date.
                    ' ComprasdbDatatable keeps these rows and the stock stage below reuses them.
                    CommandSQL = New OleDbCommand("Select * from Compras where NroCaja=? order by nroorden, fecha", dbConnection)
                    CommandSQL.Parameters.Clear()
                    CommandSQL.Parameters.Add("@NroCaja", OleDbType.Integer).Value = InicioCarga.NroCaja
                    ComprasdbDatatable.Clear()
                    ComprasdbAdapter.SelectCommand = CommandSQL
                    ComprasdbAdapter.Fill(ComprasdbDatatable)
                    For Comp As Integer = 0 To ComprasdbDatatable.Rows.Count - 1
                        ' Only the row index is passed, so the helper reads the row from
                        ' ComprasdbDatatable.
                        GuaradarHistoricoDeComprasDeArticulos(Comp, Fecha)
                    Next
                    dbConnection.Close()
                    CommandSQL.Dispose()
                    Exito_Historico = True
                Catch ex As Exception
                    Exito_Historico = False
                    dbConnection.Close()
                    MsgBox(ex.Message)
                    If MsgBox("Error al guardar Historico de Compras, ¿Reintentar?", vbYesNo) = vbNo Then
                        Exit Do
                    End If
                End Try
            Loop Until Exito_Historico = True
            '-----------------------------------------------------------------------------------------
            'GUARDAR CADUCIDAD, STOCK Y PRECIOS------------------------------------------------------
            Dim Exito_Stock_Precio As Boolean = False
            Do
                Try
                    Dim Cod_Local As String
                    ' "24" is the fallback used when the configuration table has no rows or the
                    ' first row's DigitosInicioCodLocal is blank.
                    Cod_Local = "24"
                    ConfigComerciodbDatatable.Clear()
                    ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)
                    If ConfigComerciodbDatatable.Rows.Count <> 0 Then
                        Cod_Local = ConfigComerciodbDatatable.Rows(0).Item("DigitosInicioCodLocal").ToString
                        If Cod_Local = "" Then
                            Cod_Local = "24"
                        End If
                    End If
                    'ACTUALIZAR STOCK y FECHA DE CADUCIDAD Y PRECIOS NO SE GUARDAN NOTAS DE CREDITO
                    If TipoDocImpreso <> 5 Then
                        dbConnection.Open()
                        ' The loop works on whatever rows the history stage left in
                        ' ComprasdbDatatable. Expiry is saved only for rows with a non-null "Fecha
                        ' Caducidad", while price and stock are saved for every row. DoEvents
                        ' keeps the form responsive during the loop.
                        For Com As Integer = 0 To ComprasdbDatatable.Rows.Count - 1
                            If IsDBNull(ComprasdbDatatable.Rows(Com).Item("Fecha Caducidad")) = False Then
                                Call GuardarCaducidadDeArticulos(Com, ComprasdbDatatable.Rows(Com).Item("Fecha Caducidad"), Cod_Local)
                            End If
                            Call GuardarPrecioDeArticulos(Com, Cod_Local)
                            Call GuardarStockDeArticulos(Com, Cod_Local)
                            Call System.Windows.Forms.Application.DoEvents()
                        Next
                        dbConnection.Close()
                    End If
                    Exito_Stock_Precio = True
                Catch ex As Exception
                    Exito_Stock_Precio = False
                    dbConnection.Close()
                    MsgBox(ex.Message)
                    If MsgBox("Error al guardar Stock y Precios, ¿Reintentar?", vbYesNo) = vbNo Then
                        Exit Do
                    End If
                End Try
            Loop Until Exito_Stock_Precio = True
            '-----------------------------------------------------------------------------------------

            InicioCarga.Pagado = True

            ' The form closes before MOk restores the UI state.
            Me.Close()
            Call MOk()

        Catch ex As Exception
            ' On an unexpected error the connection is closed and the form closes without setting
            ' Pagado.
            Call MOk()
            dbConnection.Close()
            MsgBox("¡Error!, este error puede producir perdida de información avise al programador y copie el mensaje que sigue al dar Aceptar")
            MsgBox(Err.Description)
            Me.Close()
        End Try
    End Sub

End Class
