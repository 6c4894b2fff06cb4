' Runs the payment step of a sale and prints its ticket. Payments go into up to three slots that
' form a chain: pressing Enter on the second or third slot subtracts its amount from the previous
' slot's balance in Saldos and stores it in Pagos. It then either reveals the next slot or, once
' the balance is zero or below, records the change in Vuelto, loads the customer and moves focus.
' Reiniciar and Borrar reset the form so that slot 0 is a cash payment of the whole sale total.
' The PrintPage handler draws the ticket page by page from the sale grid, keeping the next row,
' the copy count and the page number in form-level fields between pages.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrintDocument
Imports System.Media
Imports System.Data.OleDb

Partial Public Class PagoVentas
    Inherits System.Windows.Forms.Form

    'Arreglos de las formas de pagos y saldos, grabadas en la base de datos.

    'Archivo Clientes tabla y objetos
    'Declaraciones de variables para imprimir
    'Declarar variables

    Public Sub CargarCliente()
        ' Both branches refill the client table before doing anything else, so the lookup sees
        ' rows added since the form opened; any error during the fill or lookup is shown in a
        ' message box.
        Try
            'Refrescamos la tabla
            ClientesdbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)
            ' An empty code clears the four customer fields and returns focus to the code box so
            ' the cashier can type one.
            If CodigoCliente.Text = "" Then
                NombreCliente.Text = ""
                DocumentoCliente.Text = ""
                DeudaCliente.Text = ""
                DeudaTotalCliente.Text = ""
                CodigoCliente.SelectAll()
                CodigoCliente.Focus()
                Exit Sub
            Else
                'para Evitar errores
                ClientesdbDatatable.Clear()
                ClientesdbAdapter.Fill(ClientesdbDatatable)

                '1ero especificamos la columna clave principal. 
                Dim pk(1) As DataColumn
                ' Rows.Find needs a primary key, so Codigo is set as the key on every call before
                ' Find is given the typed code.
                pk(0) = ClientesdbDatatable.Columns.Item("Codigo")

                'Luego definimos la propiedad PrimaryKey
                ClientesdbDatatable.PrimaryKey = pk

                With ClientesdbDatatable.Rows
                    ClientesdbDataRow = .Find(CodigoCliente.Text)
                End With

                ' Find returns Nothing when no row has that code, which takes the Else branch and
                ' clears the fields.
                If Not IsNothing(ClientesdbDataRow) Then

                    NombreCliente.Text = ""
                    DocumentoCliente.Text = ""
                    DeudaCliente.Text = ""
                    DeudaTotalCliente.Text = ""

                    With ClientesdbDataRow
                        NombreCliente.Text = .Item("Nombre")
                        DocumentoCliente.Text = .Item("TipoDocumento") & " " & .Item("NroDocumento")
                        Dim Depo As Decimal
                        If Not IsDBNull(.Item("Saldo")) Then
                            ' The balance is formatted as currency and converted back to Decimal;
                            ' a null Saldo counts as zero.
                            Depo = Format(.Item("Saldo"), "C" & D)
                        Else
                            Depo = 0
                        End If
                        DeudaCliente.Text = Depo.ToString
                        ' DeudaTotalCliente is the stored balance plus the amount of a slot whose
                        ' type is 2. The checks run in slot order, so the last such slot wins.
                        ' Example: Saldo 50 and Pago2 100 with Tpago(1) = 2 gives 150 in currency
                        ' format. If no slot has type 2, the field stays empty.
                        If Tpago(0) = 2 AndAlso Pago1.Text <> "" Then
                            DeudaTotalCliente.Text = Format(Depo + CDec(Pago1.Text), "C" & D)
                        End If
                        If Tpago(1) = 2 AndAlso Pago2.Text <> "" Then
                            DeudaTotalCliente.Text = Format(Depo + CDec(Pago2.Text), "C" & D)
                        End If
                        If Tpago(2) = 2 AndAlso Pago3.Text <> "" Then
                            DeudaTotalCliente.Text = Format(Depo + CDec(Pago3.Text), "C" & D)
                        End If
                    End With
                    ' Once a known customer is loaded, the cashier moves straight to the Pagar
                    ' button.
                    Pagar.Focus()
                    Exit Sub
                Else
                    NombreCliente.Text = ""
                    DocumentoCliente.Text = ""
                    DeudaCliente.Text = ""
                    DeudaTotalCliente.Text = ""
                    CodigoCliente.SelectAll()
                    CodigoCliente.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#Region "Pago1_Importe dinero al cobrar Efectivo"

    Private Sub Pago1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Pago1.TextChanged

        ' Every edit of the amount is passed to vali.ValidaDbPesos, and its result is kept in Res.
        Res = vali.ValidaDbPesos(Pago1)

    End Sub

