' Prints a credit-note ticket to a serial receipt printer from the checked rows of the details
' grid, and keeps a per-register "print ticket" option in the ConfiguracionCaja table. It also
' passes page printing to ImprimeABCXNotaDeCredito, fills the customer and seller boxes from the
' ItemSel dialog, and hands the grid to InicioCarga.GenerarExcel. Shared state lives on
' InicioCarga. Sel tells ItemSel what to list, and Salida and NroItem carry its result back.
' NroCaja keys the configuration row, and ImprimeTicket holds the current option.
' ImprimirticketSerie needs linea set to the first grid row to print before it is called.
Partial Public Class VisorDetallesVentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All drawing for each page is done by ImprimeABCXNotaDeCredito, which gets the same page
    ''' arguments.
    ''' </summary>
    Private Sub ImprimirTicket_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirTicket.PrintPage
        ImprimeABCXNotaDeCredito(e)
    End Sub

    Public Sub ImprimirticketSerie()
        Dim Cadena As String
        Dim maximo = My.MySettings.Default.MaximoCaracteres
        Dim d As Decimal
        Dim i As Long
        Dim h As Char
        Try
            ' TotalNeto is a shared field, reset here so the printed total covers only this
            ' ticket's rows.
            TotalNeto = 0
            SerialPort1.PortName = My.MySettings.Default.Puerto
            SerialPort1.Open()

            Cadena = (ChrW(27) + "!"c) + ChrW(8)
            SerialPort1.Write(Cadena) 'Establecer el modo de impresión 
            SerialPort1.Write(ChrW(27) + "a" & 1) 'Justiificar al centro
            Cadena = "*Nota de Credito*"
            SerialPort1.WriteLine(Cadena)
            SerialPort1.WriteLine("")
            Cadena = ("Caja Nro: " & InicioCarga.NroCaja)
            SerialPort1.WriteLine(Cadena)
            Cadena = ("Fecha/Hora: " + Format(Now, "dd/MM/yyyy HH:mm:ss"))
            SerialPort1.WriteLine(Cadena)
            SerialPort1.WriteLine("")
            SerialPort1.WriteLine(InicioCarga.NOMBREPrograma)
            SerialPort1.WriteLine("* Nota de credito *")
            SerialPort1.WriteLine("Fecha: " + Format(Now(), "dd/MM/yyyy") + "  Hora: " + Format(Now(), "HH:mm:ss"))

            ' The ticket number is the NCF setting joined to the sale number shown in Venta,
            ' followed by the registration date of that sale.
            SerialPort1.WriteLine("Caja Nº " & InicioCarga.NroCaja & " Ticket N°:" & My.MySettings.Default.NCF & "-" & Me.Venta.Text & " de la Fecha: " & Me.FechaRegistro)
            SerialPort1.WriteLine("Cant. -  Tipo Prod. -  Desc.    - $ uni. -  subt.")

            ' Printing starts at linea, not row 0, and a row is printed only when its Selección
            ' cell is True. Each printed row takes two lines. The first holds the first 4
            ' characters of the quantity and the lowercased description cut to MaximoCaracteres.
            ' The second holds the unit price and the currency subtotal with InicioCarga.D
            ' decimals.
            For i = linea To (grdDataGridDetalles.RowCount - 1) Step 1
                If grdDataGridDetalles.Rows(i).Cells("Selección").Value = True Then
                    SerialPort1.Write(Mid(grdDataGridDetalles.Rows(i).Cells("Cantidad").Value.ToString, 1, 4) + " ")
                    SerialPort1.WriteLine(Mid(grdDataGridDetalles.Rows(i).Cells("Descripcion").Value.ToString.ToLower, 1, maximo))
                    SerialPort1.Write(grdDataGridDetalles.Rows(i).Cells("PrecioUnitario").Value.ToString + " ")
                    SerialPort1.WriteLine(Format((grdDataGridDetalles.Rows(i).Cells("Cantidad").Value * grdDataGridDetalles.Rows(i).Cells("PrecioUnitario").Value), "C" & InicioCarga.D))
                    ' The subtotal is computed again as a Decimal for the total, for example
                    ' Cantidad 2 × PrecioUnitario 3.50 gives d = 7.00.
                    d = grdDataGridDetalles.Rows(i).Cells("Cantidad").Value * grdDataGridDetalles.Rows(i).Cells("PrecioUnitario").Value
                    h = Trim(grdDataGridDetalles.Rows(i).Cells("CodOPeracion").Value.ToString)
                    ' "+" and "C" add to the total, while "-" and "B" subtract. Any other code is
                    ' still printed but does not change the total. For example, a "+" row of 7.00
                    ' and a "B" row of 2.00 print Total 5.00.
                    Select Case h
                        Case "+"
                            TotalNeto = TotalNeto + d
                        Case "-"
                            TotalNeto = TotalNeto - d
                        Case "B"
                            TotalNeto = TotalNeto - d
                        Case "C"
                            TotalNeto = TotalNeto + d

                    End Select
                End If
            Next
            SerialPort1.WriteLine("Total :" + Format(TotalNeto, "C" & InicioCarga.D))
            ' NumTicket takes InicioCarga.NroVenta, not the sale number shown in Venta.
            NumTicket = InicioCarga.NroVenta
            Dim icont = 0
            ' Three blank lines feed paper past the total before the port is closed.
            Do
                SerialPort1.WriteLine("")
                icont = icont + 1
            Loop While icont < 3

            SerialPort1.Close()

        Catch ex As Exception
            ' On any error the port is closed and a generic message is shown, and lines already
            ' sent stay printed.
            SerialPort1.Close()
            MsgBox("Error al imprimir el Ticket, Avise al Programador y verifique su conexión a la impresora de tickets")
        End Try
    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        ' Sel = 4 chooses what ItemSel lists. Clientes changes only when the dialog sets Salida to
        ' True.
        InicioCarga.Sel = 4
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If InicioCarga.Salida = True Then Clientes.Text = InicioCarga.NroItem ' Rellenamos la consulta con numeros in 
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        ' This is the same flow with Sel = 2, and the chosen item goes into Vendedores.
        InicioCarga.Sel = 2
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If InicioCarga.Salida = True Then Vendedores.Text = InicioCarga.NroItem ' Rellenamos la consulta con numeros in 
    End Sub

    Private Sub Comprobante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comprobante.CheckedChanged
        Dim salir = False
        Dim dbComm As New OleDb.OleDbCommand
        Dim Tries As Integer = 0
        ' The first failure is retried silently. From the second failure on, the error is shown
        ' and the user is asked whether to retry. Answering No leaves the loop with
        ' InicioCarga.ImprimeTicket already changed in memory but not saved.
        Do
            Try
                Tries += 1

                If Comprobante.Checked = True Then
                    InicioCarga.ImprimeTicket = True
                Else
                    InicioCarga.ImprimeTicket = False
                End If

                Me.ConfiguracionCajadbDataTable.Clear()

                ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)
                ' A primary key on NroCaja lets Rows.Find look up this register. Find returns
                ' Nothing when the register has no row yet, which selects the INSERT branch.
                Dim pk(1) As DataColumn
                pk(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = pk
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(InicioCarga.NroCaja)

                End With
                InicioCarga.DoEvents()

                If IsNothing(ConfiguracionCajadbDataRow) = True Then
                    ConfiguracionCajadbDataset.Clear()

                    dbComm.CommandType = CommandType.Text
                    ' OleDb parameters are positional "?" markers, so the parameters must be added
                    ' in the order of the placeholders.
                    dbComm.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, ImprimeTicket) VALUES (?,?)"
                    dbComm.Parameters.Clear()
                    dbComm.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = InicioCarga.NroCaja
                    dbComm.Parameters.Add("@ImprimeTicket", OleDb.OleDbType.Boolean).Value = InicioCarga.ImprimeTicket
                    dbComm.Connection = InicioCarga.dbConnection
                    InicioCarga.dbConnection.Open()
                    dbComm.ExecuteNonQuery()
                    InicioCarga.dbConnection.Close()
                    Me.ConfiguracionCajadbDataTable.Clear()

                    ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)
                Else
                    ConfiguracionCajadbDataset.Clear()

                    dbComm.CommandType = CommandType.Text
                    ' ImprimeTicket is added before NroCaja because SET comes before WHERE in this
                    ' statement.
                    dbComm.CommandText = "UPDATE ConfiguracionCaja SET ImprimeTicket= ? where NroCaja=? "
                    dbComm.Parameters.Clear()
                    dbComm.Parameters.Add("@ImprimeTicket", OleDb.OleDbType.Boolean).Value = InicioCarga.ImprimeTicket
                    dbComm.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = InicioCarga.NroCaja
                    dbComm.Connection = InicioCarga.dbConnection
                    InicioCarga.dbConnection.Open()
                    dbComm.ExecuteNonQuery()
                    InicioCarga.dbConnection.Close()

                    ' The table is reloaded after the write so the in-memory copy matches the
                    ' database.
                    Me.ConfiguracionCajadbDataTable.Clear()

                    ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)

                End If
                InicioCarga.DoEvents()
                salir = True
            Catch ex As Exception
                salir = False
                ' The connection is closed here so the next attempt can open it again.
                InicioCarga.dbConnection.Close()
                If Tries >= 2 Then
                    MsgBox(ex.Message)
                    Dim choice1 = MsgBox("Error al Guardar opcion de Imprimir Ticket, ¿Reintentar?", MsgBoxStyle.YesNo)
                    If choice1 = MsgBoxResult.No Then Exit Do
                End If
            End Try
        Loop Until salir = True
    End Sub

    Private Sub Cajas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cajas.SelectedIndexChanged
    End Sub

    Private Sub ExportarAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarAExcel.Click
        InicioCarga.GenerarExcel(grdDataGridDetalles)
    End Sub

End Class
