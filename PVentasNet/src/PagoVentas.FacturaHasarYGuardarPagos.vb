' Prints a finished sale and records it in the database. HasarFactura sends the items, the general
' adjustments and the payments to a Hasar fiscal printer, and ImprimirticketSerie writes a plain
' ticket through SerialPort1. GuardarPagos and GuardarPagosCotizacion each insert one payment slot
' K, and GuardarSaldoCliente updates the client balance, all through InicioCarga.dbConnection.
' These methods share form state: the item grid in CajaVentas, the three-slot Tpago, TpagoCadena
' and Pagos arrays, and the Recargo, Bonificacion, DevEnv and Vuelto amounts. Both print methods
' set NumTicket, which the payment inserts store, so a payment row carries the current ticket
' number only if a print call ran first.
Imports System.IO.Ports 'Libreria para manejo de puertos seriales
Imports System.Data.OleDb
Imports AxPelviZo
Imports FiscalPrinterLib
Imports JRBtnNets

Partial Public Class PagoVentas
    Inherits System.Windows.Forms.Form

    'Declaraciones para el pago


    ''' <summary>
    ''' Prints the sale as a fiscal document on the Hasar printer and keeps its number in NumTicket.
    ''' On any exception it ends the printer session and throws again, so the caller saves no payment.
    ''' </summary>
    Public Sub HasarFactura()
        ' Declared outside the Try so the Catch can hand it to CerrarSesion; it is still Nothing
        ' there if the constructor itself failed.
        Dim HASAR As HASAR = Nothing
        Try
            Dim RNC, T2, T3, T4 As String
            Dim RegistroDocImpreso As New Object
            Dim TS As String
            Dim NUMERO, RAZONSOCIAL, DOMICILIO, CUITC, TELC, CATC, T1C, I1C, CAT As String
            Dim FiscEPSON, FiscHASAR As Boolean

            ' This starting value is replaced by each row's IVA column before any item is printed.
            Dim cotizacionIva As Double = 21

            '' CLASE DE FISCALPRINTERLIB (PARA HASAR)
            HASAR = New HASAR

            ' Item descriptions are cut to this many characters before they reach the printer.
            Dim AnchoCaracteres As Integer = My.MySettings.Default.MaximoCaracteres

            Dim SimbImpItem As Char = "M" 'Simbolo para imprimir items


            'Iniciar impresora Hasar
            HASAR.Modelo = InicioCarga.Modelo
            ' The printer connection is configured and started before any document data is sent,
            ' and Comenzar must succeed before DatosCliente and AbrirComprobanteFiscal are called.
            HASAR.Puerto = InicioCarga.Puerto
            HASAR.Baudios = Velocidades(InicioCarga.Velocidad)
            HASAR.AutodetectarControlador()
            HASAR.Comenzar()

            'Datos del Comercio
            Dim CUIT, NumEstable, NOM, RAZON, DIR, LOC, PROV, TEL, EMAIL, CATline1, CatLine2, CatLine3, IIBB, InicioAct As String
            ' RAZON and DIR are also passed to BuscarCliente below and later joined into the last
            ' DatosCliente argument.
            NOM = "" : CUIT = "" : RAZON = "" : DIR = "" : LOC = "" : PROV = "" : CatLine1 = "" : CatLine2 = ""
            TEL = "" : EMAIL = "" : CatLine3 = "" : IIBB = "" : NumEstable = "" : InicioAct = ""
            BuscarConfiguracionComercio(NOM, CUIT, RAZON, DIR, LOC, PROV, CatLine1, CatLine2, TEL, EMAIL, CatLine3, IIBB, NumEstable, InicioAct)

            'VENTANA CLIENTES:
            RAZONSOCIAL = "" : NUMERO = "" : CAT = "" : DOMICILIO = "" : TELC = "" : CATC = ""
            T2 = "" : T3 = "" : T4 = "" : T1C = "" : I1C = ""
            FiscEPSON = False
            FiscHASAR = False
            TS = ""
            CUITC = "" : RNC = ""
            ' The client is looked up by the text in CodigoCliente, so an empty or unknown code
            ' leaves these strings as they were initialised here.
            BuscarCliente(CodigoCliente.Text, RAZONSOCIAL, NUMERO, RAZON, DIR, LOC, PROV, CAT, DOMICILIO, TELC, EMAIL, CATC, T2, T3, T4, T1C, I1C, FiscEPSON, FiscHASAR, TS, CUITC, RNC)
            '' Necesito traer los datos del CLIENTE para poder añadirlos a la factura A u otra.
            'DatosCliente (Nombre, Domicilio, Tipo de Documento, Condicion ante el IVA, Condicion ante el Proveedor, RUC / RUT / CUIT del Cliente)
            HASAR.DatosCliente(RAZONSOCIAL, DOMICILIO, TiposDeDocumento.tdCUIT, TiposDeResponsabilidades.trResponsableInscripto, NUMERO & " - " & RAZON & " - " & DIR)


            '' Se obtienen el tipo de comprobante fiscal a imprimir.
            'AbrirComprobanteFiscal(TipoDeComprobante)
            HASAR.AbrirComprobanteFiscal(ComboDoc.SelectedItem)


            Dim N As String
            Dim CantiImp, DES As String
            Dim cotizacion As Double
            Dim TC As String
            ' IVA and PrecioUnitario are read from this table by the same index K as the grid row,
            ' so the table and the sorted grid must list the items in the same order.
            CajadbAdapter.Fill(CajadbDatatable)
            ' Sorting on the first column fixes the order in which the items are printed.
            CajaVentas.DataGrid1.Sort(CajaVentas.DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            For K As Long = 0 To CajaVentas.DataGrid1.RowCount - 1

                ' For a codprecio such as "+ $12.50" with Divisa "$", TC is "+" and DES starts at
                ' position 3 + 1 = 4, giving "12.50"; the text is therefore expected as sign,
                ' space, currency symbol, then amount.
                N = Mid(CajaVentas.DataGrid1.Rows(K).Cells("Descripcion").Value.ToString.ToLower, 1, AnchoCaracteres)
                CantiImp = Mid(CajaVentas.DataGrid1.Rows(K).Cells("Cantidad").Value.ToString, 1, 10)
                DES = Mid(CajaVentas.DataGrid1.Rows(K).Cells("codprecio").Value.ToString, 3 + Len(Trim(InicioCarga.Divisa)), 20)
                TC = Mid(CajaVentas.DataGrid1.Rows(K).Cells("codprecio").Value.ToString, 1, 1)
                cotizacionIva = CajadbDatatable.Rows(K).Item("IVA")

                ' When TipoDocImpreso is not 1, DES is converted to Double here, so a price text
                ' that is not numeric raises and ends the print through the Catch.
                If InicioCarga.TipoDocImpreso = 1 Then
                    cotizacion = CajadbDatatable.Rows(K).Item("PrecioUnitario") / (1 + (CajadbDatatable.Rows(K).Item("IVA") / 100))
                Else
                    cotizacion = DES
                End If


                ' The first character of codprecio picks the line type; a row whose code starts
                ' with anything other than +, -, B or C is left off the fiscal document.
                Select Case TC
                    Case "+"
                        SimbImpItem = "+"

                        HASAR.ImprimirItem(N, CantiImp, DES, cotizacionIva, 0)

                    Case "-"
                        SimbImpItem = "-"
                        ' A discount line is applied to the item printed just before it, so it
                        ' needs a preceding "+" row in the sorted grid.
                        HASAR.DescuentoUltimoItem("C " & N, DES, True)


                    Case "B"
                        SimbImpItem = "-"
                        HASAR.DescuentoUltimoItem("B " & N, DES, True)


                    Case "C"
                        SimbImpItem = "+"
                        ' The flag is False here, as it is for Recargo below, while the "-" and
                        ' "B" lines pass True like Bonificacion and DevEnv.
                        HASAR.DescuentoUltimoItem("CB " & N, DES, False)

                End Select

            Next

            '***********************
            'RECARGO Y DESCUENTO GENERAL
            If Recargo > 0 Then
                ' General adjustments are sent after all items and before the payments; a zero or
                ' negative amount is not sent.
                HASAR.DescuentoGeneral("Recargo...", Recargo, False)
            End If

            If Bonificacion > 0 Then
                HASAR.DescuentoGeneral("Bonificacion...", Bonificacion, True)
            End If
            If DevEnv > 0 Then
                HASAR.DescuentoGeneral("Dev.Envases...", DevEnv, True)
            End If
            '****************


            'PAGO, SE IMPRIMEN LOS PAGOS
            For J As Byte = 0 To 2
                ' Only slots with a payment type above zero are printed, each with its own label
                ' and amount.
                If Tpago(J) > 0 Then
                    HASAR.ImprimirPago(TpagoCadena(J), Pagos(J))
                End If
            Next
            '***********
            'CERRAR EL COMPROBANTE FISCAL
            HASAR.CerrarComprobanteFiscal(1, RegistroDocImpreso)
            HASAR.Finalizar()
            NumTicket = RegistroDocImpreso.ToString
        Catch ex As Exception
            CerrarSesion(HASAR)
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' Writes the ticket as plain text lines to the port in the Puerto setting, then leaves the
    ''' sale number in NumTicket; any failure closes the port and shows a message without raising,
    ''' so the caller goes on as if the ticket printed.
    ''' </summary>
    Public Sub ImprimirticketSerie()
        Dim Cadena As String = ""
        Dim LenNomb As Integer = My.MySettings.Default.MaximoCaracteres
        Dim I As Integer

        Try
            SerialPort1.PortName = My.MySettings.Default.Puerto
            SerialPort1.Open()

            'Parametros de la Caja registradora:
            Cadena = Chr(27) + "!" + Chr(8)
            ' ESC ! with 8 sets the print mode and ESC a with "1" sets the alignment in the
            ' ESC/POS command set, and both hold for all the text that follows.
            SerialPort1.Write(Cadena)

            'Parametros de la Epson:
            SerialPort1.Write(Chr(27) + ChrW(97) & 1)

            ' The header prints twice in different forms: first this short block, then the program
            ' name, date and the box and ticket number built from the NCF setting and NroVenta.
            Cadena = "*TICKET " & My.Application.Info.ProductName.ToUpper & "*"

            SerialPort1.WriteLine(Cadena)
            SerialPort1.WriteLine("")
            Cadena = "Caja Nro: " & InicioCarga.NroCaja
            SerialPort1.WriteLine(Cadena)
            Cadena = "Fecha/Hora: " + Format(Now, "dd/MM/yyyy HH:mm:ss")
            SerialPort1.WriteLine(Cadena)

            SerialPort1.WriteLine("")

            ' Sorting here gives the same item order as the fiscal document in HasarFactura.
            CajaVentas.DataGrid1.Sort(CajaVentas.DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

            SerialPort1.WriteLine(InicioCarga.NOMBREPrograma)
            SerialPort1.WriteLine("* Ticket *")
            SerialPort1.WriteLine("Fecha: " + Format(Now, "dd/MM/yyyy") + "  Hora: " + Format(Now, "HH:mm:ss"))
            SerialPort1.WriteLine("Caja Nº " & InicioCarga.NroCaja & " Ticket N°:" & My.MySettings.Default.NCF & "-" & InicioCarga.NroVenta.ToString)
            SerialPort1.WriteLine("Cant. -  Tipo Prod. -  Desc.    - $ uni. -  subt.")
            ' Rows before the index held in linea are skipped; with an empty grid or linea at or
            ' past RowCount no item lines are written.
            For K As Long = linea To CajaVentas.DataGrid1.RowCount - 1
                ' Each item takes two lines: the first four characters of the quantity with the
                ' description, then the price code with the subtotal.
                SerialPort1.Write(Mid(CajaVentas.DataGrid1.Rows(K).Cells("Cantidad").Value.ToString, 1, 4) + " ")
                SerialPort1.WriteLine(Mid(CajaVentas.DataGrid1.Rows(K).Cells("Descripcion").Value.ToString.ToLower, 1, LenNomb))
                SerialPort1.Write(CajaVentas.DataGrid1.Rows(K).Cells("codprecio").Value.ToString + " ")
                ' The format "C" followed by InicioCarga.D prints currency with D decimals, so D =
                ' 2 turns 1234.5 into the local form of 1,234.50.
                SerialPort1.WriteLine(Format(CajaVentas.DataGrid1.Rows(K).Cells("subtotal").Value, "C" & InicioCarga.D).ToString)
            Next
            SerialPort1.WriteLine(SubTotalVenta.Texto)

            If Recargo > 0 Then
                SerialPort1.WriteLine("Recargo... " + Format(Recargo, "C" & InicioCarga.D))
            End If
            If Bonificacion > 0 Then
                SerialPort1.WriteLine("Bonificacion... " + Format(Bonificacion, "C" & InicioCarga.D))
            End If
            If DevEnv > 0 Then
                SerialPort1.WriteLine("Dev.Envases... " + Format(DevEnv, "C" & InicioCarga.D))
            End If
            SerialPort1.WriteLine(TotalVenta.Texto)
            'PAGO
            For J As Byte = 0 To 2
                ' The same three slots as the fiscal version are checked, and only types above
                ' zero are printed.
                If Tpago(J) > 0 Then
                    SerialPort1.WriteLine(TpagoCadena(J) + " " + Format(Pagos(J), "C" & InicioCarga.D))
                End If
            Next
            SerialPort1.WriteLine("Su Vuelto... " + Format(Vuelto, "C" & InicioCarga.D))

            ' NumTicket is set only when every line before it was written; after a failure it
            ' keeps its earlier value.
            NumTicket = InicioCarga.NroVenta
            ' Three empty lines feed the paper past the last text line.
            For I = 0 To 2
                SerialPort1.WriteLine("")
            Next
            SerialPort1.Close()

        Catch ex As Exception
            SerialPort1.Close()
            MsgBox("Error al imprimir el Ticket, Avise al Programador y verifique su conexión a la impresora de tickets")
        End Try
    End Sub


    ''' <summary>
    ''' Stores DeudaTotalCliente as the client's balance with the current time, asking the user to
    ''' retry after each failure; answering No leaves the loop with nothing saved and no error
    ''' raised to the caller.
    ''' </summary>
    Public Sub GuardarSaldoCliente()
        Dim Saved As Boolean
        Dim Insertado As OleDbCommand
        Dim ex As Exception
        Dim result As MsgBoxResult
        Do
            Try
                Insertado = New OleDbCommand
                ' DoEvents lets the form repaint and handle input between the retry prompts and
                ' the database work.
                System.Windows.Forms.Application.DoEvents()
                Insertado.CommandType = CommandType.Text
                ' OleDb matches the ? markers by position, so the Parameters.Add calls must stay
                ' in the same order as the markers; the names given to them are not used for
                ' matching.
                Insertado.CommandText = "UPDATE Clientes SET Saldo=?, FechaSaldo=? WHERE Codigo =? "
                ' CDec raises on text that is not a number, which reaches the Catch and the retry
                ' prompt; retrying without changing the text fails the same way.
                Insertado.Parameters.Add("@Saldo", OleDbType.Currency).Value = CDec(DeudaTotalCliente.Text)
                Insertado.Parameters.Add("@FechaSaldo", OleDbType.Date).Value = Now
                ' Val reads the leading digits of the code and gives 0 for text that does not
                ' start with a number.
                Insertado.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(CodigoCliente.Text)
                Insertado.Connection = InicioCarga.dbConnection
                System.Windows.Forms.Application.DoEvents()
                ' The shared connection is opened and closed around each command, so it must be
                ' closed when this method starts.
                InicioCarga.dbConnection.Open()
                Insertado.ExecuteNonQuery()
                InicioCarga.dbConnection.Close()
                Insertado.Dispose()
                Saved = True
            Catch ex
                Saved = False
                ' Closing here leaves the shared connection closed for the next attempt and for
                ' other methods.
                InicioCarga.dbConnection.Close()
                MsgBox(ex.Message)
                result = MsgBox("Error al guardar Saldo Cliente, ¿Reintentar?", MsgBoxStyle.YesNo)
                If result = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
        Loop Until Saved
    End Sub

    ''' <summary>
    ''' Inserts payment slot K of the current sale into Pagos, the same as GuardarPagos, but first
    ''' reads CantArticulos from PagoRows(0), so PagoRows must have a first row or every attempt
    ''' fails into the retry prompt.
    ''' </summary>
    Public Sub GuardarPagosCotizacion(ByVal K As Integer, ByVal FechaRegistro As Date, ByVal Nota As String)
        Dim Saved As Boolean
        Dim Insertado As OleDbCommand
        Dim ex As Exception
        Dim result As MsgBoxResult
        Dim Articulos As Single
        Do
            Try
                Insertado = New OleDbCommand
                System.Windows.Forms.Application.DoEvents()
                ' Only the first type 1 or 3 payment takes the change, because Vuelto is cleared
                ' once that payment is saved.
                If (Tpago(K) = 1 Or Tpago(K) = 3) And Vuelto > 0 Then
                    ' With Vuelto = 5 and slots {2, 1, 1}, the call for slot 0 stores 0 change,
                    ' slot 1 stores 5 and clears Vuelto, and slot 2 then stores 0.
                    VueltoEfectivo = Vuelto
                Else
                    VueltoEfectivo = 0
                End If
                Articulos = PagoRows(0).Item("CantArticulos")
                Insertado.CommandText = "INSERT INTO Pagos (CodVenta, Fecha, Venta, Recargo, Bonificacion, DevEnvases, " & _
                 "Totalventa, CodTipoPago, Pago, vuelto, CodCliente, CantArticulos, NroCaja, CodVendedor, NroTicket, CodTipoFactura, Observaciones) " & _
                 "VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                Insertado.Parameters.Clear()
                ' Each payment row repeats the whole-sale values (sale number, totals,
                ' adjustments, item count, box, seller) and adds its own type, amount and change.
                Insertado.Parameters.Add("@CodVenta", OleDbType.Integer).Value = InicioCarga.NroVenta
                Insertado.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaRegistro
                Insertado.Parameters.Add("@Venta", OleDbType.Currency).Value = InicioCarga.RegPrecioTotalVentas
                Insertado.Parameters.Add("@Recargo", OleDbType.Currency).Value = Recargo
                Insertado.Parameters.Add("@Bonificacion", OleDbType.Currency).Value = Bonificacion
                Insertado.Parameters.Add("@DevEnvases", OleDbType.Currency).Value = DevEnv
                Insertado.Parameters.Add("@Totalventa", OleDbType.Currency).Value = RegPrecioTotal2
                Insertado.Parameters.Add("@CodTipoPago", OleDbType.SmallInt).Value = Tpago(K)
                Insertado.Parameters.Add("@Pago", OleDbType.Currency).Value = Pagos(K)
                Insertado.Parameters.Add("@Vuelto", OleDbType.Currency).Value = VueltoEfectivo
                Insertado.Parameters.Add("@CodCliente", OleDbType.SmallInt).Value = Val(CodigoCliente.Text)
                Insertado.Parameters.Add("@CantArticulos", OleDbType.Single).Value = InicioCarga.RegCantidadTotalVentas
                Insertado.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = InicioCarga.NroCaja
                Insertado.Parameters.Add("@CodVendedor", OleDbType.SmallInt).Value = InicioCarga.NroCodVendedor
                ' NumTicket holds whatever the last HasarFactura or ImprimirticketSerie call left
                ' in it.
                Insertado.Parameters.Add("@NroTicket", OleDbType.WChar, 20).Value = NumTicket
                Insertado.Parameters.Add("@CodTipoFactura", OleDbType.Integer).Value = InicioCarga.TipoDocImpreso
                Insertado.Parameters.Add("@Observaciones", OleDbType.WChar, 255).Value = Nota
                Insertado.Connection = InicioCarga.dbConnection
                System.Windows.Forms.Application.DoEvents()
                InicioCarga.dbConnection.Open()
                Insertado.ExecuteNonQuery()
                InicioCarga.dbConnection.Close()
                Insertado.Dispose()
                ' Vuelto is cleared only after the insert succeeds, so a failed attempt keeps the
                ' change for the retry.
                If VueltoEfectivo > 0 Then Vuelto = 0
                Saved = True
            Catch ex
                InicioCarga.dbConnection.Close()
                MsgBox(ex.Message)
                ' After a failure the two update routines run on dbConnection and dbConnection2
                ' before the user is asked to retry.
                InicioCarga.ActualizarBasedeDatosSQL(InicioCarga.dbConnection)
                InicioCarga.ActualizarBasedeDatosSQL2(InicioCarga.dbConnection2)
                Saved = False
                result = MsgBox("Error al guardar Pagos, ¿Reintentar?", MsgBoxStyle.YesNo)
                If result = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
        Loop Until Saved
    End Sub


    ''' <summary>
    ''' Inserts payment slot K of the current sale into Pagos with the shared sale totals, asking
    ''' the user to retry after each failure; answering No leaves the loop with the payment unsaved
    ''' and no error raised.
    ''' </summary>
    Public Sub GuardarPagos(ByVal K As Integer, ByVal FechaRegistro As Date, ByVal Nota As String)
        Dim Saved As Boolean
        Dim Insertado As OleDbCommand
        Dim ex As Exception
        Dim result As MsgBoxResult
        Do
            Try
                Insertado = New OleDbCommand
                System.Windows.Forms.Application.DoEvents()
                ' Only the first type 1 or 3 payment takes the change, because Vuelto is cleared
                ' once that payment is saved.
                If (Tpago(K) = 1 Or Tpago(K) = 3) And Vuelto > 0 Then
                    VueltoEfectivo = Vuelto
                Else
                    VueltoEfectivo = 0
                End If
                ' The column list and the 17 markers must stay in step with the Parameters.Add
                ' calls below, since OleDb binds them by position.
                Insertado.CommandText = "INSERT INTO Pagos (CodVenta, Fecha, Venta, Recargo, Bonificacion, DevEnvases, " & _
                 "Totalventa, CodTipoPago, Pago, vuelto, CodCliente, CantArticulos, NroCaja, CodVendedor, NroTicket, CodTipoFactura, Observaciones) " & _
                 "VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                Insertado.Parameters.Clear()
                Insertado.Parameters.Add("@CodVenta", OleDbType.Integer).Value = InicioCarga.NroVenta
                Insertado.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaRegistro
                Insertado.Parameters.Add("@Venta", OleDbType.Currency).Value = InicioCarga.RegPrecioTotalVentas
                Insertado.Parameters.Add("@Recargo", OleDbType.Currency).Value = Recargo
                Insertado.Parameters.Add("@Bonificacion", OleDbType.Currency).Value = Bonificacion
                Insertado.Parameters.Add("@DevEnvases", OleDbType.Currency).Value = DevEnv
                Insertado.Parameters.Add("@Totalventa", OleDbType.Currency).Value = RegPrecioTotal2
                Insertado.Parameters.Add("@CodTipoPago", OleDbType.SmallInt).Value = Tpago(K)
                Insertado.Parameters.Add("@Pago", OleDbType.Currency).Value = Pagos(K)
                Insertado.Parameters.Add("@Vuelto", OleDbType.Currency).Value = VueltoEfectivo
                ' A client code that Val cannot read stores 0 as the client.
                Insertado.Parameters.Add("@CodCliente", OleDbType.SmallInt).Value = Val(CodigoCliente.Text)
                Insertado.Parameters.Add("@CantArticulos", OleDbType.Single).Value = InicioCarga.RegCantidadTotalVentas
                Insertado.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = InicioCarga.NroCaja
                Insertado.Parameters.Add("@CodVendedor", OleDbType.SmallInt).Value = InicioCarga.NroCodVendedor
                Insertado.Parameters.Add("@NroTicket", OleDbType.WChar, 20).Value = NumTicket
                Insertado.Parameters.Add("@CodTipoFactura", OleDbType.Integer).Value = InicioCarga.TipoDocImpreso
                Insertado.Parameters.Add("@Observaciones", OleDbType.WChar, 255).Value = Nota
                Insertado.Connection = InicioCarga.dbConnection
                System.Windows.Forms.Application.DoEvents()
                InicioCarga.dbConnection.Open()
                Insertado.ExecuteNonQuery()
                InicioCarga.dbConnection.Close()
                Insertado.Dispose()
                ' Clearing Vuelto after the first saved cash-type row keeps the change from being
                ' recorded twice when a sale has more than one such payment.
                If VueltoEfectivo > 0 Then Vuelto = 0
                Saved = True
            Catch ex
                InicioCarga.dbConnection.Close()
                MsgBox(ex.Message)
                ' These routines run on both connections after the failure, so a retry starts
                ' after whatever they change.
                InicioCarga.ActualizarBasedeDatosSQL(InicioCarga.dbConnection)
                InicioCarga.ActualizarBasedeDatosSQL2(InicioCarga.dbConnection2)
                Saved = False
                result = MsgBox("Error al guardar Pagos, ¿Reintentar?", MsgBoxStyle.YesNo)
                If result = MsgBoxResult.No Then
                    Exit Do

                End If
            End Try
        Loop Until Saved
    End Sub
End Class