#End Region

#Region "Pago2"

    ''' <summary>
    ''' Selecting all on focus lets typing replace the whole amount instead of appending to it.
    ''' </summary>
    Private Sub Pago2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pago2.GotFocus
        Pago2.SelectAll()
    End Sub

    Private Sub Pago2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Pago2.KeyPress

        Dim tecla As Integer = Asc(e.KeyChar)

        ' Only Enter acts here; setting e.Handled stops the text box from processing that Enter
        ' any further.
        If tecla = Keys.Enter Then
            e.Handled = True

            'Para Evitar Error si esta vacio y presiona 2 veces enter
            If Trim(Pago2.Text) = "" Then
                msgAviso("Ingrese el Pago y de Enter")
                Exit Sub
            End If
            If Trim(Pago2.Text) = "" Then Exit Sub

            'subi esto aqui para que asigne bien los pagos y que no los reste dos veces
            Try
                ' The chain continues here: slot 1's balance is slot 0's balance minus this
                ' amount, e.g. Saldos(0) = 30 and Pago2 = 50 give Saldos(1) = -20. Text that CDec
                ' cannot convert goes to the Catch, warns the cashier and leaves Saldos(1) and
                ' Pagos(1) unchanged.
                Saldos(1) = Saldos(0) - CDec(Pago2.Text)
                Pagos(1) = Pago2.Text
            Catch ex As Exception
                msgAviso("Ingrese el Pago y de Enter")
                Exit Sub
            End Try

            ' A zero or negative balance means the sale is covered. The slot's balance shows zero
            ' and the overpayment becomes change; with the -20 above, Vuelto is 20.
            If Saldos(1) <= 0 Then
                Label4.Visible = True
                Saldo2.Visible = True
                Saldo2.Text = Format(0, "C" & D)
                Vuelto = -Saldos(1)
                VueltoPago.Texto = "Su Vuelto: " & Format(-Saldos(1), "C" & D)
                ' The customer is reloaded now that the payment amounts are entered, so
                ' DeudaTotalCliente includes any slot of type 2.
                CargarCliente()
                'Reproducir sonido
                SystemSounds.Beep.Play()

                ' When any slot has type 2, the focus goes to the customer code instead of Pagar.
                If (Tpago(0) = 2 Or Tpago(1) = 2 Or Tpago(2) = 2) Then
                    ' The customer code box, locked by Reiniciar and Borrar, is unlocked here so
                    ' that a code can be entered.
                    CodigoCliente.Focus()
                    CodigoCliente.ReadOnly = False
                Else
                    Pagar.Focus()
                End If
                ' These checks run after the Pagar branch. For printer 2 with a document type
                ' other than 84, or printers 1 and 4 with a document type of 1 or more, focus ends
                ' on the customer code even when no slot has type 2.
                If (Impresora = 2 And TipoDocImpreso <> 84) Then
                    CodigoCliente.Focus()
                    CodigoCliente.ReadOnly = False
                End If
                If (Impresora = 1 Or Impresora = 4) And TipoDocImpreso >= 1 Then
                    CodigoCliente.Focus()
                    CodigoCliente.ReadOnly = False
                End If

            Else
                ' While a balance is still owed, the remainder is shown and the change is zero.
                ' The third slot then appears, prefilled with the remainder, so pressing Enter
                ' there settles it exactly.
                Label4.Visible = True
                Saldo2.Visible = True
                Saldo2.Text = Format(Saldos(1), "C" & D)
                Vuelto = 0
                VueltoPago.Texto = "Su Vuelto: " & Format(0, "C" & D)
                TipoPago3.Visible = True
                Pago3.Visible = True
                Pago3.Text = Format(Saldos(1), "C" & D)
                Me.TipoPago3.Focus()
            End If
        End If

    End Sub

    Private Sub Pago2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Pago2.TextChanged

        Res = vali.ValidaDbPesos(Pago2)

    End Sub

#End Region

#Region "Pago3"

    Private Sub Pago3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pago3.GotFocus
        Pago3.SelectAll()
    End Sub

    Private Sub Pago3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Pago3.KeyPress

        Dim tecla As Integer = Asc(e.KeyChar)

        If tecla = Keys.Enter Then
            e.Handled = True

            'Para Evitar Error si esta vacio y presiona 2 veces enter
            If Trim(Pago3.Text) = "" Then
                msgAviso("Ingrese el Pago y de Enter")
                Exit Sub
            End If
            If Trim(Pago3.Text) = "" Then Exit Sub


            'subi esto aqui para que asigne bien los pagos y que no los reste dos veces
            Try
                ' The third slot continues the chain from Saldos(1); a conversion failure warns
                ' the cashier and leaves Saldos(2) and Pagos(2) unchanged.
                Saldos(2) = Saldos(1) - CDec(Pago3.Text)
                Pagos(2) = Pago3.Text
            Catch ex As Exception
                msgAviso("Ingrese el Pago y de Enter")
                Exit Sub
            End Try

            If Saldos(2) <= 0 Then
                Label6.Visible = True
                Saldo3.Visible = True
                Saldo3.Text = Format(0, "C" & D)
                Vuelto = -Saldos(2)
                VueltoPago.Texto = "Su Vuelto: " & Format(-Saldos(2), "C" & D)
                CargarCliente()
                'Reproducir sonido
                SystemSounds.Beep.Play()

                If (Tpago(0) = 2 Or Tpago(1) = 2 Or Tpago(2) = 2) Then
                    CodigoCliente.Focus()
                    CodigoCliente.ReadOnly = False
                Else
                    Pagar.Focus()
                End If
                If (Impresora = 2 And TipoDocImpreso <> 84) Then
                    CodigoCliente.Focus()
                    CodigoCliente.ReadOnly = False
                End If
                If (Impresora = 1 Or Impresora = 4) And TipoDocImpreso >= 1 Then
                    CodigoCliente.Focus()
                    CodigoCliente.ReadOnly = False
                End If

            Else
                Label6.Visible = True
                Saldo3.Visible = True
                Saldo3.Text = Format(Saldos(2), "C" & D)
                Vuelto = 0
                VueltoPago.Texto = "Su Vuelto: " & Format(0, "C" & D)
                ' There is no fourth slot, so a positive balance after the third payment is
                ' refused and focus stays on Pago3 until the amount covers it.
                msgAviso("El Saldo debe ser Cero")
                Pago3.Focus()
            End If
        End If

    End Sub

    Private Sub Pago3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Pago3.TextChanged

        Res = vali.ValidaDbPesos(Pago3)

    End Sub

#End Region

    Private Sub Pago_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Puts the cursor on the first payment amount when the form first appears.
        Pago1.Focus()

    End Sub

    ''' <summary>
    ''' Prepares the form for a new payment. It clears the three slots and their arrays, hides slots
    ''' 2 and 3 with their balances, and empties the customer. Slot 0 becomes a cash payment of the
    ''' whole sale total, RegPrecioTotalVentas. It also clears surcharge, discount, container
    ''' return, change and note, which Borrar leaves as they are.
    ''' </summary>
    Public Sub Reiniciar()
        Saldo1.Text = ""           : Saldo2.Text = ""              : Saldo3.Text = ""
        Pago1.Text = ""            : Pago2.Text = ""               : Pago3.Text = ""
        TipoPago1.Texto = ""       : TipoPago2.Texto = ""          : TipoPago3.Texto = ""
        For a As Byte = 0 To 2
            Tpago(a) = Nothing
            Pagos(a) = Nothing
            Saldos(a) = Nothing
        Next

        Label1.Visible = False      : Saldo1.Visible = False        : Saldo2.Visible = False
        Label4.Visible = False      : Saldo3.Visible = False        : Label6.Visible = False
        Pago2.Visible = False       : Pago3.Visible = False         : TipoPago2.Visible = False
        TipoPago3.Visible = False
        VueltoPago.Texto = "Su Vuelto: " & Format(0, "C" & D)

        CodigoCliente.Text = ""
        ' Sends a synthetic Enter to the customer code handler while the box is empty, so the
        ' cleared code goes through the same path as a typed Enter; the box is then locked until a
        ' payment flow unlocks it.
        CodigoCliente_KeyPress(CodigoCliente, New System.Windows.Forms.KeyPressEventArgs(CChar(ChrW(Keys.Enter))))
        CodigoCliente.ReadOnly = True

        TipoPago1.Texto = "Efectivo"
        Pago1.Text = Format(RegPrecioTotalVentas, "C" & D)

        'Nueva comprobacion de Pagos
        TpagoCadena(0) = "Efectivo"
        ' Tpago(0) = 1 marks slot 0 as cash; only slots whose Tpago is above zero get a line on
        ' the ticket.
        Tpago(0) = 1

        Pago1.Focus()
        ' RegPrecioTotal2 starts equal to the sale total, before any surcharge or discount is
        ' applied.
        RegPrecioTotal2 = RegPrecioTotalVentas
        TotalVenta.Texto = "Total : " & Format(RegPrecioTotal2, "C" & D)
        RecargoVenta.Text = ""
        BonificacionVenta.Text = ""
        DevolucionEnvases.Text = ""

        RecargoVenta.ReadOnly = True
        BonificacionVenta.ReadOnly = True
        DevolucionEnvases.ReadOnly = True
        Recargo = Nothing
        Bonificacion = Nothing
        DevEnv = Nothing
        Vuelto = Nothing
        Nota.Text = ""
    End Sub

    ''' <summary>
    ''' Does the same reset as Reiniciar, with three differences: the arrays are set to 0, the
    ''' surcharge, discount and container fields and values are kept, and Pago1's text is selected
    ''' rather than focused.
    ''' </summary>
    Public Sub Borrar()
        Saldo1.Text = ""           : Saldo2.Text = ""              : Saldo3.Text = ""
        Pago1.Text = ""            : Pago2.Text = ""               : Pago3.Text = ""
        TipoPago1.Texto = ""       : TipoPago2.Texto = ""          : TipoPago3.Texto = ""
        For i As Byte = 0 To 2
            Tpago(i) = 0
            Pagos(i) = 0
            Saldos(i) = 0
        Next

        Label1.Visible = False      : Saldo1.Visible = False        : Saldo2.Visible = False
        Label4.Visible = False      : Saldo3.Visible = False        : Label6.Visible = False
        Pago2.Visible = False       : Pago3.Visible = False         : TipoPago2.Visible = False
        TipoPago3.Visible = False
        VueltoPago.Texto = "Su Vuelto: " & Format(0, "C" & D)

        CodigoCliente.Text = ""
        CodigoCliente_KeyPress(CodigoCliente, New System.Windows.Forms.KeyPressEventArgs(CChar(ChrW(Keys.Enter))))
        CodigoCliente.ReadOnly = True

        TipoPago1.Texto = "Efectivo"
        Pago1.Text = Format(RegPrecioTotalVentas, "C" & D)
        TpagoCadena(0) = "Efectivo"
        Tpago(0) = 1
        RegPrecioTotal2 = RegPrecioTotalVentas
        TotalVenta.Texto = "Total : " & Format(RegPrecioTotal2, "C" & D)
        Pago1.SelectAll()
    End Sub

    Private Sub ImprimirTicket_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
    Handles ImprimirTicket.PrintPage
        ' Ticket or combined printer settings draw the ticket layout; otherwise a USB port setting
        ' draws with ImprimeABCX. If neither setting is on, nothing is drawn on the page.
        If My.Settings.Ticketera = True Or My.Settings.Combinado = True Then
            TicketUSB(e)
        Else
            If My.Settings.PuertoUSB Then
                ImprimeABCX(e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws one page and is called again by the print job while e.HasMorePages is True. The fields
    ''' linea (next grid row), copias (copy being printed) and nroPagina carry state between calls,
    ''' so linea must be 0 and copias 1 when a job starts; the final page resets them for the next
    ''' job.
    ''' </summary>
    Sub TicketUSB(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        'Crear objetos
        Dim FuenteNormal As New Font("arial", 8, FontStyle.Regular)
        Dim FuenteCabecera As New Font("arial", 8, FontStyle.Bold)
        Dim PincelCabecera As New SolidBrush(Color.Black)
        Dim FormatoStringCabecera As New StringFormat
        FormatoStringCabecera.Alignment = StringAlignment.Center
        Dim CabeceraTFT As Single = FuenteCabecera.GetHeight(e.Graphics)
        ' linearesto is the vertical drawing position, starting 5 units from the top; each printed
        ' line moves it down by the bold font height.
        Dim linearesto As Integer = 5
        Dim contadorLineas As Integer = 0
        Dim haceSaltodePagina As Boolean = False

        ' The header is drawn only when linea is 0, which is the first page of each copy;
        ' continuation pages start directly with rows.
        If linea = 0 Then
            ' A logo is used when an image logo is selected and its file exists, or when a text
            ' logo is selected and is not empty; otherwise the program name is printed. Each
            ' choice reserves the header height plus 23 units.
            If (My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/" & "ImagenLogo.tmp")) Or (Not My.Settings.SeleccionLogo And (Not My.Settings.Logo = "")) Then
                If My.Settings.SeleccionLogo Then
                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/" & "ImagenLogo.tmp") Then
                        Dim Imagen As Image = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/" & "ImagenLogo.tmp")
                        'X,Y
                        Dim ImagenX As Integer = 10
                        Dim ImagenY As Integer = 10
                        'los Anchos de los margenes
                        e.Graphics.DrawImage(Imagen, ImagenX, ImagenY, 155, 53)
                        Imagen.Dispose()
                        linearesto = CInt(linearesto + (CabeceraTFT + 23))
                    End If
                Else
                    If Not IsNothing(My.Settings.Logo) And Not My.Settings.Logo = "" And (Not IsNothing(FuenteCabecera)) Then
                        Dim Font As Font = New System.Drawing.Font(FuenteCabecera.Name, 12, FontStyle.Regular)
                        Dim Brush As System.Drawing.Brush = New System.Drawing.SolidBrush(My.Settings.ColorLogoFore)
                        e.Graphics.DrawString(My.Settings.Logo, Font, Brush, 10, 10)
                    End If
                    linearesto = CInt(linearesto + (CabeceraTFT + 23))
                End If
            Else
                e.Graphics.DrawString(NOMBREPrograma, FuenteCabecera, PincelCabecera, 10, 10)
                linearesto = CInt(linearesto + (CabeceraTFT + 23))
            End If
            Cadena = "* Ticket *"
            e.Graphics.DrawString(Cadena, FuenteCabecera, PincelCabecera, 5, linearesto)
            linearesto = CInt(linearesto + CabeceraTFT)
            linearesto = CInt(linearesto + CabeceraTFT)
            Cadena = "Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss")
            e.Graphics.DrawString(Cadena, FuenteCabecera, PincelCabecera, 5, linearesto)
            linearesto = CInt(linearesto + CabeceraTFT)
            ' The ticket number is the NCF setting, a hyphen and the sale number.
            Cadena = "Caja " & "Nº " & NroCaja & " Ticket N°:" & My.Settings.NCF & "-" & NroVenta.ToString
            e.Graphics.DrawString(Cadena, FuenteCabecera, PincelCabecera, 5, linearesto)
            linearesto = CInt(linearesto + CabeceraTFT)
            e.Graphics.DrawString("Cant.", FuenteNormal, PincelCabecera, 5, linearesto)
            e.Graphics.DrawString("Descrip.", FuenteNormal, PincelCabecera, 40, linearesto)
            e.Graphics.DrawString("$P/u", FuenteNormal, PincelCabecera, 110, linearesto)
            e.Graphics.DrawString("$Tot.", FuenteNormal, PincelCabecera, 150, linearesto)
            linearesto = CInt(linearesto + CabeceraTFT)
            linearesto = CInt(linearesto + CabeceraTFT)
        End If

        'Recorre Grilla para imprimir renglones (Cant, Codigo y Descripcion) .
        CajaVentas.DataGrid1.Sort(CajaVentas.DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

        ' Rows resume at linea, the first row not yet printed, in the ascending order set by the
        ' sort above.
        For i As Long = linea To CajaVentas.DataGrid1.RowCount - 1
            ' Each row prints at most 4 characters of quantity, 16 characters of article text from
            ' LeeArticulos, characters 4 to 13 of codprecio, and the subtotal with D decimals, at
            ' x positions 5, 20, 110 and 150.
            Dim cara As String = CajaVentas.DataGrid1.Rows(CInt(i)).Cells("Cantidad").Value.ToString

            'Cortar  caracteres de la linea de articulos vendido

            e.HasMorePages = False

            '1)********** Imprimir Cant. *******************
            e.Graphics.DrawString(Mid(CajaVentas.DataGrid1.Rows(CInt(i)).Cells("Cantidad").Value.ToString, 1, 4), FuenteNormal, PincelCabecera, 5, linearesto)
            '2)********** Imprimir Detalle *******************
            e.Graphics.DrawString(Mid(LeeArticulos(CajaVentas.DataGrid1.Rows(CInt(i)).Cells("CodBarras").Value.ToString), 1, 16), FuenteNormal, PincelCabecera, 20, linearesto)
            '3)********** Imprimir Precio de Venta *******************
            e.Graphics.DrawString(Mid(CajaVentas.DataGrid1.Rows(CInt(i)).Cells("codprecio").Value.ToString, 4, 10), FuenteNormal, PincelCabecera, 110, linearesto)
            '4)********** Imprimir Subtotal *******************
            e.Graphics.DrawString(Format(CajaVentas.DataGrid1.Rows(CInt(i)).Cells("subtotal").Value, "N" & D).ToString, FuenteNormal, PincelCabecera, 150, linearesto)

            linea = linea + 1
            contadorLineas = contadorLineas + 1

            linearesto = CInt(linearesto + CabeceraTFT)

            ' When the next line would start at or below the bottom margin, the page ends; linea
            ' already points at the next row, so the following page picks up there.
            If linearesto >= e.MarginBounds.Bottom Then
                haceSaltodePagina = True
                Exit For
            End If
        Next

        linearesto = CInt(linearesto + CabeceraTFT)

        ' Example: with 2 copies set and 3 rows that fit on one page, the first call ends with
        ' linea 3. copias then becomes 2 and linea 0, and a new page repeats the whole ticket with
        ' its header. On the second call copias is no longer below 2, so the totals are drawn.
        If linea >= CajaVentas.DataGrid1.RowCount And copias < ImprimirTicket.PrinterSettings.Copies Then
            copias = copias + 1
            linea = 0
            haceSaltodePagina = True
        End If

        If haceSaltodePagina Then
            e.HasMorePages = True
            nroPagina = nroPagina + 1
        Else
            'Ha llegado al ultimo renglon del datagrid validamos si hay mas hojas que imprimir
            e.HasMorePages = False
            ' Resetting linea and copias here lets the next print job start with the header and
            ' the first copy.
            linea = 0
            copias = 1

            e.Graphics.DrawString(SubTotalVenta.Texto, FuenteCabecera, PincelCabecera, 5, linearesto)
            linearesto = CInt(linearesto + CabeceraTFT)
            ' Surcharge, discount and container return lines appear only when their amount is
            ' above zero; they use two fixed decimals, unlike the D used for row subtotals.
            If Recargo > 0 Then
                e.Graphics.DrawString("Recargo... " & Format(Recargo, "C2"), FuenteCabecera, PincelCabecera, 5, linearesto)
                linearesto = CInt(linearesto + CabeceraTFT)
            End If
            If Bonificacion > 0 Then
                e.Graphics.DrawString("Bonificacion... " & Format(Bonificacion, "C2"), FuenteCabecera, PincelCabecera, 5, linearesto)
                linearesto = CInt(linearesto + CabeceraTFT)
            End If

            If DevEnv > 0 Then
                e.Graphics.DrawString("Dev.Envases... " & Format(DevEnv, "C2"), FuenteCabecera, PincelCabecera, 5, linearesto)
                linearesto = CInt(linearesto + CabeceraTFT)
            End If
            linearesto = CInt(linearesto + CabeceraTFT)
            e.Graphics.DrawString(TotalVenta.Texto, FuenteCabecera, PincelCabecera, 5, linearesto)
            linearesto = CInt(linearesto + CabeceraTFT)
            ' One line is printed per payment slot whose type is above zero, showing its label
            ' from TpagoCadena and its amount from Pagos.
            For i As Byte = 0 To 2
                'Si la forma de pago es <= a cero no imprime en el ticket
                If Tpago(i) > 0 Then
                    e.Graphics.DrawString(TpagoCadena(i) & " " & Format(Pagos(i), "C2"), FuenteCabecera, PincelCabecera, 5, linearesto)
                    linearesto = CInt(linearesto + CabeceraTFT)
                End If
            Next
            e.Graphics.DrawString("Su Vuelto... " & Format(Vuelto, "C2"), FuenteCabecera, PincelCabecera, 5, linearesto)
            linearesto = CInt(linearesto + CabeceraTFT)
            ' NumTicket records the sale number of the ticket just completed.
            NumTicket = NroVenta
        End If

        FuenteNormal.Dispose()
        FuenteCabecera.Dispose()
        PincelCabecera.Dispose()
        FormatoStringCabecera.Dispose()

    End Sub


    ''' <summary>
    ''' The ticket text of an article: the parts chosen in ConfiguracionTicket (rubro, marca,
    ''' descripción, unidad, envase), each cut to its set length. An unknown code gives "".
    ''' </summary>
    Function LeeArticulos(ByVal CodBarras As String) As String
        Dim dbAdapter As New OleDbDataAdapter("Select Rubros.Rubro, Marcas.Marca, Articulos.Descripcion, Unidades.Unidad, Envases.Envase from (((Articulos left join Rubros on Articulos.CodRubro = Rubros.Codigo) left join Marcas on Articulos.CodMarca = Marcas.Codigo) left join Unidades on Articulos.CodUnidad = Unidades.Codigo) left join Envases on Articulos.CodEnvase = Envases.Codigo where Articulos.CodBarras = ?", dbConnection)
        Dim dt As New DataTable
        Dim Partes As New List(Of String)
        ' OleDb binds "?" placeholders by position, so the parameter name is only a label; the
        ' code is sent as a WChar of size 13.
        dbAdapter.SelectCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = CodBarras
        dbAdapter.Fill(dt)
        If dt.Rows.Count = 0 Then Return ""
        With dt.Rows(0)
            ' Each enabled part is cut with Mid to its configured length; a null column from the
            ' left joins becomes an empty part through ToString.
            If My.Settings.Rubro Then Partes.Add(Mid(.Item("Rubro").ToString, 1, My.Settings.NRubro))
            If My.Settings.Marca Then Partes.Add(Mid(.Item("Marca").ToString, 1, My.Settings.NMarca))
            If My.Settings.Descripcion Then Partes.Add(Mid(.Item("Descripcion").ToString, 1, My.Settings.NDescripcion))
            If My.Settings.Unidad Then Partes.Add(Mid(.Item("Unidad").ToString, 1, My.Settings.NUnidad))
            If My.Settings.Envase Then Partes.Add(Mid(.Item("Envase").ToString, 1, My.Settings.NEnvase))
        End With
        ' Parts are joined with single spaces; if no part is enabled, the result is "".
        Return Join(Partes.ToArray, " ")
    End Function


End Class
