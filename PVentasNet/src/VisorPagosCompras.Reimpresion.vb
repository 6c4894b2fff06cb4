' Reprints the purchase selected in the grid. Reimprimir loads the printer settings for the
' current cash register, gets the purchase's payment rows and item lines, and then starts a print
' document chosen by printer type and document type. On the ticket path, the PrintPage handler
' draws a header, the item lines and a payment footer. It moves through the item table with the
' shared cursor linea, and uses copias to ask for a second pass over the items. PagoRows and
' HistoricodbDatatable must be filled by Reimprimir before the ticket document prints, because the
' handler reads both.
Imports PVentasNet.InicioCarga

Imports System.Deployment.Application
Partial Public Class VisorPagosCompras
    Inherits System.Windows.Forms.Form

    Public Sub Reimprimir()
        ' ReImprime is cleared only at the end of the second Try block, so the empty-grid exit
        ' below and the unavailable-printer exit both leave it True.
        ReImprime = True
        If grdDataGrid.Rows.Count = 0 Then
            MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information) : Exit Sub
        End If

        ' Clears the three payment slots. The ticket footer prints every slot whose Tpago is above
        ' zero, so this stops types from an earlier reprint from showing up.
        For Index As Byte = 0 To 2
            Tpago(Index) = CByte(0)
            Pagos(Index) = 0 : Saldos(Index) = 0
        Next

        Try
            Dim Columnas(1) As DataColumn
            ConfiguracionCajadbDataTable.Clear()
            ' The primary key is set to NroCaja just below because Rows.Find needs one. Find
            ' returns Nothing when no row matches, and then the printer settings keep their
            ' previous values.
            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

            If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then
                Columnas(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = Columnas
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With
                If Not IsNothing(ConfiguracionCajadbDataRow) Then

                    ' Each setting falls back to 0 when the column is DBNull; the document name
                    ' falls back to "Ticket". IIf evaluates both branches, so each column is read
                    ' twice.
                    Impresora = CInt(IIf(IsDBNull(ConfiguracionCajadbDataRow("Impresora")), 0, ConfiguracionCajadbDataRow("Impresora")))
                    Modelo = CInt(IIf(IsDBNull(ConfiguracionCajadbDataRow("Modelo")), 0, ConfiguracionCajadbDataRow("Modelo")))
                    Puerto = CInt(IIf(IsDBNull(ConfiguracionCajadbDataRow("Puerto")), 0, ConfiguracionCajadbDataRow("Puerto")))
                    Velocidad = CInt(IIf(IsDBNull(ConfiguracionCajadbDataRow("Velocidad")), 0, ConfiguracionCajadbDataRow("Velocidad")))
                    ImprimeTicket = CBool(IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeTicket")), 0, ConfiguracionCajadbDataRow("ImprimeTicket")))
                    ImprimeListado = CBool(IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeListado")), 0, ConfiguracionCajadbDataRow("ImprimeListado")))
                    TipoDocImpreso = CInt(IIf(IsDBNull(ConfiguracionCajadbDataRow("TipoDocImpreso")), 0, ConfiguracionCajadbDataRow("TipoDocImpreso")))
                    NomDocImpreso = CStr(IIf(IsDBNull(ConfiguracionCajadbDataRow("NomDocImpreso")), "Ticket", ConfiguracionCajadbDataRow("NomDocImpreso")))
                    ' The flag is forced True after being read, so once the cash-register row is
                    ' found the stored ImprimeTicket value cannot turn off a reprint.
                    ImprimeTicket = True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
            ' Leaves the ticket flag off when the configuration cannot be read.
            ImprimeTicket = False
        End Try

        Try
            If InicioCarga.ImprimeTicket Then

                ' Compra.Text holds the selected purchase number. It is used in the payment
                ' filter, the item query and the ticket header.
                Compra.Text = grdDataGrid.CurrentRow.Cells("CodCompra").Value

                ' If the purchase has no payment rows, PagoRows(0) below throws, and the outer
                ' Catch reports it as a printer configuration error.
                PagoRows = PagosdbDatatable.Select("CodCompra =" & Compra.Text)

                InicioCarga.Proveedor = CInt(PagoRows(0).Item("CodProveedor"))
                CodTipoFactura = CInt(PagoRows(0).Item("CodTipoFactura"))
                ' The document type read from the cash configuration is replaced by the purchase's
                ' invoice type, and that type drives the printer branches below.
                InicioCarga.TipoDocImpreso = CodTipoFactura
                InicioCarga.FechaDocumento = CDate(PagoRows(0).Item("Fecha"))

                ' Cadena starts with "and" because it is appended right after the closing
                ' parenthesis of the date condition. For example, Compra.Text "1234" gives "and
                ' NroCompra = 1234".
                Cadena = "and  NroCompra = " & CLng(Compra.Text)
                Dim dbCommand As OleDb.OleDbCommand
                ' Both queries add TasaIVA under the alias from the IVA setting and keep only rows
                ' between Fecha1/Hora1 and Fecha2/Hora2, written as #MM/dd/yyyy HH:mm:ss#
                ' literals. A purchase's lines therefore load only if they fall inside the range
                ' shown in the pickers. The credit-note query selects a fixed column list instead
                ' of every column.
                If NotaCredito Then
                    dbCommand = New OleDb.OleDbCommand("Select NroCompra, " & _
                                "Descripcion, " & _
                                "unidades, " & _
                                "PrecioUnitario, " & _
                                "PrecioCompra, " & _
                                "CodBarras, " & _
                                "CodOperacion, " & _
                                "TasaIVA as " & My.MySettings.Default.IVA + _
                        " from HistoricoCompras where (HistoricoCompras.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (HistoricoCompras.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena & " order by Fecha Desc, NroCompra Desc , NroOrden", dbConnection)
                Else
                    dbCommand = New OleDb.OleDbCommand("Select HistoricoCompras.*, TasaIVA as " & My.MySettings.Default.IVA + " from HistoricoCompras where (HistoricoCompras.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (HistoricoCompras.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena & " order by Fecha Desc, NroCompra Desc , NroOrden", dbConnection)
                End If


                HistoricodbDatatable.Clear()
                HistoricodbAdapter.SelectCommand = dbCommand
                HistoricodbAdapter.FillSchema(HistoricodbDataset, SchemaType.Source, "HistoricoCompras")
                HistoricodbAdapter.Fill(HistoricodbDatatable)
                Dim Apaisada As Boolean = My.MySettings.Default.Apaisada
                ' For printer types 1 and 2, every document type goes to ImprimirFacturaBCX with
                ' the configured printer name and orientation; the inner cases differ only in
                ' their labels.
                Select Case InicioCarga.Impresora
                    Case 1 ' Impresora matricial
                        Select Case InicioCarga.TipoDocImpreso
                            Case 0
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = Apaisada
                                ImprimirFacturaBCX.Print()
                            Case 1
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = Apaisada
                                ImprimirFacturaBCX.Print()
                            Case Is > 1
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = Apaisada
                                ImprimirFacturaBCX.Print()
                            Case Else
                                'Imprimir Factura o Nota Credito por impresora Matricial
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = Apaisada
                                ImprimirFacturaBCX.Print()
                        End Select

                    Case 2 '------------------>>>> Fiscal Nueva
                        Select Case InicioCarga.TipoDocImpreso
                            Case 84 ' = Ticket
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = Apaisada
                                ImprimirFacturaBCX.Print()
                            Case 65
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = Apaisada
                                ImprimirFacturaBCX.Print()
                            Case Else
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = Apaisada
                                ImprimirFacturaBCX.Print()
                        End Select


                    ' Type 3 shows a message and returns without printing and without clearing
                    ' ReImprime.
                    Case 3 '----->> Impresora Rv
                        MsgBox("Impresora no Disponible") : Exit Sub
                    ' For type 4, only document type 0 prints as a ticket: through the Windows
                    ' ticket printer when PuertoUSB is set, otherwise through the serial routine.
                    ' All other types go to ImprimirFacturaBCX.
                    Case 4
                        Select Case InicioCarga.TipoDocImpreso
                            Case 0
                                If My.MySettings.Default.PuertoUSB Then
                                    ImprimirTicket.PrinterSettings.PrinterName = My.MySettings.Default.ImpresoraTickets
                                    ImprimirTicket.DefaultPageSettings.Landscape = Apaisada
                                    ImprimirTicket.Print()
                                Else
                                    ImprimirticketSerie()
                                End If
                            Case 1
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = Apaisada
                                ImprimirFacturaBCX.Print()
                            Case 2, 3, 4
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = Apaisada
                                ImprimirFacturaBCX.Print()
                            Case 5
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = Apaisada
                                ImprimirFacturaBCX.Print()
                            Case Else
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = Apaisada
                                ImprimirFacturaBCX.Print()
                        End Select
                    ' Any other printer value prints nothing, but ReImprime is still cleared
                    ' below.
                    Case Else
                        'NO IMPRIME NADA
                End Select
            End If
            ReImprime = False
        Catch ex As Exception
            ReImprime = False
            MsgBox("Error en configuración de impresora") : MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Draws one page of the duplicate ticket. The print document calls this handler again while
    ''' HasMorePages is True, and linea (the next item row) and copias carry state between calls.
    ''' </summary>
    Private Sub ImprimirTicket_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirTicket.PrintPage
        Dim NumCopias As Integer = 2
        ' Ancho caps the description length in characters at twice MCP; if MCP were 20, only the
        ' first 40 characters would print.
        Dim Ancho As Integer = MCP * NumCopias
        Dim Font As System.Drawing.Font = New System.Drawing.Font("arial", 10, System.Drawing.FontStyle.Bold)
        Dim Brush As System.Drawing.SolidBrush = New SolidBrush(Color.Black)
        Dim Font1 As System.Drawing.Font = New System.Drawing.Font("arial", 10, System.Drawing.FontStyle.Regular)
        Dim FontHeight As Single = Font.GetHeight(e.Graphics)
        Dim height As Integer = e.MarginBounds.Top
        Dim i As Integer = 0
        Dim Imprimir As Boolean = False
        ' The header is drawn only when linea is 0. That is the first page of each pass over the
        ' items, including the second pass started by the copias logic.
        If linea = 0 Then
            ' And binds tighter than Or, so this is true when a logo file is selected and exists,
            ' or when a text logo is configured instead. Both sides are always evaluated.
            If My.MySettings.Default.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Or Not My.MySettings.Default.SeleccionLogo And (My.MySettings.Default.Logo <> "") Then
                If My.MySettings.Default.SeleccionLogo Then
                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                        Dim newImage As Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                        e.Graphics.DrawImage(newImage, 10, e.MarginBounds.Top, 155, 53)
                        newImage.Dispose()
                    End If
                Else
                    If (Not (IsNothing(My.MySettings.Default.Logo)) And (My.MySettings.Default.Logo <> "") And Not (IsNothing(My.MySettings.Default.FuenteLogo))) Then
                        Dim FuenteLogo As System.Drawing.Font = New System.Drawing.Font(My.MySettings.Default.FuenteLogo.Name, 12, FontStyle.Regular)
                        Dim ColorLetra As System.Drawing.Brush = New SolidBrush(My.MySettings.Default.ColorLogoFore)
                        e.Graphics.DrawString(My.MySettings.Default.Logo, FuenteLogo, ColorLetra, 10, e.MarginBounds.Top)
                        FuenteLogo.Dispose() : ColorLetra.Dispose()

                    End If
                End If
                ' The extra 53 matches the height the image logo is drawn at, so the next line
                ' starts below the logo.
                height = CInt(height + (FontHeight + 53))
            Else
                e.Graphics.DrawString(NOMBREPrograma, Font, Brush, 5, height)
                height = CInt(height + FontHeight)
            End If

            Dim RAZONSOCIAL, CUIT, DIRECCION As String
            RAZONSOCIAL = "" : CUIT = "" : DIRECCION = "" : Dim CLIENTECM As String = ""
            Dim IngBruto As String = "" : Dim IniActividad As String = "" : Dim CondIva As String = ""
            BuscarConfiguracionComercio(RAZONSOCIAL, CUIT, Localidad, Provincia, CodPostal, Telefono, DIRECCION, CONDIVA, INIACTIVIDAD, Email, IngBruto, CLIENTECM, descripcion, CodImp)
            ' The original date comes from the grid's current row, while the next line stamps the
            ' time of this reprint.
            e.Graphics.DrawString("*Duplicado del Ticket del " & grdDataGrid.CurrentRow.Cells("Fecha").Value, Font, Brush, 5, height) : height = CInt(height + FontHeight)
            e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), Font, Brush, 5, height) : height = CInt(height + FontHeight)
            e.Graphics.DrawString("Caja Nº " & CStr(NroCaja) & " Ticket N°:" & My.MySettings.Default.NCF & "-" & Compra.Text, Font, Brush, 5, height) : height = CInt(height + FontHeight)
            e.Graphics.DrawString("Cant. -  Tipo Prod. -  Desc. ", Font, Brush, 5, height) : height = CInt(height + FontHeight)
            e.Graphics.DrawString(" - $ uni.        -  subt.", Font, Brush, 5, height) : height = CInt(height + FontHeight)
        End If
        Dim rsNcf As String = "" : Dim rsCuit As String = "" : Dim rsRazSoci As String = "" : Dim rsDomic As String = ""
        Dim rsNomFanta As String = ""
        Dim rsProDomic As String = "" : Dim rsProNumer As String = "" : Dim rsProPiso As String = "" : Dim rsProSubUnid As String = "" : Dim rsFechPres As String = ""
        Dim rsProNroHabil As String = "" : Dim CodProveedor As Integer

        ' Provider details come from the first payment row and are looked up only when a provider
        ' code is present.
        CodProveedor = CInt(PagoRows(0).Item("CodProveedor"))
        If CodProveedor <> 0 Then
            BuscarPoveedores(CodProveedor, rsNcf, rsCuit, rsRazSoci, Localidad, Provincia, Telefono, rsDomic, rsProDomic, rsProNumer, Email, rsFechPres, rsNomFanta, rsProNroHabil, rsProPiso, rsProSubUnid, CodImp)
        End If

        ' The loop starts at linea, so a continuation page resumes where the last page stopped.
        ' Each item takes two text lines: quantity and description, then unit price and subtotal.
        For Fila As Long = linea To HistoricodbDatatable.Rows.Count - 1 Step 1
            e.HasMorePages = False
            ' Mid keeps at most the first four characters of the quantity so it fits before the
            ' description column at x=40.
            e.Graphics.DrawString(Mid(HistoricodbDatatable.Rows(CInt(Fila)).Item("Unidades").ToString, 1, 4), Font1, Brush, 5, height)
            e.Graphics.DrawString(Mid(HistoricodbDatatable.Rows(CInt(Fila)).Item("Descripcion").ToString.ToLower, 1, Ancho), Font1, Brush, 40, height)
            height = CInt(height + FontHeight)
            e.Graphics.DrawString(Format(HistoricodbDatatable.Rows(CInt(Fila)).Item("PrecioUnitario"), "C" & D), Font1, Brush, 160, height)
            e.Graphics.DrawString(Format(HistoricodbDatatable.Rows(CInt(Fila)).Item("PrecioCompra"), "C" & D), Font1, Brush, 240, height)
            linea += 1 : i = i + 1 : height = CInt(height + FontHeight)
            ' Once the running height reaches the bottom margin, the page ends and Imprimir asks
            ' for another page; linea already points at the next unprinted row.
            If height >= e.MarginBounds.Bottom Then Imprimir = True : Exit For
        Next Fila

        height = CInt(height + FontHeight)
        ' After the first full pass, copias still 0 asks for one more page and restarts at row 0,
        ' so the item list prints twice. With 5 rows, linea ends at 5, which is at least 5, and
        ' the repeat fires.
        If linea >= HistoricodbDatatable.Rows.Count And copias < 1 Then
            copias += 1
            linea = 0
            Imprimir = True
        End If

        ' Requesting another page keeps linea, so the next call either resumes mid-list or, after
        ' the reset above, restarts the copy with its header.
        If Imprimir Then
            e.HasMorePages = True
            nroPagina += 1
        Else   'Imprimir pie de la ultima pagina
            ' The footer prints only once no further page is needed. It resets linea to 0 and
            ' leaves copias at 1, so a later print repeats the list only if copias is below 1
            ' again.
            e.HasMorePages = False
            linea = 0
            copias = 1
            ' The printed total is the Compra column of the last payment row.
            e.Graphics.DrawString("Total " & Format(PagoRows(PagoRows.Length - 1).Item("Compra"), "C" & D), Font, Brush, 5, height) : height = CInt(height + FontHeight)
            ' Each pass overwrites the three amounts, so the values that print come from the last
            ' payment row. Values of zero or less become 0, and their lines are skipped.
            For c As Integer = 0 To PagoRows.Length - 1
                Recargo = CDec(IIf(PagoRows(c).Item("Recargo") > 0, PagoRows(c).Item("Recargo"), 0))
                Bonificacion = CDec(IIf(PagoRows(c).Item("Bonificacion") > 0, PagoRows(c).Item("Bonificacion"), 0))
                DevEnv = CDec(IIf(PagoRows(c).Item("DevEnvases") > 0, PagoRows(c).Item("DevEnvases"), 0))
            Next
            If Recargo > 0 Then e.Graphics.DrawString("Recargo... " & Format(CDec(Recargo), "C" & D), Font, Brush, 5, height) : height = CInt(height + FontHeight)
            If Bonificacion > 0 Then e.Graphics.DrawString("Bonificacion... " & Format(CDec(Bonificacion), "C" & D), Font, Brush, 5, height) : height = CInt(height + FontHeight)
            If DevEnv > 0 Then e.Graphics.DrawString("Dev.Envases... " & Format(CDec(DevEnv), "C" & D), Font, Brush, 5, height) : height = CInt(height + FontHeight)
            height = CInt(height + FontHeight)
            e.Graphics.DrawString("Total Compra " & Format(PagoRows(0).Item("TotalCompra"), "C" & D), Font, Brush, 5, height) : height = CInt(height + FontHeight)
            ' Slot f and PagoRows(f) always describe the same payment; the print loop below relies
            ' on this when it reads the type name from PagoRows(Idx).
            For f As Integer = 0 To PagoRows.Length - 1
                Tpago(f) = PagoRows(f).Item("CodTipoPago")
            Next
            For f As Integer = 0 To PagoRows.Length - 1
                Pagos(f) = PagoRows(f).Item("Pago")
            Next
            Vuelto = 0
            ' The change shown is the sum of Vuelto across all payment rows.
            For f As Integer = 0 To PagoRows.Length - 1
                Vuelto += PagoRows(f).Item("Vuelto")
            Next
            Dim Idx As Byte = 0
            ' Slots beyond the number of payment rows keep the 0 set by Reimprimir, so
            ' PagoRows(Idx) is read only for rows that exist.
            Do While Idx <= 2
                If Tpago(Idx) > 0 Then
                    e.Graphics.DrawString(PagoRows(Idx).Item("TiposDePago") & " " & Format(CDec(Pagos(Idx)), "C" & D), Font, Brush, 5, height) : height = CInt(height + FontHeight)
                End If
                ' Increment the loop counter.
                Idx = CByte(Idx + 1)
            Loop

            e.Graphics.DrawString("Su Vuelto... " & Format(CDec(Vuelto), "C" & D), Font, Brush, 5, height) : height = CInt(height + FontHeight)
            Dim TipoPago As Integer = PagoRows(0).Item("CodTipoPago")
            CodProveedor = PagoRows(0).Item("CodProveedor")

            ' Payment type 2 with a provider code above zero adds a line with the provider's
            ' current account balance from SaldoProveedorActual.
            If TipoPago = 2 And CodProveedor > 0 Then
                e.Graphics.DrawString("El Saldo en Cuenta Corriente para este proveedor es: " & SaldoProveedorActual.ToString, Font, Brush, 5, height)
            End If

            ' NumTicket takes NroVenta, not the purchase number printed in the header.
            NumTicket = NroVenta

        End If
        ' The fonts and brush are created on every page call, so they are released here each time.
        Font.Dispose() : Brush.Dispose() : Font1.Dispose()
    End Sub
End Class
