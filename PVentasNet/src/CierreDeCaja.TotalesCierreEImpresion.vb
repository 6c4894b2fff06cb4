Partial Public Class CierreDeCaja
    Inherits System.Windows.Forms.Form

    Private ReadOnly Vali As New Validar
    ''' <summary>
    ''' Seller whose sales and debt payments are totalled; -1 (no seller chosen yet, or
    ''' single-user mode) totals every seller of this till.
    ''' </summary>
    Private VendedorCierre As Integer = -1
    ''' <summary>
    ''' Set by CargarCierre: whether the till is open, and the time of its last opening.
    ''' </summary>
    Private Abierta As Boolean
    Private Desde As Date
    ''' <summary>
    ''' Cash the till should hold before the withdrawal: cash payments plus debt payments plus
    ''' the opening amount, less the withdrawals.
    ''' </summary>
    Private TotalCaja As Decimal
    Private linea_actual As Integer = 0

    ''' <summary>
    ''' The layout is one InitializeComponent in five designer files, which calls the other four
    ''' parts itself.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub CierreDeCaja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        JrBtnNet1.Texto = "Cierre de Caja N° " & NroCaja
        JrBtnNet40.Texto = Divisa()
        JrBtnNet45.Texto = My.Settings.IVA & " Venta"
        CargarCierre()
    End Sub

    ''' <summary>
    ''' Totals of this till from its last opening (CajaDiaria CodMovimiento 0) up to now, or up to
    ''' its closing (CodMovimiento 2) when it is closed. The till is open when its last opening is
    ''' later than its last closing, which is what InicioCaja and ExtraccionDeCaja decide with
    ''' BuscarInicio and BuscarCierre. Sales leave out payment type 6 and quotes (document type
    ''' 5), as the totals of VisorPagosVentas do.
    ''' </summary>
    Sub CargarCierre()
        Dim Cierre As Date = #1/1/2000#
        Dim Cierres, NroRecargos, NroBon, NroDev, NroEfect, NroCorr, NroOtros, NroCC, NroExtr As Integer
        Dim SubTotal, Recargos, Bon, Dev, Efect, Corr, Otros, CC, IVA, Inicio, Extr, Retirado As Decimal
        Dim Ventas As New List(Of Long)
        Try
            CambiarCursor()
            Desde = #1/1/2000#
            Dim Caja As DataTable = Leer("Select Fecha, Importe, CodMovimiento from CajaDiaria where NroCaja=? order by Fecha", "", NroCaja)
            For Each Fila As DataRow In Caja.Rows
                If Fila("CodMovimiento") = 0 Then Desde = Fila("Fecha")
                If Fila("CodMovimiento") = 2 Then
                    Cierre = Fila("Fecha")
                    If Cierre >= Today Then Cierres += 1
                End If
            Next
            Abierta = Desde > Cierre
            Dim Hasta As Date = IIf(Abierta, Now, Cierre)
            For Each Fila As DataRow In Caja.Rows
                If Fila("Fecha") >= Desde And Fila("Fecha") <= Hasta Then
                    Select Case Fila("CodMovimiento")
                        Case 0
                            Inicio += Valor(Fila("Importe"))
                        Case 1
                            Sumar(NroExtr, Extr, Valor(Fila("Importe")))
                        Case 2
                            Retirado = Valor(Fila("Importe"))
                    End Select
                End If
            Next

            For Each Fila As DataRow In Leer("Select CodVenta, Venta, Recargo, Bonificacion, DevEnvases, CodTipoPago, Pago, Vuelto from Pagos where NroCaja=? and Fecha>=? and Fecha<=? and CodTipoPago<>? and CodTipoFactura<>?", "CodVendedor", NroCaja, Desde, Hasta, 6, 5).Rows
                ' Every payment row of a sale repeats the sale's amounts, so they count once a sale.
                If Not Ventas.Contains(CLng(Fila("CodVenta"))) Then
                    Ventas.Add(CLng(Fila("CodVenta")))
                    SubTotal += Valor(Fila("Venta"))
                    Sumar(NroRecargos, Recargos, Valor(Fila("Recargo")))
                    Sumar(NroBon, Bon, Valor(Fila("Bonificacion")))
                    Sumar(NroDev, Dev, Valor(Fila("DevEnvases")))
                End If
                ' Type 1 is cash and 2 the customer's current account; the change goes back from the
                ' payment it was given on.
                Select Case Valor(Fila("CodTipoPago"))
                    Case 1
                        Sumar(NroEfect, Efect, Valor(Fila("Pago")) - Valor(Fila("Vuelto")))
                    Case 2
                        Sumar(NroCorr, Corr, Valor(Fila("Pago")) - Valor(Fila("Vuelto")))
                    Case Else
                        Sumar(NroOtros, Otros, Valor(Fila("Pago")) - Valor(Fila("Vuelto")))
                End Select
            Next
            For Each Fila As DataRow In Leer("Select Pago from PagosDeudasClientes where NroCaja=? and FechaPago>=? and FechaPago<=?", "CodEmpleado", NroCaja, Desde, Hasta).Rows
                Sumar(NroCC, CC, Valor(Fila("Pago")))
            Next
            For Each Fila As DataRow In Leer("Select PrecioVenta, TasaIVA from Historico where NroCaja=? and Fecha>=? and Fecha<=? and TipoFactura<>?", "CodVendedor", NroCaja, Desde, Hasta, "5").Rows
                ' Prices include VAT: at 21 % a line of 121 holds 21 of VAT.
                IVA += Valor(Fila("PrecioVenta")) * Valor(Fila("TasaIVA")) / (100 + Valor(Fila("TasaIVA")))
            Next

            JrBtnNet18.Texto = IIf(Abierta, "Estado : Iniciado", "Estado : Cerrado")
            JrBtnNet17.Texto = IIf(Desde > #1/1/2000#, Format(Desde, "dd/MM/yyyy HH:mm"), "")
            JrBtnNet15.Texto = CStr(Cierres)
            JrBtnNet42.Texto = CStr(Ventas.Count)
            JrBtnNet39.Texto = Format(SubTotal, "C" & D)
            JrBtnNet29.Texto = CStr(NroRecargos)
            JrBtnNet28.Texto = Format(Recargos, "C" & D)
            JrBtnNet26.Texto = CStr(NroBon)
            JrBtnNet25.Texto = Format(Bon, "C" & D)
            JrBtnNet23.Texto = CStr(NroDev)
            JrBtnNet22.Texto = Format(Dev, "C" & D)
            JrBtnNet33.Texto = CStr(NroEfect)
            JrBtnNet32.Texto = Format(Efect, "C" & D)
            JrBtnNet30.Texto = CStr(NroCorr)
            JrBtnNet20.Texto = Format(Corr, "C" & D)
            JrBtnNet6.Texto = CStr(NroOtros)
            JrBtnNet5.Texto = Format(Otros, "C" & D)
            JrBtnNet52.Texto = CStr(NroCC)
            JrBtnNet51.Texto = Format(CC, "C" & D)
            ' Collected: everything but the sales left on current account.
            JrBtnNet50.Texto = Format(Efect + Otros + CC, "C" & D)
            JrBtnNet46.Texto = Format(IVA, "C" & D)
            ' Cash taken: cash sales and debt payments.
            JrBtnNet48.Texto = Format(Efect + CC, "C" & D)
            JrBtnNet37.Texto = Format(Inicio, "C" & D)
            JrBtnNet3.Texto = CStr(NroExtr)
            JrBtnNet2.Texto = Format(Extr, "C" & D)
            TotalCaja = Efect + CC + Inicio - Extr
            JrBtnNet36.Texto = Format(TotalCaja, "C" & D)
            ' While open, the amount typed to withdraw; once closed, the amount the closing recorded.
            MostrarRetiro(IIf(Abierta, Retiro(), Retirado))
            MOk()
        Catch ex As Exception
            MOk()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a table from a query whose ? take Valores in order; with a seller chosen, the rows
    ''' are also limited to ColVendedor = that seller.
    ''' </summary>
    Private Function Leer(ByVal SQL As String, ByVal ColVendedor As String, ByVal ParamArray Valores() As Object) As DataTable
        If ColVendedor <> "" And VendedorCierre >= 0 Then
            SQL = SQL & " and " & ColVendedor & "=?"
            ReDim Preserve Valores(Valores.Length)
            Valores(Valores.Length - 1) = VendedorCierre
        End If
        Dim Adaptador As New OleDb.OleDbDataAdapter(SQL, dbConnection)
        For Each Dato As Object In Valores
            If TypeOf Dato Is Date Then
                Adaptador.SelectCommand.Parameters.Add("@Fecha", OleDb.OleDbType.Date).Value = Dato
            ElseIf TypeOf Dato Is String Then
                Adaptador.SelectCommand.Parameters.Add("@Texto", OleDb.OleDbType.WChar, 20).Value = Dato
            Else
                Adaptador.SelectCommand.Parameters.Add("@Numero", OleDb.OleDbType.Integer).Value = Dato
            End If
        Next
        Dim Tabla As New DataTable
        Adaptador.Fill(Tabla)
        Return Tabla
    End Function

    Private Function Valor(ByVal Dato As Object) As Decimal
        If IsDBNull(Dato) Then Return 0
        Return CDec(Dato)
    End Function

    ''' <summary>
    ''' Adds a non-zero amount and counts it.
    ''' </summary>
    Private Sub Sumar(ByRef Cantidad As Integer, ByRef Total As Decimal, ByVal Importe As Decimal)
        If Importe = 0 Then Exit Sub
        Cantidad += 1
        Total += Importe
    End Sub

    Private Function Retiro() As Decimal
        If IsNumeric(Monto.Text) Then Return CDec(Monto.Text)
        Return 0
    End Function

    Private Sub MostrarRetiro(ByVal Retirado As Decimal)
        JrBtnNet38.Texto = Format(Retirado, "C" & D)
        JrBtnNet11.Texto = Format(TotalCaja - Retirado, "C" & D)
    End Sub

    Private Sub Monto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Monto.KeyDown
        ' Enter moves to the closing button but does not close.
        If e.KeyCode = Keys.Enter And cmdUpdate.Enabled Then
            cmdUpdate.Focus()
        End If
    End Sub

    Private Sub Monto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Monto.TextChanged
        ' ValidaDbPesos takes back a character that makes the text non-numeric.
        Vali.ValidaDbPesos(Monto)
        If Abierta Then MostrarRetiro(Retiro())
    End Sub

    ''' <summary>
    ''' Retirar Monto y Cerrar Caja: records the closing as a CajaDiaria row with CodMovimiento 2
    ''' whose Importe is the amount withdrawn, then shows the closed till.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If MsgBox("Se Cerrará la Caja y se Guardará el monto retirado ¿Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Try
            CargarCierre()
            If Not Abierta Then
                msgAviso("La caja esta cerrada")
                Exit Sub
            End If
            If Not IsNumeric(Monto.Text) Then
                msgAviso("Agregue el monto a retirar")
                Monto.Focus()
                Exit Sub
            End If
            Dim cmd As New OleDb.OleDbCommand("INSERT INTO CajaDiaria (Fecha, NroCaja, Motivo, CodEmpleado, Importe, CodMovimiento) VALUES (?, ?, ?, ?, ?, ?)", dbConnection)
            cmd.Parameters.Add("@Fecha", OleDb.OleDbType.Date).Value = Now
            cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
            cmd.Parameters.Add("@Motivo", OleDb.OleDbType.WChar, 100).Value = "Cierre Caja"
            cmd.Parameters.Add("@CodEmpleado", OleDb.OleDbType.Integer).Value = Math.Max(VendedorCierre, 0)
            cmd.Parameters.Add("@Importe", OleDb.OleDbType.Currency).Value = CDec(Monto.Text)
            cmd.Parameters.Add("@CodMovimiento", OleDb.OleDbType.Integer).Value = 2
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            dbConnection.Close()
            msgAviso("Se ha cerrado la Caja")
            cmdUpdate.Enabled = False
            cmdCancelar.Enabled = False
            Monto.Text = ""
            CargarCierre()
        Catch ex As Exception
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Recalcular.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CargarCierre()
    End Sub

    ''' <summary>
    ''' Listado de Movimientos y Bajas; a deleted movement changes the totals, so they are read
    ''' again afterwards.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        VisorMovimientos.ShowDialog()
        VisorMovimientos.Dispose()
        CargarCierre()
    End Sub

