' Saves a supplier purchase payment to an OLE DB database through the shared dbConnection. It
' overwrites the supplier's balance, inserts one payment row per payment slot K and one history
' row per purchase line J of ComprasdbDatatable, and updates each article's cost and price, stock
' and expiry date. GuardaSaldoProveedores and GuardarPagosProveedores open and close dbConnection
' themselves, so they must run while it is closed. The four per-article methods never open it, so
' it must already be open when they run. Form fields such as RegPrecioTotalCompras and Vuelto
' carry values between calls, so the order of calls changes what is stored. Each method wraps its
' work in a loop that retries when the user answers Yes.
Imports System
Imports System.Data
Imports System.Data.OleDb

Partial Public Class PagoCompras
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets (does not add to) Saldo for the supplier whose code is in TextBox4 to the amount in
    ''' TextBox8, so the new balance must already be worked out in that box.
    ''' </summary>
    Public Sub GuardaSaldoProveedores()
        Dim GuardarCompra As Boolean
        ' Each pass builds a fresh command. An exception shows its message and asks whether to
        ' retry. No leaves the loop with nothing written, and Yes repeats the whole attempt.
        Do
            Try
                Dim objCommand As New OleDbCommand
                Application.DoEvents()
                objCommand.CommandText = "UPDATE Proveedores SET Saldo= ? WHERE Codigo = ?"
                objCommand.Parameters.Clear()
                ' CDec and CInt throw on text that is not a number, which leads to the retry
                ' prompt instead of writing a zero.
                objCommand.Parameters.Add("@Saldo", OleDbType.Currency).Value = CDec(TextBox8.Text)
                objCommand.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = CInt(TextBox4.Text)
                objCommand.Connection = dbConnection
                Application.DoEvents()
                dbConnection.Open()
                objCommand.ExecuteNonQuery()
                dbConnection.Close()
                objCommand.Dispose()
                GuardarCompra = True
            Catch ex As Exception
                GuardarCompra = False
                ' Closing here lets the next pass call Open again, because Open throws on a
                ' connection that is already open.
                dbConnection.Close()
                MsgBox(ex.Message)
                Dim x As MsgBoxResult = MsgBox("Error al guardar Saldo Proveedor, ¿Reintentar?", MsgBoxStyle.YesNo)
                If x = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
        Loop Until GuardarCompra = True
    End Sub


    ''' <summary>
    ''' Inserts one PagosProveedores row for payment slot K. The purchase totals and header fields
    ''' are the same in every row, and only the payment type, amount and change differ between calls
    ''' for different K.
    ''' </summary>
    Public Sub GuardarPagosProveedores(ByVal K As Integer, ByVal FechaRegistro As System.DateTime, ByVal Nota As String)
        Dim Guardado As Boolean
        Do
            Try
                Dim objCommand As New OleDbCommand
                Application.DoEvents()
                ' Change is recorded only for payment types 1 and 3, and only while Vuelto is
                ' positive. Any other type, or no pending change, stores 0.
                If (Tpago(K) = 1 Or Tpago(K) = 3) And Vuelto > 0 Then
                    VueltoEfectivo = Vuelto
                Else
                    VueltoEfectivo = 0.0
                End If
                objCommand.CommandText = "INSERT INTO PagosProveedores (CodCompra, Fecha, Compra, Recargo, Bonificacion, DevEnvases, TotalCompra, CodTipoPago, Pago, Vuelto, CodProveedor, CantArticulos, NroCaja, CodVendedor, NroTicket, CodTipoFactura, Observaciones) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                objCommand.Parameters.Clear()
                objCommand.Parameters.Add("@CodCompra", OleDbType.Integer).Value = NroCompra
                objCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaRegistro
                objCommand.Parameters.Add("@Compra", OleDbType.Currency).Value = RegPrecioTotalCompras
                objCommand.Parameters.Add("@Recargo", OleDbType.Currency).Value = Recargo
                objCommand.Parameters.Add("@Bonificacion", OleDbType.Currency).Value = Bonificacion
                objCommand.Parameters.Add("@DevEnvases", OleDbType.Currency).Value = DevEnv
                objCommand.Parameters.Add("@TotalCompra", OleDbType.Currency).Value = RegPrecioTotal2
                objCommand.Parameters.Add("@CodTipoPago", OleDbType.SmallInt).Value = Tpago(K)
                objCommand.Parameters.Add("@Pago", OleDbType.Currency).Value = Pagos(K)
                objCommand.Parameters.Add("@Vuelto", OleDbType.Currency).Value = VueltoEfectivo
                ' Val returns 0 for text that does not start with a number, so an unreadable
                ' supplier code is stored as 0 instead of failing. GuardaSaldoProveedores uses
                ' CInt for the same box and fails instead.
                objCommand.Parameters.Add("@CodProveedor", OleDbType.SmallInt).Value = Val(TextBox4.Text)
                objCommand.Parameters.Add("@CantArticulos", OleDbType.Single).Value = RegCantidadTotalCompras
                objCommand.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = NroCaja
                objCommand.Parameters.Add("@CodVendedor", OleDbType.SmallInt).Value = NroCodVendedor
                objCommand.Parameters.Add("@NroTicket", OleDbType.WChar, 20).Value = NumTicket
                objCommand.Parameters.Add("@CodTipoFactura", OleDbType.Integer).Value = TipoDocImpreso
                objCommand.Parameters.Add("@Observaciones", OleDbType.WChar, 255).Value = Nota
                objCommand.Connection = dbConnection
                Application.DoEvents()
                dbConnection.Open()
                objCommand.ExecuteNonQuery()
                dbConnection.Close()
                objCommand.Dispose()
                ' Vuelto is cleared only after a successful insert, so change is written once. For
                ' example, with Vuelto 20 and two type-1 payments, the first row stores 20 and the
                ' second stores 0.
                If VueltoEfectivo > 0 Then Vuelto = 0.0
                Guardado = True
            Catch ex As Exception
                MsgBox(ex.Message)
                Guardado = False
                dbConnection.Close()
                Dim x As MsgBoxResult = MsgBox("Error al guardar Pagos a Proveedores, ¿Reintentar?", MsgBoxStyle.YesNo)
                If x = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
        Loop Until Guardado = True
    End Sub

    ''' <summary>
    ''' Inserts one HistoricoCompras row for purchase line J. It runs on dbConnection without
    ''' opening it, so the connection must already be open. It also overwrites the shared
    ''' RegPrecioTotalCompras.
    ''' </summary>
    Public Sub GuaradarHistoricoDeComprasDeArticulos(ByVal J As Integer, ByVal FechaRegistro As System.DateTime)
        Dim Stock As Single
        Dim Guardado As Boolean
        Do
            Try
                Dim objCommand As New OleDbCommand
                Application.DoEvents()
                objCommand.CommandType = CommandType.Text
                objCommand.CommandText = "INSERT INTO HistoricoCompras (Fecha, CodBarras, CodSeccion, Descripcion, Porcentaje, Stock, CodUnidad, Costo, PrecioUnitario, Unidades, PrecioCompra, TipoFactura, CodOperacion, TasaIVA, CodVendedor, CodProveedor,  NroOrden, NroCompra, NroCaja) VALUES ( ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                ' Every column named through Item must exist in ComprasdbDatatable, or Item throws
                ' and the retry prompt appears.
                With ComprasdbDatatable
                    objCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaRegistro
                    objCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = .Rows(J).Item("CodBarras")
                    objCommand.Parameters.Add("@CodSeccion", OleDbType.SmallInt).Value = .Rows(J).Item("CodSeccion")
                    objCommand.Parameters.Add("@Descripcion", OleDbType.WChar, 50).Value = .Rows(J).Item("Descripcion")
                    objCommand.Parameters.Add("@Porcentaje", OleDbType.Single).Value = .Rows(J).Item("Porcentaje")
                    objCommand.Parameters.Add("@Stock", OleDbType.Single).Value = .Rows(J).Item("Stock")
                    objCommand.Parameters.Add("@CodUnidad", OleDbType.SmallInt).Value = .Rows(J).Item("CodUnidad")
                    objCommand.Parameters.Add("@Costo", OleDbType.Currency).Value = .Rows(J).Item("Costo")
                    objCommand.Parameters.Add("@PrecioUnitario", OleDbType.Currency).Value = .Rows(J).Item("PrecioUnitario")
                    ' UCase lets lowercase operation codes match the cases below. The original,
                    ' unconverted code is still what gets stored as CodOperacion.
                    Dim S As Char = UCase(.Rows(J).Item("CodOperacion"))
                    ' Units by operation: "+" stores the quantity, "-" stores its negative, and
                    ' "C" and "B" store 0. Any other code leaves Stock as it was on the previous
                    ' pass, or 0 on the first pass.
                    Select Case S
                        Case "+"
                            Stock = .Rows(J).Item("Cantidad")
                        Case "C"
                            Stock = 0.0
                        Case "-"
                            Stock = -.Rows(J).Item("Cantidad")
                        Case "B"
                            Stock = 0.0
                    End Select
                    ' The price is positive for "+" and "C" and negative for "-" and "B". For
                    ' example, a "-" line with Cantidad 3 and PrecioCompra 150 stores Unidades -3
                    ' and PrecioCompra -150. Because GuardarPagosProveedores writes
                    ' RegPrecioTotalCompras as Compra, calling this method first changes that
                    ' value.
                    Select Case S
                        Case "+", "C"
                            RegPrecioTotalCompras = CDec(.Rows(J).Item("PrecioCompra"))
                        Case "-", "B"
                            RegPrecioTotalCompras = -.Rows(J).Item("PrecioCompra")
                    End Select
                    objCommand.Parameters.Add("@Unidades", OleDbType.Single).Value = Stock
                    objCommand.Parameters.Add("@PrecioCompra", OleDbType.Currency).Value = RegPrecioTotalCompras
                    objCommand.Parameters.Add("@TipoFactura", OleDbType.WChar, 20).Value = .Rows(J).Item("TipoFactura")
                    objCommand.Parameters.Add("@CodOperacion", OleDbType.WChar, 1).Value = .Rows(J).Item("CodOperacion")
                    objCommand.Parameters.Add("@TasaIVA", OleDbType.Single).Value = .Rows(J).Item("IVA")
                    objCommand.Parameters.Add("@CodVendedor", OleDbType.SmallInt).Value = Val(NroCodVendedor)
                    objCommand.Parameters.Add("@CodProveedor", OleDbType.SmallInt).Value = Val(TextBox4.Text)
                    objCommand.Parameters.Add("@NroOrden", OleDbType.SmallInt).Value = .Rows(J).Item("NroOrden")
                    objCommand.Parameters.Add("@NroCompra", OleDbType.Integer).Value = .Rows(J).Item("NroCompra")
                    objCommand.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = .Rows(J).Item("NroCaja")
                End With
                objCommand.Connection = dbConnection
                Application.DoEvents()
                objCommand.ExecuteNonQuery()
                Guardado = True
            Catch ex As Exception
                MsgBox(ex.Message)
                Guardado = False
                Dim x As MsgBoxResult = MsgBox("Error al guardar Historico de Compras de Articulos, ¿Reintentar?", MsgBoxStyle.YesNo)
                If x = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
        Loop Until Guardado = True
    End Sub

    ''' <summary>
    ''' Does nothing unless ActualizarCostosyPrecios is checked on CajaCompras. Otherwise it reads
    ''' the article's markup and rewrites its cost and sale price, using the already-open
    ''' dbConnection.
    ''' </summary>
    Public Sub GuardarPrecioDeArticulos(ByVal j As Integer, ByVal Digitos As Integer)
        Dim Seguir As Boolean, CodBarras As String
        Dim ConsultaSqlArticulos As String = "Select * from Articulos where codbarras=? order by codbarras"
        Dim PV, Costo, Fac, Utilidad As Decimal
        Do
            Dim dbReader As OleDbDataReader = Nothing
            Try
                Dim objCommand As New OleDbCommand(ConsultaSqlArticulos, dbConnection)
                If CajaCompras.ActualizarCostosyPrecios.Checked = True Then
                    Dim newCommand As New OleDbCommand
                    Application.DoEvents()
                    newCommand.CommandType = CommandType.Text
                    ' The line's unit purchase price becomes the article's new cost and the base
                    ' of the new sale price.
                    Costo = ComprasdbDatatable.Rows(j).Item("PrecioUnitario")
                    PV = ComprasdbDatatable.Rows(j).Item("costo")
                    ' A barcode that starts with Digitos is cut to its first seven characters
                    ' before the lookup. For example, with Digitos 20, "2012345678901" becomes
                    ' "2012345". A matching code shorter than seven characters makes Substring
                    ' throw, which leads to the retry prompt.
                    If ComprasdbDatatable.Rows(j).Item("CodBarras").StartsWith(Trim(Digitos)) Then
                        CodBarras = ComprasdbDatatable.Rows(j).Item("CodBarras").Substring(0, 7)
                    Else
                        CodBarras = ComprasdbDatatable.Rows(j).Item("CodBarras")
                    End If
                    objCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = CodBarras
                    dbReader = objCommand.ExecuteReader
                    ' If no article matches, Read finds no row and reading a column throws, which
                    ' leads to the retry prompt.
                    dbReader.Read()
                    Fac = dbReader("PrecioFactura")
                    Utilidad = dbReader("Utilidades")
                    dbReader.Close()
                    ' The sale price is cost times one plus the markup percent. For example, a
                    ' cost of 80 with Utilidades 25 gives 80 × 1.25 = 100.
                    Dim Calculo As Decimal = (Utilidad / 100) + 1
                    PV = Costo * Calculo
                    newCommand.CommandText = "UPDATE Articulos SET Costo=?, PrecioFactura=? WHERE CodBarras=? "
                    newCommand.Parameters.Clear()
                    newCommand.Parameters.Add("@Costo", OleDbType.Currency).Value = CDec(ComprasdbDatatable.Rows(j).Item("PrecioUnitario"))
                    newCommand.Parameters.Add("@PrecioFactura", OleDbType.Currency).Value = PV
                    newCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = CodBarras
                    newCommand.Connection = dbConnection
                    Application.DoEvents()
                    newCommand.ExecuteNonQuery()
                    Application.DoEvents()
                End If
                Seguir = True
            Catch ex As Exception
                MsgBox(ex.Message)
                Seguir = False
                If dbReader IsNot Nothing AndAlso Not dbReader.IsClosed Then dbReader.Close()
                Dim x As MsgBoxResult = MsgBox("Error al guardar Precio de Articulos, ¿Reintentar?", MsgBoxStyle.YesNo)
                If x = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
        Loop Until Seguir = True
    End Sub

    ''' <summary>
    ''' Runs only if StockIndirecto or ActualizarStock is checked. It reads the article's current
    ''' stock and then writes one of three updates, depending on which boxes are checked. The
    ''' barcode prefix rule is the same as in GuardarPrecioDeArticulos.
    ''' </summary>
    Public Sub GuardarStockDeArticulos(ByVal j As Integer, ByVal Digitos As String)
        Dim Seguir As Boolean, CodBarras As String
        Dim ConsultaSqlArticulos As String = "Select * from Articulos where codbarras=? order by codbarras"
        Dim Stock As Single
        Do
            Dim dbReader As OleDbDataReader = Nothing
            Try
                If CajaCompras.StockIndirecto.Checked = True Or CajaCompras.ActualizarStock.Checked = True Then
                    Dim objCommand As New OleDbCommand(ConsultaSqlArticulos, dbConnection)
                    Dim newCommand As New OleDbCommand
                    newCommand.CommandType = CommandType.Text
                    Application.DoEvents()
                    If ComprasdbDatatable.Rows(j).Item("CodBarras").StartsWith(Trim(Digitos)) Then
                        CodBarras = ComprasdbDatatable.Rows(j).Item("CodBarras").Substring(0, 7)
                    Else
                        CodBarras = ComprasdbDatatable.Rows(j).Item("CodBarras")
                    End If
                    objCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = CodBarras
                    dbReader = objCommand.ExecuteReader
                    dbReader.Read()
                    ' A null Stock in the database counts as 0, so the purchased quantity becomes
                    ' the whole stock.
                    Stock = IIf(IsDBNull(dbReader("Stock")) = True, 0, dbReader("Stock"))
                    ' With both boxes checked, the quantity is added to Stock and also recorded as
                    ' Stock Nuevo with the current time. For example, a stock of 10 plus a
                    ' quantity of 5 stores Stock 15 and Stock Nuevo 5.
                    If CajaCompras.StockIndirecto.Checked = True And CajaCompras.ActualizarStock.Checked = True Then
                        newCommand.CommandText = "UPDATE Articulos SET Stock= ?, [Stock Nuevo]= ?, [Fecha Stock Nuevo]= ? WHERE CodBarras = ?"
                        newCommand.Parameters.Clear()
                        newCommand.Parameters.Add("@Stock", OleDbType.Single).Value = Stock + CSng(ComprasdbDatatable.Rows(j).Item("Cantidad"))
                        newCommand.Parameters.Add("@StockNuevo", OleDbType.Single).Value = CSng(ComprasdbDatatable.Rows(j).Item("Cantidad"))
                        newCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = Now
                        newCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = CodBarras
                    ElseIf CajaCompras.StockIndirecto.Checked = False And CajaCompras.ActualizarStock.Checked = True Then
                        newCommand.CommandText = "UPDATE Articulos SET Stock=  ? WHERE CodBarras = ?"
                        newCommand.Parameters.Clear()
                        newCommand.Parameters.Add("@Stock", OleDbType.Single).Value = Stock + CSng(ComprasdbDatatable.Rows(j).Item("Cantidad"))
                        newCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = CodBarras
                    ElseIf CajaCompras.StockIndirecto.Checked = True Then
                        newCommand.CommandText = "UPDATE Articulos SET [Stock Nuevo]=?, [Fecha Stock Nuevo]= ?  WHERE CodBarras = ?"
                        newCommand.Parameters.Clear()
                        newCommand.Parameters.Add("@StockNuevo", OleDbType.Single).Value = CSng(ComprasdbDatatable.Rows(j).Item("Cantidad"))
                        newCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = Now
                        newCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = CodBarras
                    End If
                    ' The reader is closed before the update runs on the same connection.
                    dbReader.Close()
                    newCommand.Connection = dbConnection
                    newCommand.ExecuteNonQuery()
                    Application.DoEvents()
                End If
                Seguir = True
            Catch ex As Exception
                MsgBox(ex.Message)
                Seguir = False
                If dbReader IsNot Nothing AndAlso Not dbReader.IsClosed Then dbReader.Close()
                Dim x As MsgBoxResult = MsgBox("Error al guardar Stock de Articulos, ¿Reintentar?", MsgBoxStyle.YesNo)
                If x = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
        Loop Until Seguir = True
    End Sub

    ''' <summary>
    ''' Keeps the latest expiry date for the article. A stored date is replaced only when fecha is
    ''' later, or when no date is stored yet.
    ''' </summary>
    Public Sub GuardarCaducidadDeArticulos(ByVal j As Integer, ByVal fecha As System.DateTime, ByVal Digitos As String)
        Dim Seguir As Boolean, CodBarras As String
        Dim ConsultaSqlArticulos As String = "Select * from Articulos where codbarras=? order by codbarras"
        Do
            Dim dbReader As OleDbDataReader = Nothing
            Try
                Dim objCommand As New OleDbCommand(ConsultaSqlArticulos, dbConnection)
                Dim newCommand As New OleDbCommand
                newCommand.CommandType = CommandType.Text
                Application.DoEvents()
                If ComprasdbDatatable.Rows(j).Item("CodBarras").StartsWith(Trim(Digitos)) Then
                    CodBarras = ComprasdbDatatable.Rows(j).Item("CodBarras").Substring(0, 7)
                Else
                    CodBarras = ComprasdbDatatable.Rows(j).Item("CodBarras")
                End If
                objCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = CodBarras
                dbReader = objCommand.ExecuteReader
                dbReader.Read()
                ' The stored value is kept as an Object so that a database null can be tested
                ' after the reader is closed.
                Dim FechaGuardada As Object = dbReader("Fecha Caducidad")
                dbReader.Close()
                If IsDBNull(fecha) = False Then
                    If IsDBNull(FechaGuardada) = False Then
                        ' A stored date ten days before fecha is replaced, while a stored date
                        ' after fecha, or equal to it, is kept.
                        If FechaGuardada < fecha Then
                            newCommand.CommandText = "UPDATE Articulos SET [Fecha Caducidad]=? WHERE CodBarras = ?"
                            newCommand.Parameters.Clear()
                            Dim TipoParametro1 As New OleDbParameter("@FechaCaducidad", OleDbType.Date)
                            TipoParametro1.Value = fecha
                            newCommand.Parameters.Add(TipoParametro1)
                            newCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = CodBarras
                            newCommand.Connection = dbConnection
                            newCommand.ExecuteNonQuery()
                        End If
                    Else
                        ' When there is no stored date, fecha is written without any comparison.
                        newCommand.CommandText = "UPDATE Articulos SET [Fecha Caducidad]=? WHERE CodBarras = ?"
                        newCommand.Parameters.Clear()
                        Dim TipoParametro1 As New OleDbParameter("@FechaCaducidad", OleDbType.Date)
                        TipoParametro1.Value = fecha
                        newCommand.Parameters.Add(TipoParametro1)
                        newCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = CodBarras
                        newCommand.Connection = dbConnection
                        newCommand.ExecuteNonQuery()
                    End If
                Else
                    newCommand.CommandText = "UPDATE Articulos SET [Fecha Caducidad]=NULL WHERE CodBarras = ?"
                    newCommand.Parameters.Clear()
                    newCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = CodBarras
                    newCommand.Connection = dbConnection
                End If
                dbReader.Close()
                Application.DoEvents()
                Seguir = True
            Catch ex As Exception
                MsgBox(ex.Message)
                Seguir = False
                If dbReader IsNot Nothing AndAlso Not dbReader.IsClosed Then dbReader.Close()
                Dim x As MsgBoxResult = MsgBox("Error al guardar Caducidad de Articulos, ¿Reintentar?", MsgBoxStyle.YesNo)
                If x = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
        Loop Until Seguir = True
    End Sub

    ''' <summary>
    ''' Reiniciar runs only after the user answers Yes. Answering No leaves the entered payments as
    ''' they are.
    ''' </summary>
    Private Sub JRBtnNet8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JRBtnNet8.Click
        Dim resp As Byte = MsgBox("¿Está seguro de Borrar los Pagos?", MsgBoxStyle.YesNo)
        If resp = MsgBoxResult.Yes Then
            Reiniciar()
        End If
    End Sub

    ''' <summary>
    ''' Closes the form after the user confirms. Nothing in this handler saves or rolls back data.
    ''' </summary>
    Private Sub JRBtnNet7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JRBtnNet7.Click
        Dim resp As Byte = MsgBox("¿Está seguro de cancelar el pago?", MsgBoxStyle.YesNo)
        If resp = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub
End Class
