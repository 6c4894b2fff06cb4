' Sends the current sale to an Epson fiscal printer through the AxPrinterFiscal1 control, either
' as a ticket or as an invoice, and handles the recharge, discount and returned-container boxes of
' the payment form. Both printing routines set port and speed, open a document, and read each line
' from CajaVentas.DataGrid1 together with the CajadbDatatable row at the same index. They then
' send one item per line, the adjustments and up to three payments, close the document, and store
' the printer's answer field 3 in NumTicket. The three KeyPress handlers share one recalculation
' that rebuilds RegPrecioTotal2 from RegPrecioTotalVentas and shows it in TotalVenta and Pago1.
' AgregarCliente_Click asks for a seller login before opening the client form whenever sellers
' exist.
Imports System.Data.OleDb
Imports AxPelviZo

Partial Public Class PagoVentas
    Inherits System.Windows.Forms.Form

    Public Sub TicketEpson()
        Dim I As Integer
        Dim IvaVenta As String

        Dim PrecioU As String
        Dim Cantidad As String
        Dim Descrip As String
        Dim Iva2 As Single

        Dim Letra As Char = "M"c

        ' Upper limit on the description length sent for each item.
        Dim MaxCarac As Integer = My.Settings.MaximoCaracteres

        Dim Pago As Decimal

        ' Adds up the three payment slots, Pagos(0), Pagos(1) and Pagos(2). The loop stops when
        ' Tapag reaches 3, so it runs exactly three times.
        Dim Tapag As Integer = 0

        Do
            Pago = Pago + Pagos(Tapag)
            Tapag = Tapag + 1
        Loop Until Tapag = 3


        '//Asigno el puerto de comunicaciones
        AxPrinterFiscal1.PortNumber = Puerto
        '//Asigno la velocidad de comunicaciones
        AxPrinterFiscal1.BaudRate = Velocidades(Velocidad)

        '//Habilito que se puedan mostrar los mensajes series en la pantalla de la computadora
        AxPrinterFiscal1.MessagesOn = True

        '//Abro el Ticket

        Respuesta = AxPrinterFiscal1.OpenTicket

        ' Reloads CajadbDatatable before the item loop, which reads its IVA column by row index.
        CajadbAdapter.Fill(CajadbDatatable)

        ' The grid is sorted by its first column, so items print in that order and are matched by
        ' position with the table rows.
        CajaVentas.DataGrid1.Sort(CajaVentas.DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

        Dim Fantasia1 As String = ""
        Dim Fantasia2 As String = ""
        Dim Fantasia3 As String = ""
        Dim Fantasia4 As String = ""


        Dim FormularioPago As String = ""
        Dim FechaCae As String = ""
        Dim NumerodeCae As String = ""
        Dim SubTotalVenta As String = ""
        Dim SubTotalVentaImp As String = ""
        Dim NumeroDeFactura As String = ""
        Dim Descuento20 As String = ""
        Dim Gravado As String = ""
        Dim Exento As String = ""
        Dim IVATIPO As String = ""

        ' These variables start empty and are passed to BuscarConfiguracionComercio. None of them
        ' is read later in this routine.
        BuscarConfiguracionComercio(Fantasia1, Fantasia2, Fantasia3, Fantasia4, FormularioPago, FechaCae, NumerodeCae, SubTotalVenta, SubTotalVentaImp, NumeroDeFactura, Descuento20, Gravado, Exento, IVATIPO)


        For I = 0 To CajaVentas.DataGrid1.RowCount - 1

            ' Mid is 1-based, so this keeps the first MaxCarac characters; a shorter description
            ' is sent whole.
            Descrip = Mid(CajaVentas.DataGrid1.Rows(I).Cells("Descripcion").Value.ToString, 1, MaxCarac)
            Cantidad = Mid(CajaVentas.DataGrid1.Rows(I).Cells("Cantidad").Value.ToString, 1, 10)
            ' In codprecio the first character is the IVA flag and the price starts after the
            ' currency text. With Divisa "$" and codprecio "+ $12.50", the start is 3 + 1 = 4,
            ' which yields "12.50". At most 20 characters are taken.
            PrecioU = Mid(CajaVentas.DataGrid1.Rows(I).Cells("codprecio").Value.ToString, 3 + Len(Trim(Divisa)), 20)
            IvaVenta = Mid(CajaVentas.DataGrid1.Rows(I).Cells("codprecio").Value.ToString, 1, 1)
            Iva2 = CajadbDatatable.Rows(I).Item("IVA")


            ' Maps the flag to the item letter the printer gets: "+" gives M, "-" gives m, "B"
            ' gives R and "C" gives r. Any other flag keeps the letter of the previous row, which
            ' is M for the first row.
            Select Case IvaVenta
                Case "+"
                    Letra = "M"c
                Case "-"
                    Letra = "m"c
                Case "B"
                    Letra = "R"c
                Case "C"
                    Letra = "r"c
            End Select


            ' Quantity is scaled by 1000 and price and IVA by 100. For example, quantity "2",
            ' price "12.50" and IVA 21 become "2000", "1250" and "2100". The string operands are
            ' converted using the current culture.
            Respuesta = AxPrinterFiscal1.SendTicketItem(Descrip, CStr(Cantidad * 1000).Replace(",", "."), CStr(PrecioU * 100).Replace(",", "."), CStr(Iva2 * 100).Replace(",", "."), Letra, 1, 0, 0)

        Next I

        ' Each adjustment is sent as a payment line only when it is positive, coded R for the
        ' recharge, T for the discount and D for returned containers.
        If Recargo > 0 Then
            Respuesta = AxPrinterFiscal1.SendTicketPayment("Recargo...", CStr(Recargo * 100).Replace(",", "."), "R")
        End If
        If Bonificacion > 0 Then
            Respuesta = AxPrinterFiscal1.SendTicketPayment("Bonificacion...", CStr(Bonificacion * 100).Replace(",", "."), "T")
        End If

        If DevEnv > 0 Then
            Respuesta = AxPrinterFiscal1.SendTicketPayment("Dev.Envases...", CStr(DevEnv * 100).Replace(",", "."), "D")
        End If

        ' Three payment slots: Tpago(u) decides whether slot u is sent, TpagoCadena(u) supplies
        ' its text and Pagos(u) its amount.
        For u As Byte = 0 To 2

            If Tpago(u) > 0 Then

                Respuesta = AxPrinterFiscal1.SendTicketPayment(TpagoCadena(u), CStr(Pagos(u) * 100).Replace(",", "."), "T")
            End If
        Next

        Respuesta = AxPrinterFiscal1.CloseTicket

        ' Read after CloseTicket, so it holds field 3 of the close reply.
        NumTicket = AxPrinterFiscal1.AnswerField_3

    End Sub

    ''' <summary>
    ''' Prints the sale as a fiscal invoice with customer data. Unlike the ticket, prices and
    ''' adjustments go out as two-decimal text rather than scaled by 100. For document type 1, the
    ''' unit price is sent without IVA.
    ''' </summary>
    Public Sub EpsonFactura()
        Dim I As Long
        Dim IvaVenta As String

        Dim PrecioU As String
        Dim Cantidad As String
        Dim Descrip As String
        Dim Iva2 As Single

        Dim Letra As Char = "M"c

        Dim MaxCarac As Integer = My.Settings.MaximoCaracteres

        '//Asigno el puerto de comunicaciones
        AxPrinterFiscal1.PortNumber = Puerto
        '//Asigno la velocidad de comunicaciones
        AxPrinterFiscal1.BaudRate = Velocidades(Velocidad)

        '//Habilito que se puedan mostrar los mensajes series en la pantalla de la computadora
        AxPrinterFiscal1.MessagesOn = True

        Dim Factura As Char

        ' Turns TipoDocImpreso into the invoice letter; both 3 and 5 give "C". Any value not
        ' listed leaves Factura at the default Char, ChrW(0).
        Select Case TipoDocImpreso


            Case 1
                Factura = "A"c

            Case 2
                Factura = "B"c

            Case 5
                Factura = "C"c

            Case 6
                Factura = "D"c

            Case 7
                Factura = "E"c

            Case 8
                Factura = "L"c

            Case 3
                Factura = "C"c

            Case 9
                Factura = "N"c

            Case 10
                Factura = "R"c

            Case 4
                Factura = "X"c

        End Select

        Dim Fantasia1 As String = ""
        Dim Fantasia2 As String = ""
        Dim Fantasia3 As String = ""
        Dim Fantasia4 As String = ""


        Dim FormularioPago As String = ""
        Dim FechaCae As String = ""
        Dim NumerodeCae As String = ""
        Dim SubTotalVenta As String = ""
        Dim SubTotalVentaImp As String = ""
        Dim NumeroDeFactura As String = ""
        Dim Descuento20 As String = ""
        Dim Gravado As String = ""
        Dim Exento As String = ""
        Dim IVATIPO As String = ""

        BuscarConfiguracionComercio(Fantasia1, Fantasia2, Fantasia3, Fantasia4, FormularioPago, FechaCae, NumerodeCae, SubTotalVenta, SubTotalVentaImp, NumeroDeFactura, Descuento20, Gravado, Exento, IVATIPO)


        Dim CUIT As String = ""
        Dim Razon As String = ""
        Dim Net As String = ""
        Dim Iva As String = ""
        Dim NombreCliente2 As String = ""
        Dim Domicilio2 As String = ""
        Dim Telefono2 As String = ""
        Dim Localidad2 As String = ""
        Dim DomicilioCliente As String = ""
        Dim Descuento2 As String = ""
        Dim Tel22 As String = ""
        Dim Fiscal As Boolean = False
        Dim Exento2 As Boolean = False
        Dim Contacto2 As String = ""
        Dim CondicionPago2 As String = ""
        Dim Telefono As String = ""

        ' CodigoCliente.Text must convert to Integer; non-numeric text throws here, and no Try in
        ' this routine catches it. The customer values filled here feed the OpenInvoice call that
        ' follows.
        BuscarCliente(CType(CodigoCliente.Text, Integer), CUIT, Razon, Fantasia3, Fantasia4, FormularioPago, FechaCae, Net, Iva, NombreCliente2, NumeroDeFactura, Domicilio2, Telefono2, Localidad2, DomicilioCliente, Descuento2, Tel22, Fiscal, Exento2, Contacto2, CondicionPago2, Telefono)

        '//Abro el Ticket
        Respuesta = AxPrinterFiscal1.OpenInvoice("T", "C", Factura, (NroCopias.Value).ToString(), "P", "10", IVATIPO, Telefono, CUIT, DomicilioCliente, My.Settings.IT, Iva, "N", Razon, ComboDoc.Text & " Venta Nro:" & My.Settings.NCF & "-" & NroVenta.ToString(), "0", "0", "0", "G")


        CajadbAdapter.Fill(CajadbDatatable)

        CajaVentas.DataGrid1.Sort(CajaVentas.DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

        For I = 0 To CajaVentas.DataGrid1.RowCount - 1
            Descrip = Mid(CajaVentas.DataGrid1.Rows(I).Cells("Descripcion").Value.ToString, 1, MaxCarac)
            Cantidad = Mid(CajaVentas.DataGrid1.Rows(I).Cells("Cantidad").Value.ToString, 1, 10)
            PrecioU = Mid(CajaVentas.DataGrid1.Rows(I).Cells("codprecio").Value.ToString, 3 + Len(Trim(Divisa)), 20)
            IvaVenta = Mid(CajaVentas.DataGrid1.Rows(I).Cells("codprecio").Value.ToString, 1, 1)
            Iva2 = CajadbDatatable.Rows(I).Item("IVA")


            Select Case IvaVenta
                Case "+"
                    Letra = "M"c
                Case "-"
                    Letra = "m"c
                Case "B"
                    Letra = "R"c
                Case "C"
                    Letra = "r"c
            End Select

            ' The price sent depends on the document type: type 1 takes it from the table, and
            ' every other type uses the price parsed from codprecio.
            Dim PreU As Decimal
            If TipoDocImpreso = 1 Then
                ' Removes IVA from the gross price. For example, PrecioUnitario 121 with IVA 21
                ' gives 121 / 1.21 = 100.
                PreU = CajadbDatatable.Rows(I)("PrecioUnitario") / (1 + CajadbDatatable.Rows(I)("IVA") / 100)
            Else
                PreU = CDec(PrecioU)
            End If


            ' Quantity is still scaled by 1000 ("2" becomes "2000"), but the price is sent as
            ' two-decimal text. Where the decimal separator is a period, 100 becomes "100.00", and
            ' 0.5 becomes ".50" because "#" drops a leading zero.
            Respuesta = AxPrinterFiscal1.SendInvoiceItem(Descrip, (Cantidad * 1000).ToString().Replace(",", ""), Format(PreU, "#.00").Replace(",", ""), CStr(Iva2 * 100).Replace(",", ""), Letra, "1", "0", "", "", "", "0", "0")

        Next I

        ' The adjustments use the same R, T and D codes as the ticket but are formatted with
        ' "#.00" instead of being multiplied by 100.
        If Recargo > 0 Then
            Respuesta = AxPrinterFiscal1.SendInvoicePayment("Recargo...", Format(Recargo, "#.00").Replace(",", ""), "R")
        End If
        If Bonificacion > 0 Then
            Respuesta = AxPrinterFiscal1.SendInvoicePayment("Bonificacion...", Format(Bonificacion, "#.00").Replace(",", ""), "T")
        End If

        If DevEnv > 0 Then
            Respuesta = AxPrinterFiscal1.SendInvoicePayment("Dev.Envases...", Format(DevEnv, "#.00").Replace(",", ""), "D")
        End If

        ' Same three payment slots as in TicketEpson, with amounts formatted as two-decimal text.
        For u As Byte = 0 To 2
            If Tpago(u) > 0 Then


                Respuesta = AxPrinterFiscal1.SendInvoicePayment(TpagoCadena(u), Format(Pagos(u), "#.00").Replace(",", ""), "T")
            End If
        Next

        '//Cierro la factura
        Respuesta = AxPrinterFiscal1.CloseInvoice("T", Factura, "FINAL")

        ' Taken after CloseInvoice, like the ticket number in TicketEpson.
        NumTicket = AxPrinterFiscal1.AnswerField_3

    End Sub

    ''' <summary>
    ''' On Enter (code 13) the key is consumed. If the box has text, Recargo is stored and the total
    ''' is rebuilt from all three adjustment boxes. Focus moves to Pago1 even when the box is empty,
    ''' and conversion errors are shown in a message box.
    ''' </summary>
    Private Sub RecargoVenta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RecargoVenta.KeyPress

        Try

            If Asc(e.KeyChar) = 13 Then
                e.Handled = True

                If RecargoVenta.Text <> "" Then
                    Borrar()

                    ' CDbl parses with the current culture before the value becomes Decimal.
                    Recargo = CDec(CDbl(RecargoVenta.Text))
                    ' The total always starts again from RegPrecioTotalVentas, so pressing Enter
                    ' twice does not add the recharge twice. For example, 100 + 10 − 5 − 2 = 103.
                    RegPrecioTotal2 = RegPrecioTotalVentas

                    If RecargoVenta.Text <> "" Then
                        RegPrecioTotal2 = RegPrecioTotal2 + CType(RecargoVenta.Text, Decimal)
                    End If


                    If BonificacionVenta.Text <> "" Then
                        RegPrecioTotal2 = RegPrecioTotal2 - CType(BonificacionVenta.Text, Decimal)
                    End If

                    If DevolucionEnvases.Text <> "" Then
                        RegPrecioTotal2 = RegPrecioTotal2 - CType(DevolucionEnvases.Text, Decimal)
                    End If

                    ' "C" & D is a currency format with D decimals; for example, D = 2 gives "C2",
                    ' so 103 is shown with two decimals.
                    TotalVenta.Texto = "Total : " & Format(RegPrecioTotal2, "C" & D)
                    Pago1.Text = Format(RegPrecioTotal2, "C" & D)




                End If
                Pago1.Focus()
                Pago1.SelectAll()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Each change to the box is passed to vali.ValidaDbPesos, and its result is kept in Res.
    ''' </summary>
    Private Sub RecargoVenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecargoVenta.TextChanged


        Res = vali.ValidaDbPesos(RecargoVenta)

    End Sub



    ''' <summary>
    ''' Same recalculation as RecargoVenta_KeyPress, but it stores Bonificacion. The discount box is
    ''' subtracted whatever field triggered the update.
    ''' </summary>
    Private Sub BonificacionVenta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BonificacionVenta.KeyPress

        Try
            If Asc(e.KeyChar) = 13 Then
                e.Handled = True

                If BonificacionVenta.Text <> "" Then
                    Borrar()

                    ' Only Bonificacion is updated here; Recargo and DevEnv keep their last values
                    ' from their own boxes.
                    Bonificacion = CDec(CDbl(BonificacionVenta.Text))
                    RegPrecioTotal2 = RegPrecioTotalVentas

                    If RecargoVenta.Text <> "" Then
                        RegPrecioTotal2 = RegPrecioTotal2 + CType(RecargoVenta.Text, Decimal)
                    End If


                    If BonificacionVenta.Text <> "" Then
                        RegPrecioTotal2 = RegPrecioTotal2 - CType(BonificacionVenta.Text, Decimal)
                    End If

                    If DevolucionEnvases.Text <> "" Then
                        RegPrecioTotal2 = RegPrecioTotal2 - CType(DevolucionEnvases.Text, Decimal)
                    End If

                    TotalVenta.Texto = "Total : " & Format(RegPrecioTotal2, "C" & D)
                    Pago1.Text = Format(RegPrecioTotal2, "C" & D)


                    TotalVenta.Texto = "Total : " & Format(RegPrecioTotal2, "C" & D)
                    Pago1.Text = Format(RegPrecioTotal2, "C" & D)

                End If
                Pago1.Focus()
                Pago1.SelectAll()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BonificacionVenta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BonificacionVenta.TextChanged


        Res = vali.ValidaDbPesos(BonificacionVenta)
    End Sub

    ''' <summary>
    ''' Same recalculation again, storing DevEnv. Returned containers reduce the total, just like
    ''' the discount.
    ''' </summary>
    Private Sub DevolucionEnvases_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DevolucionEnvases.KeyPress


        Try

            If Asc(e.KeyChar) = 13 Then
                e.Handled = True

                If DevolucionEnvases.Text <> "" Then
                    Borrar()

                    DevEnv = CDec(CDbl(DevolucionEnvases.Text))
                    RegPrecioTotal2 = RegPrecioTotalVentas

                    If RecargoVenta.Text <> "" Then
                        RegPrecioTotal2 = RegPrecioTotal2 + CType(RecargoVenta.Text, Decimal)
                    End If


                    If BonificacionVenta.Text <> "" Then
                        RegPrecioTotal2 = RegPrecioTotal2 - CType(BonificacionVenta.Text, Decimal)
                    End If

                    If DevolucionEnvases.Text <> "" Then
                        RegPrecioTotal2 = RegPrecioTotal2 - CType(DevolucionEnvases.Text, Decimal)
                    End If

                    TotalVenta.Texto = "Total : " & Format(RegPrecioTotal2, "C" & D)
                    Pago1.Text = Format(RegPrecioTotal2, "C" & D)


                End If

                Pago1.Focus()
                Pago1.SelectAll()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DevolucionEnvases_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DevolucionEnvases.TextChanged


        Res = vali.ValidaDbPesos(DevolucionEnvases)
    End Sub


    ''' <summary>
    ''' The page drawing is done by ImprimeABCX with the same event arguments.
    ''' </summary>
    Private Sub ImprimirFacturaA_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirFacturaA.PrintPage

        ImprimeABCX(e)
    End Sub

    ''' <summary>
    ''' Checks a seller login before opening the client form. When the Vendedores table is empty,
    ''' only a message is shown and the client form still opens.
    ''' </summary>
    Private Sub AgregarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgregarCliente.Click


        CambiarCursor()

        Dim VendedoresDataAdapter As New OleDbDataAdapter("Select * from Vendedores order by Nombre", dbConnection)

        Dim VendedoresDatatable As New DataTable

        VendedoresDataAdapter.Fill(VendedoresDatatable)

        If VendedoresDatatable.Rows.Count > 0 Then
            ' Termina is cleared before the dialog; if it is True once the dialog closes, the
            ' click ends without checking the login.
            Termina = False
            LoginForm.Dispose()
            LoginForm.ShowDialog()
            Pago1.Focus()
            If Termina Then
                Exit Sub
            End If
            Dim Nombre, Contrasenia As String
            Nombre = LoginForm.UsernameTextBox.Text
            Contrasenia = LoginForm.PasswordTextBox.Text
            VendedoresDatatable.Clear()

            ' OleDb binds "?" markers by position, so the parameters must be added as Nombre first
            ' and Contraseña second. The names given below are not used to match them.
            VendedoresDataAdapter.SelectCommand.CommandText = "Select * from Vendedores Where Nombre=? and Contraseña=? "


            VendedoresDataAdapter.SelectCommand.Parameters.Clear()
            VendedoresDataAdapter.SelectCommand.Parameters.Add("@Nombre", OleDbType.WChar, 50).Value = Nombre
            VendedoresDataAdapter.SelectCommand.Parameters.Add("@Contraseña", OleDbType.WChar, 50).Value = Contrasenia
            VendedoresDataAdapter.Fill(VendedoresDatatable)


            Try

                ' Compares the typed password with column 8 of the first matching row. If no row
                ' matched, Rows(0) throws and the Catch shows the same message. Either way, the
                ' click ends.
                If LoginForm.PasswordTextBox.Text <> VendedoresDatatable.Rows(0)(8) Then


                    MsgBox("¡Contraseña Erronea intente de nuevo!")
                    Exit Sub


                End If
            Catch ex As Exception
                MsgBox("¡Contraseña Erronea intente de nuevo!")
                Exit Sub

            End Try
        Else

            MsgBox("¡No hay Vendedores Registrados!")

        End If

        LoginForm.Dispose()

        ' The form is hidden first because ShowDialog throws on a form that is already visible.
        ' After the modal dialog closes, it is disposed and focus returns to Pago1.
        ABMClientes.Visible = False
        QuitarMdiParent(ABMClientes)
        ABMClientes.ShowDialog()
        ABMClientes.Dispose()
        Pago1.Focus()
        MOk()


    End Sub

End Class
