Imports System.IO
Imports System.Text
Imports System.Drawing.Printing
Imports JRBtnNets
Imports System.Data.OleDb
Imports System.Net
Imports System.Net.Sockets

Imports System.IO.Ports



Partial Class CajaVentas
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Prints a quote (presupuesto) of the current sale grid, reads a weight from a scale over TCP
    ''' or a serial port into BuffCantidad, looks up a customer by code, and ties several controls
    ''' to saved settings. Printing is split in two. Imprimirpresupuestos prepares the dialog and
    ''' resets linea. The PrintPage handler then draws rows starting at linea and advances it, so
    ''' linea, copias and nroPagina carry state from page to page and must be reset before each new
    ''' job. LeeBalanzaSerie relies on SetupPuertoSerie to reopen the port with the saved settings
    ''' before it reads, and every customer selection ends in CargarCliente, which fills the name,
    ''' document, price list and debt fields.
    ''' </summary>
    Sub Imprimirpresupuestos()

        ' Nothing is printed when CajadbDataTable has no rows; the print dialog never opens.
        If CajadbDataTable.Rows.Count = 0 Then
            MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
            Exit Sub
        End If



        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True

        ' The dialog is tied to the document and seeded with the saved orientation and printer, so
        ' the user sees those as defaults.
        PrintDialog1.Document = ImprimirPresupuesto
        ImprimirPresupuesto.DefaultPageSettings.Landscape = My.Settings.Apaisada
        ImprimirPresupuesto.PrinterSettings.PrinterName = My.Settings.Impresora

        PrintDialog1.PrinterSettings = ImprimirPresupuesto.PrinterSettings

        Dim result As DialogResult = PrintDialog1.ShowDialog()
        If (result = DialogResult.OK) Then
            ' linea is the index of the next grid row to print; resetting it makes the job start
            ' at row 0 even if an earlier job stopped partway.
            linea = 0
            ' Copies the user's choices, including Copies, back to the document; PrintPage reads
            ' Copies to decide how many passes to make.
            ImprimirPresupuesto.PrinterSettings = PrintDialog1.PrinterSettings
            ImprimirPresupuesto.Print()
        End If


    End Sub

    ''' <summary>
    ''' Returns True after putting the scale's reply into BuffCantidad; any connect or read error
    ''' shows the message, moves focus back to BuffCantidad and returns False.
    ''' </summary>
    Function LeeBalanzaRED() As Boolean

        Try


            Dim strHostName As String = My.Settings.IP1.ToString() & "." & My.Settings.IP2.ToString() & "." & My.Settings.IP3.ToString() & "." & My.Settings.IP4.ToString()

            Dim LocalEndPoint As New IPEndPoint(IPAddress.Parse(strHostName), My.Settings.PuertoIP)
            ' The Using blocks close the stream and the socket on every exit path, including the
            ' early Returns.
            Using client As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
                client.Connect(LocalEndPoint)
                Using nstream As New NetworkStream(client)


                    If nstream.CanRead Then

                        ' Declared with upper bound 1024, so the buffer holds 1025 bytes.
                        Dim bytes(1024) As [Byte]  ' Buffer for reading data.
                        Dim builder As New StringBuilder()
                        Dim bytesread As Integer = 0

                        ' The first Read blocks until data arrives or the peer closes; the loop
                        ' repeats only while received bytes are already waiting, so only what has
                        ' arrived by then is kept.
                        Do
                            bytesread = nstream.Read(bytes, 0, bytes.Length)

                            ' Translate data bytes to a ASCII string and append to StringBuilder.
                            builder.AppendFormat("{0}", System.Text.Encoding.ASCII.GetString(bytes, 0, bytesread))

                        Loop While (nstream.DataAvailable)

                        ' The raw text, untrimmed, replaces the quantity field.
                        BuffCantidad.Text = builder.ToString()
                        Return True

                    Else
                        MsgBox("No se puede leer desde la Balanza.")
                        BuffCantidad.Focus()
                        Return False
                    End If
                End Using
            End Using


        Catch e As Exception

            MsgBox(e.Message)
            MsgBox("No se puede leer desde la Balanza.")
            BuffCantidad.Focus()
            Return False

        End Try

    End Function

    ''' <summary>
    ''' ReadExisting does not wait for data, so right after the port is opened the result can be
    ''' empty if the scale has not sent anything yet.
    ''' </summary>
    Function LeeBalanzaSerie() As Boolean

        Try
            ' Turns off WinForms cross-thread checks for every control in the process, not only
            ' this form.
            System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False

            If SetupPuertoSerie() Then

                BuffCantidad.Text = SerialPort1.ReadExisting().Trim
                Return True
            Else
                MsgBox("No se puede leer desde la Balanza.")
                BuffCantidad.Focus()
                Return False
            End If


        Catch e As Exception

            MsgBox(e.Message)
            MsgBox("No se puede leer desde la Balanza.")
            BuffCantidad.Focus()
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Applies every saved serial setting and opens the port, returning False with a critical
    ''' message on any failure, such as a bad port name, a port in use or an invalid value.
    ''' </summary>
    Function SetupPuertoSerie() As Boolean

        Try
            With SerialPort1 ' Si esta abierto la cierro
                ' Closing first is needed because PortName cannot be changed on an open port; it
                ' also drops any data buffered by a previous open.
                If .IsOpen Then
                    .Close()
                End If

                .PortName = My.Settings.PuertoSerieBalaza
                ' CInt makes a non-numeric saved speed throw, which ends in the Catch.
                .BaudRate = CInt(My.Settings.VelocidadSerieBalanza)
                .DataBits = My.Settings.Bits
                .StopBits = My.Settings.BitsParada
                .Parity = My.Settings.Paridad
                .DtrEnable = My.Settings.DTR
                .Handshake = My.Settings.Conexión
                .ReadBufferSize = My.Settings.TBL
                .WriteBufferSize = My.Settings.TBE
                .ReadTimeout = My.Settings.TL
                .WriteTimeout = My.Settings.TE
                ' Encoding.Default is the system's ANSI code page, which ReadExisting uses to turn
                ' bytes into text.
                .Encoding = System.Text.Encoding.Default

                .Open()

            End With
            Return True

        Catch ex As Exception

            MsgBox("Error al abrir el puerto serial: " & ex.Message, MsgBoxStyle.Critical)

            Return False

        End Try

    End Function


    ''' <summary>
    ''' Persists the checkbox state at once so it survives restarts, then returns focus to barcode
    ''' entry.
    ''' </summary>
    Private Sub PararEnPrecios_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PararEnPrecios.CheckedChanged

        If PararEnPrecios.Checked = True Then
            My.Settings.PararEnPrecios = True
        Else
            My.Settings.PararEnPrecios = False

        End If

        My.Settings.Save()

        CodigoBarras.Focus()

    End Sub

    Private Sub USADolar_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles USADolar.Enter

        USADolar.SelectAll()

    End Sub

    ''' <summary>
    ''' Enter only moves focus; the value is saved as it is typed, in USADolar_TextChanged.
    ''' </summary>
    Private Sub USADolar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles USADolar.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            CodigoBarras.Focus()
        End If

    End Sub

    Private Sub USADolar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles USADolar.MouseClick

        USADolar.SelectAll()

    End Sub

    Private Sub USADolar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles USADolar.MouseDown

        USADolar.SelectAll()

    End Sub

    ''' <summary>
    ''' Saves the dollar rate on every valid edit. When validation fails on an empty box, the saved
    ''' rate is written back, which raises this handler again. Errors such as a CDec failure are
    ''' swallowed, so typing is never interrupted.
    ''' </summary>
    Private Sub USADolar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USADolar.TextChanged

        Try
            Dim resu As Boolean = vali.ValidaDbPos(USADolar)
            If resu = False Then
                If USADolar.Text = "" Then
                    USADolar.Text = My.Settings.USADolares
                End If
            End If
            If resu Then
                My.Settings.USADolares = CDec(USADolar.Text)
                My.Settings.Save()
            End If
        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' The button only opens the print dialog; the pages themselves come from
    ''' ImprimirPresupuesto_PrintPage.
    ''' </summary>
    Private Sub JRBtnNet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JRBtnNet1.Click
        Imprimirpresupuestos()
    End Sub


    Private Sub Porcentaje_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Porcentaje.MouseDown
        Porcentaje.SelectAll()
    End Sub


    ''' <summary>
    ''' PrintDocument calls this once per page. Each call redraws the header, draws grid rows from
    ''' linea until the page fills, and sets HasMorePages to ask for another call.
    ''' </summary>
    Private Sub ImprimirPresupuesto_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirPresupuesto.PrintPage

        Const margen As Integer = 5
        Try

            Dim yPos As Single = e.MarginBounds.Top

            ' count stays 0, so the header block below runs on every page.
            Dim count As Integer = 0


            Dim flag As Boolean = False
            Dim dtConfigComercio() As DataRow = Nothing
            Dim altoHojaMaximo As Integer
            Dim anchoHojaMaximo As Integer


            ' Page size in hundredths of an inch, minus the margen of 5. The boxes start at x 20
            ' and are 40 narrower, e.g. Letter width 850 gives 845 and boxes from 20 to 825.
            anchoHojaMaximo = e.PageSettings.Bounds.Width - margen
            altoHojaMaximo = e.PageSettings.Bounds.Height - margen


            Dim BLACKBrush As New SolidBrush(Color.Black)

            Dim fuente8Normal As New Font("arial", 8, FontStyle.Regular)
            Dim fuente8Bold As New Font("arial", 8, FontStyle.Bold)
            Dim fuente12Bold As New Font("arial", 12, FontStyle.Bold)
            Dim fuente8bolditalic As New Font("arial", 8, FontStyle.Bold)
            ' One line height is used for every text row; the yPos steps below are multiples of
            ' it.
            Dim altoFuente As Single = fuente8bolditalic.GetHeight(e.Graphics)


            If (count = 0) Then

                ' Company details are reloaded from the database for each page.
                ConfigComerciodbDatatable.Clear()
                ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)
                Try
                    dtConfigComercio = ConfigComerciodbDatatable.Select
                Catch ex As Exception


                End Try

                Dim Logo As Image = Nothing


                ' The image file takes priority when the setting is on; otherwise a saved text
                ' logo is drawn in its saved font and colour, or else the program name.
                If My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp") = True Then
                    Logo = Image.FromFile(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")
                    If Not IsNothing(Logo) Then
                        e.Graphics.DrawImage(Logo, 20, 20, 300, 80)

                    End If
                Else
                    If My.Settings.Logo <> "" And Not IsNothing(My.Settings.FuenteLogo) Then
                        Dim BrushLogo As SolidBrush = New SolidBrush(My.Settings.ColorLogoFore)
                        e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, BrushLogo, 35, 35)
                    Else
                        e.Graphics.DrawString(NOMBREPrograma, fuente12Bold, BLACKBrush, 40, 40)
                        yPos += altoFuente

                    End If

                End If

                ' yPos is reset to 40 here whichever logo branch ran.
                yPos = 40

                e.Graphics.DrawString("PRESUPUESTO", fuente12Bold, BLACKBrush, 500, yPos)

                ' The title takes four line heights; the sale number, date, tax IDs and page
                ' number follow at x 500.
                yPos += 4 * altoFuente
                e.Graphics.DrawString("Caja Nº " & CStr(NroCaja) & "  " & NumeroVenta.Texto, fuente8Normal, BLACKBrush, 500, yPos)
                yPos += altoFuente

                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), fuente8Normal, BLACKBrush, 500, yPos)
                yPos += altoFuente
                ' dtConfigComercio(0) needs at least one configuration row; with none, indexing
                ' throws and the Catch ends printing with a message.
                e.Graphics.DrawString("Nro CUIT:" & dtConfigComercio(0)("NroDeCUIT").ToString(), fuente8bolditalic, Brushes.Black, 500, yPos)
                yPos += altoFuente
                e.Graphics.DrawString("Ing. Brutos:" & dtConfigComercio(0)("NroIngresosBrutos").ToString(), fuente8bolditalic, Brushes.Black, 500, yPos)
                yPos += altoFuente
                e.Graphics.DrawString("Cond. IVA:" & dtConfigComercio(0)("CondIVA").ToString(), fuente8bolditalic, Brushes.Black, 500, yPos)
                yPos += altoFuente
                e.Graphics.DrawString("Página Nro:" & nroPagina, fuente8bolditalic, Brushes.Black, 500, yPos)
                ' Steps back four lines so the left-hand company details share rows with the
                ' right-hand ones: title at 40, caja at 40+4h, date at 40+5h, so the company name
                ' lines up with the date.
                yPos -= 4 * altoFuente


                e.Graphics.DrawString(dtConfigComercio(0)("RazonSocial").ToString(), fuente8bolditalic, Brushes.Black, 35, yPos)
                yPos += altoFuente
                e.Graphics.DrawString(dtConfigComercio(0)("Direccion").ToString(), fuente8bolditalic, Brushes.Black, 35, yPos)
                yPos += altoFuente
                e.Graphics.DrawString("(" & dtConfigComercio(0)("CodPostal").ToString() & ") " & dtConfigComercio(0)("Localidad").ToString() & " " & dtConfigComercio(0)("Provincia").ToString(), fuente8bolditalic, Brushes.Black, 35, yPos)
                yPos += altoFuente

                e.Graphics.DrawString("Tél: " & dtConfigComercio(0)("Telefono").ToString(), fuente8bolditalic, Brushes.Black, 35, yPos)
                yPos += altoFuente

                e.Graphics.DrawString("Email: " & dtConfigComercio(0)("Email").ToString(), fuente8bolditalic, Brushes.Black, 35, yPos)


                ' The boxes and shaded bars are skipped for dot-matrix printing, and the text
                ' positions stay the same. The header box spans y 20 to 170, two 60-high bands
                ' reach 290, the column-title bar runs from 290 to 310, and a 150-high footer ends
                ' 20 above altoHojaMaximo.
                If Not My.Settings.MatrizPuntosTickets Then
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, anchoHojaMaximo - 40, 150)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, anchoHojaMaximo - 40, 60)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, anchoHojaMaximo - 40, 60)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, anchoHojaMaximo - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, anchoHojaMaximo - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, altoHojaMaximo - 170, anchoHojaMaximo - 40, 150)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, altoHojaMaximo - 80, anchoHojaMaximo - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, altoHojaMaximo - 80, anchoHojaMaximo - 40, 20)

                    e.Graphics.DrawRectangle(Pens.Black, anchoHojaMaximo - 220, altoHojaMaximo - 170, 100, 110)
                End If

                ' Column titles sit in the shaded bar at 290; rows start two line heights lower.
                yPos = 295
                e.Graphics.DrawString("Cant.", fuente8Bold, BLACKBrush, 35, yPos)
                e.Graphics.DrawString("Descripcion", fuente8Bold, BLACKBrush, 130, yPos)
                e.Graphics.DrawString("Cod.", fuente8Bold, BLACKBrush, 420, yPos)
                e.Graphics.DrawString("Precio Unitario", fuente8Bold, BLACKBrush, 520, yPos)
                e.Graphics.DrawString("Total", fuente8Bold, BLACKBrush, 620, yPos)
                yPos += altoFuente
                yPos += altoFuente

            End If
            ' X starts at linea, so a later page resumes at the first row not yet printed.
            For X = linea To DataGrid1.RowCount - 1

                e.HasMorePages = False

                If Not My.Settings.MatrizPuntosTickets Then

                    e.Graphics.DrawRectangle(Pens.Black, 20, yPos, anchoHojaMaximo - 40, 13)
                End If
                ' Only the first four characters of the quantity are printed, e.g. "12.500" prints
                ' as "12.5".
                e.Graphics.DrawString(Mid(Convert.ToString(DataGrid1.Rows(X).Cells("Cantidad").Value), 1, 4), fuente8bolditalic, BLACKBrush, 35, yPos)
                e.Graphics.DrawString(Mid(Convert.ToString(DataGrid1.Rows(X).Cells("Descripcion").Value).ToLower, 1, 50), fuente8bolditalic, BLACKBrush, 130, yPos)
                e.Graphics.DrawString(Convert.ToString(DataGrid1.Rows(X).Cells("codBarras").Value), fuente8bolditalic, BLACKBrush, 420, yPos)
                e.Graphics.DrawString(String.Format("{0:0.00}", DataGrid1.Rows(X).Cells("PrecioUnitario").Value), fuente8bolditalic, BLACKBrush, 520, yPos)
                ' The Total column prints CodPrecio from its fourth character on, e.g. "ABC123"
                ' prints as "123".
                e.Graphics.DrawString(Mid(Convert.ToString(DataGrid1.Rows(X).Cells("CodPrecio").Value), 4, Convert.ToString(DataGrid1.Rows(X).Cells("CodPrecio").Value).Length), fuente8bolditalic, BLACKBrush, 620, yPos)
                linea += 1
                yPos += altoFuente

                ' Stops 100 units above the bottom margin to keep clear of the footer. For
                ' example, with MarginBounds.Bottom at 1000 and a 13-unit line, rows start at 321
                ' and continue until yPos reaches 906, which is 45 rows.
                If yPos >= e.MarginBounds.Bottom - 100 Then
                    flag = True
                    Exit For
                End If
            Next


            ' After the last row, another copy starts by resetting linea and the page number while
            ' copias is below the requested Copies; copias is set back to 1 at the end of each
            ' job.
            If linea >= DataGrid1.RowCount And copias < Me.ImprimirPresupuesto.PrinterSettings.Copies Then

                copias += 1
                linea = 0
                nroPagina = 1
                flag = True

            End If

            If flag Then

                ' Asking for another page makes PrintDocument call this handler again with a fresh
                ' Graphics.
                e.HasMorePages = True
                nroPagina = nroPagina + 1
                Exit Sub
            End If

            ' On the last page of the last copy, the state is reset so the next job starts clean,
            ' and only this page gets the item count and total.
            e.HasMorePages = False
            linea = 0
            copias = 1
            nroPagina = 1


            yPos += 910

            ' The count and total are placed from the page's bottom-right corner, 80 units up,
            ' inside the shaded bottom bar.
            e.Graphics.DrawString(ContadorArticulos.Texto.ToString(), fuente8bolditalic, BLACKBrush, e.PageBounds.Width - 220, e.PageBounds.Height - 80)
            e.Graphics.DrawString(Totalizador.Texto.ToString(), fuente8bolditalic, BLACKBrush, e.PageBounds.Width - 125, e.PageBounds.Height - 80)



        Catch ex As Exception
            ' Any error ends the job instead of requesting more pages; linea is reset by
            ' Imprimirpresupuestos before the next job.
            e.HasMorePages = False
            MsgBox(ex.Message)
        End Try


    End Sub


    Private Sub CodigoOperacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CodigoOperacion.SelectedIndexChanged

    End Sub

    Private Sub CodigoOperacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CodigoOperacion.Click
        CodigoBarras.Focus()
    End Sub

    Private Sub CodigoOperacion_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CodigoOperacion.MouseClick

    End Sub

    ''' <summary>
    ''' Sel is 4 only while ItemSel is shown and is cleared afterwards; Salida and NroItem are read
    ''' once the dialog has closed and been disposed.
    ''' </summary>
    Private Sub BuscarCliente_Click(sender As Object, e As EventArgs) Handles BuscarCliente.Click


        If Not BuscarCliente.Enabled Then
            Exit Sub
        End If

        Sel = 4

        ItemSel.ShowDialog()
        ItemSel.Dispose()
        Sel = 0

        If Salida Then
            CodigoCliente.Text = NroItem
            ' Simulates Enter on the code box, so a chosen code goes through the same lookup as a
            ' typed one.
            CodigoCliente_KeyPress(CodigoCliente, New KeyPressEventArgs(Chr(Keys.Enter)))
        End If

        CodigoBarras.Focus()

    End Sub

    Private Sub CodigoCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CodigoCliente.KeyPress



        ' Character code 13 is a carriage return, which is what the Enter key produces.
        Dim cod As Integer = Asc(e.KeyChar)

        If cod = 13 Then

            CargarCliente()
            CodigoBarras.Focus()

        End If

    End Sub


    ''' <summary>
    ''' Runs only when the Nivel setting is 2; otherwise no field changes. An empty code clears the
    ''' customer fields and selects the first price list, while an unknown code clears them and
    ''' leaves no list selected (-1).
    ''' </summary>
    Sub CargarCliente()

        Try

            Dim ClientesdbAdapter As New OleDbDataAdapter("Select * from Clientes order by codigo", dbConnection)

            Dim ClientesdbDataTable As New DataTable

            If My.Settings.Nivel = 2 Then

                ' The whole Clientes table is loaded here, and loaded again below once a code is
                ' present, so each lookup reads every customer.
                ClientesdbAdapter.Fill(ClientesdbDataTable)

                If CodigoCliente.Text = "" Then
                    Cliente.Text = ""
                    DocumCliente.Text = ""
                    Deuda.Text = ""
                    DeudaTotal.Text = ""
                    ListaPrecios.SelectedIndex = 0
                    CodigoCliente.SelectAll()
                    CodigoCliente.Focus()
                    Exit Sub
                End If


                ClientesdbDataTable.Clear()
                ClientesdbAdapter.Fill(ClientesdbDataTable)
                ' Making Codigo the primary key is what lets Rows.Find search by it; Find returns
                ' Nothing when no row has that key.
                Dim pk(1) As DataColumn
                Dim findTheseVals As DataRow
                pk(0) = ClientesdbDataTable.Columns("Codigo")
                ClientesdbDataTable.PrimaryKey = pk
                With ClientesdbDataTable.Rows
                    findTheseVals = .Find(CodigoCliente.Text)
                End With

                If Not IsNothing(findTheseVals) Then
                    Cliente.Text = ""
                    DocumCliente.Text = ""
                    Deuda.Text = ""
                    DeudaTotal.Text = ""


                    With findTheseVals
                        Cliente.Text = .Item("Nombre").ToString
                        DocumCliente.Text = .Item("TipoDocumento").ToString & " " & .Item("NroDocumento").ToString

                        If Not IsDBNull(.Item("ListaPrecios")) Then
                            ' The saved value is used directly as the list index, so it must fall
                            ' within the ListaPrecios items, or the assignment throws into the
                            ' Catch.
                            ListaPrecios.SelectedIndex = .Item("ListaPrecios")
                        Else
                            ListaPrecios.SelectedIndex = 0
                        End If

                        If Not IsDBNull(.Item("Saldo")) Then
                            ' A null balance counts as zero.
                            SaldoCuenta = CDec(.Item("Saldo"))
                        Else
                            SaldoCuenta = 0
                        End If

                        Deuda.Text = Format(SaldoCuenta, "C" & D)

                    End With


                    If Cliente.Text <> "" Or DocumCliente.Text <> "" Then
                        ' Total debt is the stored balance plus RegPrecioTotalVentas, e.g. 1500 +
                        ' 250 shows as 1750 in currency format.
                        DeudaTotal.Text = Format(SaldoCuenta + RegPrecioTotalVentas, "C" & D)
                    End If


                Else

                    Cliente.Text = ""
                    DocumCliente.Text = ""
                    Deuda.Text = ""
                    DeudaTotal.Text = ""
                    ListaPrecios.SelectedIndex = -1
                    CodigoCliente.SelectAll()
                    CodigoCliente.Focus()

                End If


            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Opening customer management requires a seller login whenever the Vendedores table has any
    ''' rows; with none, a message is shown and the dialog still opens.
    ''' </summary>
    Private Sub CmdAdd_Click(sender As Object, e As EventArgs) Handles CmdAdd.Click


        CambiarCursor()

        Dim VendedoresdbAdapter As New OleDbDataAdapter("Select * from Vendedores order by Nombre", dbConnection)
        Dim VendedoresdbDataTable As New DataTable

        VendedoresdbAdapter.Fill(VendedoresdbDataTable)

        If VendedoresdbDataTable.Rows.Count > 0 Then
            Termina = False
            LoginForm.Dispose()
            LoginForm.ShowDialog()
            CodigoBarras.Focus()
            If Termina Then Exit Sub

            Dim Nombre As String = LoginForm.UsernameTextBox.Text
            Dim Password As String = LoginForm.PasswordTextBox.Text


            VendedoresdbDataTable.Clear()

            ' The same adapter is reused with a filtered query. OleDb binds the ? placeholders by
            ' position, so the name parameter must be added before the password.
            VendedoresdbAdapter.SelectCommand.CommandText = "Select * from Vendedores Where Nombre=? and Contraseña=?"
            VendedoresdbAdapter.SelectCommand.Parameters.Add("@PassNombre", OleDbType.WChar, 50).Value = Nombre
            VendedoresdbAdapter.SelectCommand.Parameters.Add("@PassContraseña", OleDbType.WChar, 50).Value = Password

            VendedoresdbAdapter.Fill(VendedoresdbDataTable)


            Try
                ' The first matching row's column at index 8 must equal the typed password. With
                ' no matching row, Rows(0) throws, which ends in the same message.
                If LoginForm.PasswordTextBox.Text <> VendedoresdbDataTable.Rows(0)(8).ToString Then
                    MsgBox("¡Contraseña Erronea intente de nuevo!")
                    CodigoBarras.Focus()
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox("¡Contraseña Erronea intente de nuevo!")
                CodigoBarras.Focus()
                Exit Sub
            End Try


        Else
            MsgBox("¡No hay Vendedores Registrados!")

        End If

        LoginForm.Dispose()

        ' ShowDialog cannot be called on a form that is already visible, so it is hidden first,
        ' then passed to QuitarMdiParent before being shown modally.
        ABMClientes.Visible = False
        QuitarMdiParent(ABMClientes)
        ABMClientes.ShowDialog()

        ABMClientes.Dispose()
        MOk()

        CodigoBarras.Focus()


    End Sub

    Private Sub ListaPrecios_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListaPrecios.SelectedIndexChanged
        CodigoBarras.Focus()
    End Sub

    Private Sub CodigoCliente_TextChanged(sender As Object, e As EventArgs) Handles CodigoCliente.TextChanged

        ' The result of vali.ValidaEn is stored in the form field Res on every edit of the code.
        Res = vali.ValidaEn(CodigoCliente)

    End Sub

    ''' <summary>
    ''' Persists the prices-in-dollars choice at once; unlike PararEnPrecios, focus is left where it
    ''' is.
    ''' </summary>
    Private Sub Dolares_CheckedChanged(sender As Object, e As EventArgs) Handles Dolares.CheckedChanged

        If Dolares.Checked = True Then

            My.Settings.PreciosEnDolares = True

        Else
            My.Settings.PreciosEnDolares = False

        End If

        My.Settings.Save()

    End Sub

End Class