#Region "Imprimir"
    ''' <summary>
    ''' The closing report: the screen's labels and values, one line each, in the columns of
    ''' InformeDeVentas (label, count, amount).
    ''' </summary>
    Private Sub ImprimirInforme_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirInforme.PrintPage
        Dim fntTexto As New Font("arial", 10, FontStyle.Regular)
        Dim fntTextoNombreEmpresa As New Font("arial", 12, FontStyle.Bold)
        Dim altodelinea As Integer = fntTexto.GetHeight(e.Graphics)
        linea_actual += 1
        e.Graphics.DrawString(InicioCarga.NOMBREPrograma, fntTextoNombreEmpresa, Brushes.Black, 5, altodelinea * linea_actual)
        linea_actual += 2
        e.Graphics.DrawString(JrBtnNet1.Texto & "   " & Format(Now, "dd/MM/yyyy HH:mm"), fntTextoNombreEmpresa, Brushes.Black, 10, altodelinea * linea_actual)
        linea_actual += 2
        Renglon(e, JRBtnNet4.Texto, JrBtnNet18.Texto)
        Renglon(e, JrBtnNet16.Texto & ": " & JrBtnNet17.Texto, JrBtnNet13.Texto & ": " & JrBtnNet15.Texto)
        linea_actual += 1
        Renglon(e, JrBtnNet19.Texto, JrBtnNet41.Texto, JrBtnNet40.Texto)
        Renglon(e, JrBtnNet43.Texto, JrBtnNet42.Texto, JrBtnNet39.Texto)
        Renglon(e, "* " & JrBtnNet35.Texto, JrBtnNet29.Texto, JrBtnNet28.Texto)
        Renglon(e, "* " & JrBtnNet27.Texto, JrBtnNet26.Texto, JrBtnNet25.Texto)
        Renglon(e, "* " & JrBtnNet24.Texto, JrBtnNet23.Texto, JrBtnNet22.Texto)
        Renglon(e, "* " & JrBtnNet34.Texto, JrBtnNet33.Texto, JrBtnNet32.Texto)
        Renglon(e, JrBtnNet31.Texto, JrBtnNet30.Texto, JrBtnNet20.Texto)
        Renglon(e, "* " & JrBtnNet7.Texto, JrBtnNet6.Texto, JrBtnNet5.Texto)
        Renglon(e, "* " & JrBtnNet53.Texto, JrBtnNet52.Texto, JrBtnNet51.Texto)
        Renglon(e, "* " & JrBtnNet49.Texto, "", JrBtnNet50.Texto)
        linea_actual += 1
        Renglon(e, JrBtnNet45.Texto, "", JrBtnNet46.Texto)
        Renglon(e, JrBtnNet47.Texto, "", JrBtnNet48.Texto)
        Renglon(e, JrBtnNet44.Texto, "", JrBtnNet37.Texto)
        Renglon(e, JrBtnNet21.Texto, JrBtnNet3.Texto, JrBtnNet2.Texto)
        Renglon(e, JrBtnNet9.Texto, "", JrBtnNet36.Texto)
        Renglon(e, JrBtnNet10.Texto, "", JrBtnNet38.Texto)
        Renglon(e, JrBtnNet12.Texto, "", JrBtnNet11.Texto)
        ' One page; the count starts again for the next preview or print.
        linea_actual = 0
    End Sub

    Private Sub Renglon(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal ParamArray Textos() As String)
        Dim fntTexto As New Font("arial", 10, FontStyle.Regular)
        Dim Columnas() As Integer = {10, 250, 400}
        For i As Integer = 0 To Textos.Length - 1
            e.Graphics.DrawString(Textos(i), fntTexto, Brushes.Black, Columnas(i), fntTexto.GetHeight(e.Graphics) * linea_actual)
        Next
        linea_actual += 1
    End Sub

    ''' <summary>
    ''' Vista Previa, on the configured printer.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            linea_actual = 0
            ImprimirInforme.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirInforme
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Imprimir: the print dialog opens on the configured printer, as in InformeDeVentas.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            PrintDialog1.Document = ImprimirInforme
            ImprimirInforme.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintDialog1.PrinterSettings = ImprimirInforme.PrinterSettings
            If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                linea_actual = 0
                ImprimirInforme.PrinterSettings = PrintDialog1.PrinterSettings
                ' A preview leaves its own controller on the document under Mono; print to the printer.
                ImprimirInforme.PrintController = New System.Drawing.Printing.StandardPrintController
                ImprimirInforme.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

End Class
