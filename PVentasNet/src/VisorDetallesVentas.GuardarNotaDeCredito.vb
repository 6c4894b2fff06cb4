' Writes a credit note for a sale to the database and supplies the data used to print it. Payment
' rows go into Pagos as negative amounts, or have their totals reduced. Returned article lines go
' into Historico with the operation reversed, and the returned units are added back to Articulos
' stock. Client and shop data, each with its IVA description, are read from their tables. All
' writers share InicioCarga.dbConnection: the two Pagos writers open and close it themselves, so
' it must be closed when they are called, while the history and stock writers expect it already
' open. Each writer asks the user whether to retry after an error.
Imports System.Data.OleDb
Partial Public Class VisorDetallesVentas
    Inherits System.Windows.Forms.Form

    '-Guardar Documentos en la Tabla Pagos-
    Public Sub GuardarDocumentosNotaDeCredito(ByVal j As Integer, ByVal CodigoVenta As Integer, ByVal FechaRegistro As Date, ByVal CodCliente As Integer, ByVal CantDevuelta As Single, ByVal PagoTotalDevuelto As Decimal)
        '==================================================================================================================
        '                                   GUARDAR EN LA TABLA PAGOS LOS ARTICULOS
        '==================================================================================================================
        Dim Terminado As Boolean
        ' Keeps trying the insert until one succeeds or the user answers No. Terminado starts
        ' False, so the body always runs at least once. One call writes one Pagos row for the
        ' payment at index j of Tpago, with the returned total stored as a negative amount.
        Do Until Terminado
            Try
                Dim cmd As New OleDbCommand
                ' Only payment types 1 and 3 can carry change. Zeroing Vuelto once the row is saved
                ' keeps the change from being written twice when this runs once per payment.
                If (Tpago(j) = 1 Or Tpago(j) = 3) And Vuelto > 0 Then
                    VueltoEfectivo = Vuelto
                Else
                    VueltoEfectivo = 0
                End If


                ' OleDb ignores the parameter names and binds by position, so the Add calls below
                ' must follow the column order of this VALUES list.
                cmd.CommandText = "INSERT INTO Pagos (CodVenta, Fecha, Venta, Recargo, Bonificacion, DevEnvases, Totalventa, CodTipoPago, Pago, vuelto, CodCliente, CantArticulos, NroCaja, CodVendedor, NroTicket, CodTipoFactura) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,? )"
                ' CodTipoFactura is a field of the form, so after this call it holds 9 for any
                ' other code that reads it.
                CodTipoFactura = 9

                cmd.Parameters.Clear()
                cmd.Parameters.Add("@CodVenta", OleDbType.Integer).Value = CodigoVenta
                cmd.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaRegistro
                ' Example: a return of 120.50 is written as -120.50 in Venta, Totalventa and Pago,
                ' while Recargo, Bonificacion and DevEnvases are 0.
                cmd.Parameters.Add("@Venta", OleDbType.Currency).Value = -PagoTotalDevuelto
                cmd.Parameters.Add("@Recargo", OleDbType.Currency).Value = 0
                cmd.Parameters.Add("@Bonificacion", OleDbType.Currency).Value = 0
                cmd.Parameters.Add("@DevEnvases", OleDbType.Currency).Value = 0
                cmd.Parameters.Add("@TotVenta", OleDbType.Currency).Value = -PagoTotalDevuelto
                cmd.Parameters.Add("@CodTipoPago", OleDbType.SmallInt).Value = Tpago(j)
                cmd.Parameters.Add("@Pago", OleDbType.Currency).Value = -PagoTotalDevuelto
                cmd.Parameters.Add("@vuelto", OleDbType.Currency).Value = VueltoEfectivo
                cmd.Parameters.Add("@CodCliente", OleDbType.SmallInt).Value = CodCliente
                cmd.Parameters.Add("@CantArticulos", OleDbType.Single).Value = CantDevuelta
                ' Val reads the leading number of the box text and gives 0 when the text has none.
                cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = Val(Cajas.Text)
                cmd.Parameters.Add("@CodVendedor", OleDbType.SmallInt).Value = InicioCarga.NroVendedor
                ' The ticket number is the sale code written as text.
                cmd.Parameters.Add("@NroTicket", OleDbType.WChar, 20).Value = CodigoVenta.ToString
                cmd.Parameters.Add("@CodTipoFactura", OleDbType.Integer).Value = CodTipoFactura
                cmd.Connection = InicioCarga.dbConnection
                InicioCarga.dbConnection.Open()
                cmd.ExecuteNonQuery()
                ' Runs only after the insert succeeded, so a failed attempt keeps Vuelto and the
                ' retry writes the same change again.
                If VueltoEfectivo > 0 Then Vuelto = 0
                InicioCarga.dbConnection.Close()
                cmd.Dispose()
                Terminado = True
            Catch ex As Exception
                ' Closing here lets the next attempt's Open succeed, because Open throws on a
                ' connection that is already open. The two database update routines then run on
                ' both connections before the user is asked.
                InicioCarga.dbConnection.Close()
                MsgBox(ex.Message)
                InicioCarga.ActualizarBasedeDatosSQL(InicioCarga.dbConnection)
                InicioCarga.ActualizarBasedeDatosSQL2(InicioCarga.dbConnection2)
                Terminado = False
                Dim reintentar As MsgBoxResult
                reintentar = MsgBox("Error al guardar Pagos, ¿Reintentar?", MsgBoxStyle.YesNo, Nothing)
                If reintentar = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
        Loop
    End Sub
    '--------Reimpresión-----------
    Private Sub ImprimirNCA_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirNCA.PrintPage
        ' Both print documents, this one and ImprimirNBCX, draw their pages with the same routine.
        ImprimeABCXNotaDeCredito(e)
    End Sub

    ''' <summary>
    ''' Loads the whole Clientes table, keys it on Codigo and finds the client by code. When no row
    ''' matches, every ByRef argument keeps the value it came in with. On a match the client fields
    ''' are copied, and the CondicionIVA text is then looked up in IVAComprador to fill Descripcion
    ''' and CodImp. Errors are shown in two message boxes and not passed on, so fields assigned
    ''' before the error stay set.
    ''' </summary>
    Public Sub BuscarCliente(ByVal Codigo As Integer, ByRef Nombre As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String, ByRef NroIngBrutos As String, ByRef Email As String, ByRef LimiteDeCredito As String, ByRef Saldo As String, ByRef FechaSaldo As String, ByRef DatosDelTitular As String, ByRef TipoDocumento As String, ByRef NroDocumento As String, ByRef CuentaCorriente As Boolean, ByRef Mayorista As Boolean, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim clientedbAdapter As New OleDbDataAdapter("Select * from Clientes order by codigo", InicioCarga.dbConnection)
        Dim clientedbDataRow As DataRow
        Dim clientedbDataTable As New DataTable()
        Dim clientedbDataColumn(1) As DataColumn

        Try
            clientedbDataTable.Clear()
            clientedbAdapter.Fill(clientedbDataTable)
            clientedbDataColumn(0) = clientedbDataTable.Columns("Codigo")
            ' Rows.Find needs a primary key, so Codigo is made the key before searching.
            clientedbDataTable.PrimaryKey = clientedbDataColumn
            With clientedbDataTable.Rows
                clientedbDataRow = .Find(Codigo)
            End With
            If Not (IsNothing(clientedbDataRow)) Then
                With clientedbDataRow
                    ' The text columns are read with ToString, so a null one gives an empty string.
                    ' A DBNull in a column not read with ToString makes its assignment throw.
                    Nombre = .Item("Nombre").ToString
                    Domicilio = .Item("Domicilio").ToString
                    Localidad = .Item("Localidad").ToString
                    Provincia = .Item("Provincia").ToString
                    Telefono = .Item("Telefono").ToString
                    CondicionIVA = .Item("CondicionIVA").ToString
                    NroIngBrutos = .Item("NroIngBrutos").ToString
                    NroCUIT = .Item("NroCUIT").ToString
                    LimiteDeCredito = .Item("LimiteDeCredito")
                    Saldo = .Item("Saldo")
                    FechaSaldo = .Item("FechaSaldo").ToString
                    DatosDelTitular = .Item("DatosDelTitular").ToString
                    TipoDocumento = .Item("TipoDocumento").ToString
                    NroDocumento = .Item("NroDocumento").ToString
                    CuentaCorriente = .Item("CuentaCorriente")
                    Mayorista = .Item("Mayorista")
                    Email = .Item("Email").ToString
                    Observaciones = .Item("Observaciones").ToString
                    Dim ivadbAdapter As New OleDbDataAdapter("Select * from IVAComprador order by codigo", InicioCarga.dbConnection)
                    Dim ivadbDataRow As DataRow
                    Dim ivadbDataTable As New DataTable()
                    Dim ivadbDataColumn(1) As DataColumn

                    ivadbDataTable.Clear()
                    ivadbAdapter.Fill(ivadbDataTable)
                    ivadbDataColumn(0) = ivadbDataTable.Columns("Codigo")
                    ivadbDataTable.PrimaryKey = ivadbDataColumn

                    With ivadbDataTable.Rows
                        ' Find converts the CondicionIVA text to the type of the Codigo column.
                        ' When no IVA row matches, Descripcion and CodImp keep their values.
                        ivadbDataRow = .Find(CondicionIVA)
                    End With
                    If Not (IsNothing(ivadbDataRow)) Then
                        With ivadbDataRow
                            Descripcion = .Item("Descripcion").ToString
                            CodImp = .Item("CodImp")
                        End With
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos Clientes")
        End Try


    End Sub


    ''' <summary>
    ''' Reads the ConfigComercio rows whose RazonSocial equals InicioCarga.NOMBRERegistro and copies
    ''' the first one into the ByRef arguments. It then looks CondIVA up in IVAVendedor for
    ''' Descripcion and CodImp. With no matching row nothing is assigned, and errors are shown but
    ''' not passed on.
    ''' </summary>
    Public Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)

        Dim comercioAdapter As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", InicioCarga.dbConnection)
        Dim comercioDataTable As New DataTable()

        Try
            ' This filtered adapter replaces the unfiltered one made above, which is never filled.
            comercioAdapter = New OleDbDataAdapter("Select * from ConfigComercio Where RazonSocial=? order by RazonSocial", InicioCarga.dbConnection)
            comercioAdapter.SelectCommand.Parameters.Clear()
            comercioAdapter.SelectCommand.Parameters.Add("@RazonSocial", OleDbType.WChar, 255).Value = InicioCarga.NOMBRERegistro
            comercioDataTable.Clear()
            comercioAdapter.Fill(comercioDataTable)
            If comercioDataTable.Rows.Count > 0 Then
                ' Only DigitosInicioCodLocal is read with ToString. A DBNull in any other column
                ' makes its assignment throw, which stops the copy there and shows the error
                ' messages.
                Razonsocial = comercioDataTable.Rows(0).Item("RazonSocial")
                Direccion = comercioDataTable.Rows(0).Item("Direccion")
                Localidad = comercioDataTable.Rows(0).Item("Localidad")
                Provincia = comercioDataTable.Rows(0).Item("Provincia")
                CodPostal = comercioDataTable.Rows(0).Item("CodPostal")
                Telefono = comercioDataTable.Rows(0).Item("Telefono")
                CondIVA = comercioDataTable.Rows(0).Item("CondIVA")
                NroDeCUIT = comercioDataTable.Rows(0).Item("NroDeCUIT")
                NroIngresosBrutos = comercioDataTable.Rows(0).Item("NroIngresosBrutos")
                Email = comercioDataTable.Rows(0).Item("Email")
                Sucursal = comercioDataTable.Rows(0).Item("Sucursal")
                DigitosInicioCodLocal = comercioDataTable.Rows(0).Item("DigitosInicioCodLocal").ToString

                Dim ivadbAdapter As New OleDbDataAdapter("Select * from IVAVendedor order by Codigo", InicioCarga.dbConnection)
                Dim ivadbDataRow As DataRow
                Dim ivadbDataTable As New DataTable()
                Dim ivadbDataColumn(1) As DataColumn

                ivadbDataTable.Clear()
                ivadbAdapter.Fill(ivadbDataTable)
                ivadbDataColumn(0) = ivadbDataTable.Columns("Codigo")
                ivadbDataTable.PrimaryKey = ivadbDataColumn
                With ivadbDataTable.Rows
                    ' As in BuscarCliente, Find converts the CondIVA text to the key column's
                    ' type, and no match leaves Descripcion and CodImp unchanged.
                    ivadbDataRow = .Find(CondIVA)
                End With
                If Not (IsNothing(ivadbDataRow)) Then
                    With ivadbDataRow
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos de Comercio")
        End Try

    End Sub
    ''' <summary>
    ''' Returns the client's balance, or 0 when Saldo is DBNull. A missing client or an exception
    ''' also yields 0, because falling off the end of a Decimal function returns its default.
    ''' With Relanzar the exception is thrown again instead, so a caller that stores a balance
    ''' does not take a failed read for 0; the tickets keep printing with 0.
    ''' </summary>
    Public Function SaldoCliente(ByVal CodCliente As Integer, Optional ByVal Relanzar As Boolean = False) As Decimal
        Try
            ' ClientesdbDatatable, ClientesdbAdapter and ClientesdbDataRow are form fields, so
            ' this call replaces the table's contents and leaves ClientesdbDataRow on the found
            ' row, or Nothing, for other code. Clearing before each Fill keeps rows from being
            ' appended to earlier ones.
            ClientesdbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)
            ClientesdbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)

            Dim ClientesdbDataColumn(1) As DataColumn
            ClientesdbDataColumn(0) = ClientesdbDatatable.Columns("Codigo")
            ' The key is set on each call so that Find works on the refilled table.
            ClientesdbDatatable.PrimaryKey = ClientesdbDataColumn
            With ClientesdbDatatable.Rows
                ClientesdbDataRow = .Find(CodCliente)
            End With
            If Not (IsNothing(ClientesdbDataRow)) Then
                With ClientesdbDataRow
                    If Not IsDBNull(.Item("Saldo")) Then
                        ' The Object value is converted to Decimal on return.
                        Return .Item("Saldo")
                    Else
                        Return 0
                    End If

                End With
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            If Relanzar Then Throw
        End Try
    End Function
    ''' <summary>
    ''' Rewrites every Pagos row matching the sale code, date and client, subtracting Monto from the
    ''' amounts held for payment J in Ventas2, TotalVentas and Pagos. CantArticulos is replaced by
    ''' TotalArticulos, not reduced. Like the insert above, it opens and closes the shared
    ''' connection itself and retries when the user asks.
    ''' </summary>
    Public Sub RestarMontoyUnidadesAPagos(ByVal CodigoVenta As Integer, ByVal J As Integer, ByVal FechaRegistro As Date, ByVal CodCliente As Integer, ByVal Monto As Decimal, ByVal TotalArticulos As Single)
        Dim Terminado As Boolean
        Do Until Terminado
            Try
                Dim cmd As New OleDbCommand()
                ' DoEvents lets the form handle pending messages, such as repaints, before the
                ' command runs.
                Application.DoEvents()

                cmd.CommandText = "UPDATE Pagos SET  Venta=?, Totalventa=?, Pago=?, CantArticulos=? where (CodVenta=?) and (Fecha=?) and (CodCliente=?)"

                ' Example: Ventas2(J) of 100 with a Monto of 30 writes Venta 70. TotalVentas and
                ' Pagos are reduced in the same way.
                cmd.Parameters.Add("@Venta", OleDbType.Currency).Value = Ventas2(J) - Monto
                cmd.Parameters.Add("@TotVenta", OleDbType.Currency).Value = TotalVentas(J) - Monto
                cmd.Parameters.Add("@Pago", OleDbType.Currency).Value = Pagos(J) - Monto
                cmd.Parameters.Add("@CantArticulos", OleDbType.Single).Value = TotalArticulos

                ' The WHERE parameters come after the SET ones because the placeholders are bound
                ' by position.
                cmd.Parameters.Add("@CodVenta", OleDbType.Integer).Value = CodigoVenta
                cmd.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaRegistro
                cmd.Parameters.Add("@CodCliente", OleDbType.Integer).Value = CodCliente
                cmd.Connection = InicioCarga.dbConnection
                Application.DoEvents()
                InicioCarga.dbConnection.Open()
                cmd.ExecuteNonQuery()
                InicioCarga.dbConnection.Close()
                cmd.Dispose()
                Terminado = True
            Catch ex As Exception
                InicioCarga.dbConnection.Close()
                MsgBox(ex.Message)
                InicioCarga.ActualizarBasedeDatosSQL(InicioCarga.dbConnection)
                InicioCarga.ActualizarBasedeDatosSQL2(InicioCarga.dbConnection2)
                Terminado = False
                Dim reintentar As MsgBoxResult
                reintentar = MsgBox("Error al guardar Pagos, ¿Reintentar?", MsgBoxStyle.YesNo, Nothing)
                If reintentar = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
        Loop
    End Sub
    ''' <summary>
    ''' Inserts into Historico a reversed copy of row J of HistoricdbDatatable, with the returned
    ''' quantity as negative units and the operation code inverted. It neither opens nor closes the
    ''' connection, and ExecuteNonQuery needs an open one, so InicioCarga.dbConnection must already
    ''' be open when this is called.
    ''' </summary>
    Public Sub GuaradarHistoricoDeNotaDeCreditoDeArticulos(ByVal J As Integer, ByVal CodigoVenta As Integer, ByVal FechaRegistro As Date, ByVal CantidadDevuelta As Single)
        Dim cmd As OleDbCommand
        Dim CodOp As Char
        Dim Terminado As Boolean
        ' The quantity is negated once, before the loop, so a retry does not flip the sign back.
        CantidadDevuelta = -CantidadDevuelta
        Do Until Terminado
            Try
                ' A new command on each attempt keeps a retry from adding the parameters a second
                ' time to the same collection.
                Dim Dcmd As New OleDbCommand()
                Dcmd.CommandType = CommandType.Text
                cmd = Dcmd
                With HistoricdbDatatable
                    cmd.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaRegistro
                    cmd.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = .Rows(J).Item("CodBarras")
                    cmd.Parameters.Add("@CodSeccion", OleDbType.Integer).Value = .Rows(J).Item("CodSeccion")
                    cmd.Parameters.Add("@Descripcion", OleDbType.WChar, 100).Value = .Rows(J).Item("Descripcion")
                    cmd.Parameters.Add("@Porcentaje", OleDbType.Single).Value = .Rows(J).Item("Porcentaje")
                    cmd.Parameters.Add("@Stock", OleDbType.Single).Value = .Rows(J).Item("Stock")
                    cmd.Parameters.Add("@CodUnidad", OleDbType.Integer).Value = .Rows(J).Item("CodUnidad")
                    cmd.Parameters.Add("@Costo", OleDbType.Currency).Value = .Rows(J).Item("Costo")
                    cmd.Parameters.Add("@PrecioUnitario", OleDbType.Currency).Value = .Rows(J).Item("PrecioUnitario")
                    ' Units are negative in the reversed line, and PrecioVenta is too. For
                    ' example, a unit price of 25 with 2 returned gives Unidades -2 and
                    ' PrecioVenta -50.
                    ' The operation code is inverted so the history line undoes the original: '+'
                    ' and 'C' become '-', and '-' and 'B' become '+'. Any other code leaves CodOp
                    ' at its previous value.
                    Select Case CChar(UCase(.Rows(J).Item("CodOperacion")))
                        Case "+"c
                            CodOp = "-"c
                        Case "C"c
                            CodOp = "-"c
                        Case "-"c
                            CodOp = "+"c
                        Case "B"c
                            CodOp = "+"c

                    End Select
                End With

                cmd.Parameters.Add("@Unidades", OleDbType.Single).Value = CantidadDevuelta
                cmd.Parameters.Add("@PrecioVenta", OleDbType.Currency).Value = (HistoricdbDatatable.Rows(J).Item("PrecioUnitario") * CantidadDevuelta)
                ' TipoFactura, CodVendedor and CodCliente come from InicioCarga rather than from
                ' the copied history row. NroOrden and NroVenta are taken from the row.
                cmd.Parameters.Add("@TipoFactura", OleDbType.WChar, 20).Value = InicioCarga.TipoDocImpreso
                cmd.Parameters.Add("@CodOperacion", OleDbType.WChar, 1).Value = CodOp
                cmd.Parameters.Add("@TasaIVA", OleDbType.Single).Value = HistoricdbDatatable.Rows(J).Item("TasaIVA")
                cmd.Parameters.Add("@CodVendedor", OleDbType.Integer).Value = Val(InicioCarga.NroCodVendedor)
                cmd.Parameters.Add("@CodCliente", OleDbType.Integer).Value = InicioCarga.Cliente
                cmd.Parameters.Add("@NroOrden", OleDbType.Integer).Value = HistoricdbDatatable.Rows(J).Item("NroOrden")
                cmd.Parameters.Add("@NroVenta", OleDbType.Integer).Value = HistoricdbDatatable.Rows(J).Item("NroVenta")
                cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = Val(Cajas.Text)

                ' Setting the text after the parameters is allowed. What matters is that the order
                ' of the parameters matches this column list.
                cmd.CommandText = "INSERT INTO Historico (Fecha, CodBarras, CodSeccion, Descripcion, Porcentaje, Stock, CodUnidad, Costo, PrecioUnitario, Unidades, PrecioVenta, TipoFactura, CodOperacion, TasaIVA, CodVendedor, CodCliente,  NroOrden, NroVenta, NroCaja) VALUES ( ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

                cmd.Connection = InicioCarga.dbConnection
                cmd.ExecuteNonQuery()
                Terminado = True
            Catch ex As Exception
                MsgBox(ex.Message)
                Terminado = False
                Dim reintentar As MsgBoxResult
                reintentar = MsgBox("Error al guardar Historico de Ventas de Articulos Cotizacion ¿Reintentar?", MsgBoxStyle.YesNo, Nothing)
                If reintentar = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
        Loop

    End Sub
    ''' <summary>
    ''' Adds the quantity in grid row j back to the article's stock, but only when
    ''' InicioCarga.ActualizaStock is set; otherwise the loop ends at once. It reads the current
    ''' Stock, adds Cantidad and writes the sum, using the shared connection, which must already be
    ''' open.
    ''' </summary>
    Public Sub SumarStockDeArticulos(ByVal j As Integer, ByVal Digitos As Integer)
        Dim StockbdConsulta As String
        StockbdConsulta = "Select * from Articulos where codbarras=? order by codbarras"

        Dim dbCommand As OleDbCommand
        Dim Terminado As Boolean
        Dim Codigo As String
        Dim Stock As Single
        Dim rStock As OleDbDataReader

        Do Until Terminado
            Try
                If InicioCarga.ActualizaStock Then
                    With grdDataGridDetalles
                        Dim StockdbCommand As New OleDbCommand(StockbdConsulta, InicioCarga.dbConnection)
                        dbCommand = New OleDbCommand()
                        dbCommand.CommandType = CommandType.Text
                        ' Trim turns Digitos into text. A code that starts with those digits and
                        ' has at least 7 characters is looked up by its first 7 characters.
                        ' Example: with Digitos 20, "2012345001509" becomes "2012345". A code with
                        ' other leading digits is used whole.
                        If (.Rows(j).Cells("CodBarras").Value.StartsWith(Trim(Digitos))) And .Rows(j).Cells("CodBarras").Value.Length >= 7 Then
                            Codigo = .Rows(j).Cells("CodBarras").Value.Substring(0, 7)
                        Else
                            Codigo = .Rows(j).Cells("CodBarras").Value
                        End If

                        StockdbCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Codigo
                        rStock = StockdbCommand.ExecuteReader()
                        ' Only the first matching row is read.
                        rStock.Read()
                        Stock = rStock.Item("Stock")
                        ' The reader is closed before the update because the connection cannot run
                        ' another command while a reader is open on it.
                        rStock.Close()
                        dbCommand.CommandText = "UPDATE Articulos SET Stock=? WHERE CodBarras = ?"
                        dbCommand.Parameters.Clear()
                        ' Example: a Stock of 10 with a returned Cantidad of 2 writes 12.
                        dbCommand.Parameters.Add("@Stock", OleDbType.Single).Value = Stock + CSng(.Rows(j).Cells("Cantidad").Value)
                        dbCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Codigo
                        dbCommand.Connection = InicioCarga.dbConnection
                        dbCommand.ExecuteNonQuery()
                    End With
                End If
                Terminado = True
            Catch ex As Exception
                ' Closing a reader still open here lets the next attempt run commands on the same
                ' connection again.
                If rStock IsNot Nothing AndAlso Not rStock.IsClosed Then rStock.Close()
                MsgBox(ex.Message)
                Terminado = False
                Dim reintentar As MsgBoxResult
                reintentar = MsgBox("Error al guardar Stock de Articulos, ¿Reintentar?", MsgBoxStyle.YesNo, Nothing)
                If reintentar = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
        Loop
    End Sub

    Private Sub ImprimirNBCX_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirNBCX.PrintPage
        ' Same routine as the ImprimirNCA handler, so both documents print the same credit note
        ' layout.
        ImprimeABCXNotaDeCredito(e)
    End Sub

End Class
