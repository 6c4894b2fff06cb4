' Prints a duplicate purchase ticket line by line to a serial ticket printer, using the selected
' grid row, the HistoricodbDatatable item rows and the PagoRows payment rows. It also reads shop
' settings, supplier data and supplier balance from the database through OleDb adapters on
' dbConnection. The lookup methods return results through ByRef parameters and report failures in
' message boxes instead of throwing. Each lookup refills its table and keys it on Codigo before
' calling Rows.Find, and looks up the IVA description and tax code only after the main record is
' found.
Imports System.IO.Ports
Imports System.Drawing.Printing
Partial Public Class VisorPagosCompras
    Inherits System.Windows.Forms.Form

#Region "Variables para Imprimir/Buscar/Listar"

#End Region

#Region "Impresora Fiscal"

#End Region

    ''' <summary>
    ''' The port is opened, written and closed within one call. Any exception closes the port and
    ''' shows one message, and lines already sent stay printed; a missing current row, an empty
    ''' PagoRows or a port that can't open are examples.
    ''' </summary>
    Sub ImprimirticketSerie()
        Dim Ticket As String = ""
        Dim MaximoCaract As Integer = My.Settings.MaximoCaracteres
        Try
            SerialPort1.PortName = My.Settings.Puerto
            SerialPort1.Open()
            SerialPort1.WriteLine(NOMBREPrograma)
            SerialPort1.WriteLine("*Duplicado del Ticket del " & grdDataGrid.CurrentRow.Cells("Fecha").Value)
            SerialPort1.WriteLine("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"))
            SerialPort1.WriteLine("Caja Nro " & CStr(NroCaja) & " Ticket Nro:" & My.MySettings.Default.NCF & "-" & Compra.Text)
            SerialPort1.WriteLine("Cant. -  Tipo Prod. -  Desc.    - $ uni. -  subt.")
            For Each Fila As DataRow In HistoricodbDatatable.Rows
                ' Mid keeps at most the first four characters of the units text, so "12.500"
                ' prints as "12.5". The description is lowercased and cut to MaximoCaracteres, and
                ' the unit price and subtotal go on the following line.
                Ticket = Mid(Fila("Unidades").ToString, 1, 4) & " " & Mid(Fila("Descripcion").ToString.ToLower, 1, MaximoCaract)
                SerialPort1.WriteLine(Ticket)
                SerialPort1.WriteLine(Format(Fila("PrecioUnitario"), "C" & D) & " " & Format(Fila("PrecioCompra"), "C" & D))
            Next
            ' The purchase total comes from the first payment row, so PagoRows must hold at least
            ' one row. Every payment row then prints its type and amount.
            SerialPort1.WriteLine("Total Compra " & Format(PagoRows(0).Item("TotalCompra"), "C" & D))
            For Each Pago As DataRow In PagoRows
                SerialPort1.WriteLine(Pago("TiposDePago") & " " & Format(Pago("Pago"), "C" & D))
            Next
            SerialPort1.Close()
        Catch ex As Exception
            SerialPort1.Close()

            MsgBox("Error al imprimir el Ticket, Avise al Programador y verifique su conexión a la impresora de tickets")

        End Try


    End Sub

    ''' <summary>
    ''' Uses the first row of ConfigComercio, in RazonSocial order, as the shop configuration.
    ''' </summary>
    Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String,
                                    ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String,
                                    ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String,
                                    ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim ConfigComAdapter As New OleDb.OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
        Dim dtConfigComercio As New DataTable
        Dim drdrConfigComercio() As DataRow

        Try
            dtConfigComercio.Clear()
            ConfigComAdapter.Fill(dtConfigComercio)
            ' Select returns an array, so with no rows the check still passes. Index 0 then throws
            ' and the Catch shows both messages, leaving the ByRef arguments as the caller passed
            ' them.
            drdrConfigComercio = dtConfigComercio.Select()
            If Not drdrConfigComercio Is Nothing Then
                ' Every field except DigitosInicioCodLocal is assigned without ToString, so a null
                ' in one of them throws there. Fields copied before it keep their new values.
                Razonsocial = drdrConfigComercio(0).Item("RazonSocial")
                Direccion = drdrConfigComercio(0).Item("Direccion")
                Localidad = drdrConfigComercio(0).Item("Localidad")
                Provincia = drdrConfigComercio(0).Item("Provincia")
                CodPostal = drdrConfigComercio(0).Item("CodPostal")
                Telefono = drdrConfigComercio(0).Item("Telefono")
                CondIVA = drdrConfigComercio(0).Item("CondIVA")
                NroDeCUIT = drdrConfigComercio(0).Item("NroDeCUIT")
                NroIngresosBrutos = drdrConfigComercio(0).Item("NroIngresosBrutos")
                Email = drdrConfigComercio(0).Item("Email")
                Sucursal = drdrConfigComercio(0).Item("Sucursal")
                DigitosInicioCodLocal = drdrConfigComercio(0).Item("DigitosInicioCodLocal").ToString

                Dim IVAVendedorAdapter As New OleDb.OleDbDataAdapter("Select * from IVAVendedor order by Codigo", dbConnection)
                Dim dtIVA As New DataTable
                Dim IVADataRow As DataRow

                dtIVA.Clear()
                IVAVendedorAdapter.Fill(dtIVA)
                Dim Cols_IVAVendedor(1) As DataColumn
                Cols_IVAVendedor(0) = dtIVA.Columns("Codigo")
                dtIVA.PrimaryKey = Cols_IVAVendedor

                With dtIVA.Rows
                    ' CondIVA, just read from the shop row, is the key into IVAVendedor. If no
                    ' code matches, Descripcion and CodImp keep their incoming values.
                    IVADataRow = .Find(CondIVA)
                End With
                If Not IsNothing(IVADataRow) Then
                    With IVADataRow
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos del Comercio , Completelos")
        End Try

    End Sub

    ''' <summary>
    ''' Looks up the supplier with this Codigo by loading the whole Proveedores table on each call
    ''' and searching it in memory through the primary key. If the code is not found, every ByRef
    ''' argument is left unchanged and no message is shown.
    ''' </summary>
    Sub BuscarPoveedores(ByVal Codigo As Integer, ByRef Denominacion As String,
                                    ByRef NombreContacto As String, ByRef Domicilio As String,
                                    ByRef Localidad As String, ByRef Provincia As String,
                                    ByRef Telefono As String, ByRef CondicionIVA As String,
                                    ByRef NroCUIT As String, ByRef NroIngBrutos As String,
                                    ByRef Email As String, ByRef CodRubroProvisto As String, ByRef Saldo As String, ByRef FechaSaldo As String,
                                    ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim ProveedoresAdapter As New OleDb.OleDbDataAdapter("Select * from Proveedores order by codigo", dbConnection)
        Dim dtProv As New DataTable
        Dim ProvDataRow As DataRow

        Try
            dtProv.Clear()
            ProveedoresAdapter.Fill(dtProv)

            Dim Cols_Proveedores(1) As DataColumn
            Cols_Proveedores(0) = dtProv.Columns("Codigo")
            dtProv.PrimaryKey = Cols_Proveedores

            With dtProv.Rows
                ProvDataRow = .Find(Codigo)
            End With
            If Not ProvDataRow Is Nothing Then
                With ProvDataRow
                    Denominacion = .Item("Denominacion")
                    NombreContacto = .Item("NombreContacto")
                    Domicilio = .Item("Domicilio")
                    Localidad = .Item("Localidad")
                    Provincia = .Item("Provincia")
                    Telefono = .Item("Telefono")
                    CondicionIVA = .Item("CondIVA")
                    NroCUIT = .Item("NroDeCUIT")
                    ' ToString turns a null into an empty string, so the columns read with it can be
                    ' null without throwing. The others can't.
                    CodRubroProvisto = .Item("CodRubroProvisto").ToString
                    Saldo = .Item("Saldo").ToString
                    FechaSaldo = .Item("FechaSaldo").ToString
                    Email = .Item("Email").ToString
                    Observaciones = .Item("Observaciones").ToString
                End With

                Dim IVACompradorAdapter As New OleDb.OleDbDataAdapter("Select * from IVAComprador order by codigo", dbConnection)
                Dim dtIVA As New DataTable
                Dim IVADataRow As DataRow

                dtIVA.Clear()
                IVACompradorAdapter.Fill(dtIVA)

                Dim Cols_IVAComprador(1) As DataColumn
                Cols_IVAComprador(0) = dtIVA.Columns("Codigo")
                dtIVA.PrimaryKey = Cols_IVAComprador

                With dtIVA.Rows
                    ' The supplier's CondIVA code selects the row in IVAComprador, whereas the
                    ' shop lookup above uses IVAVendedor.
                    IVADataRow = .Find(CondicionIVA)
                End With
                If Not IsNothing(IVADataRow) Then
                    With IVADataRow
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos Proveedores")
        End Try

    End Sub

    ''' <summary>
    ''' Returns the Saldo of the supplier with CodProveedor. It returns 0 in three other cases:
    ''' Saldo is null, no supplier matches (the function ends without Return and yields the Decimal
    ''' default), or an exception has been shown. It leaves ProveedoresdbDatatable refilled and
    ''' keyed on Codigo, and ProveedoresdbDataRow pointing at the found row, state the rest of the
    ''' form shares.
    ''' </summary>
    Function SaldoProveedores(ByVal CodProveedor As Integer) As Decimal

        Try
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)

            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
            Dim Cols(1) As DataColumn
            Cols(0) = ProveedoresdbDatatable.Columns("Codigo")
            ProveedoresdbDatatable.PrimaryKey = Cols
            With ProveedoresdbDatatable.Rows
                ProveedoresdbDataRow = .Find(CodProveedor)
            End With
            If Not IsNothing(ProveedoresdbDataRow) Then
                With ProveedoresdbDataRow
                    If Not IsDBNull(.Item("Saldo")) Then
                        ' The stored value is converted to Decimal on return, so a non-numeric
                        ' Saldo throws and lands in the Catch.
                        Return .Item("Saldo")
                    Else
                        Return 0
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Exports the grid's current contents through GenerarExcel.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        GenerarExcel(Me.grdDataGrid)
    End Sub

    ''' <summary>
    ''' Runs once for each page the ImprimirFacturaBCX print document requests. ImprimeABCX receives
    ''' the event args, including Graphics and HasMorePages, so page drawing and whether another
    ''' page follows are decided there.
    ''' </summary>
    Private Sub ImprimirFacturaBCX_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirFacturaBCX.PrintPage
        ImprimeABCX(e)
    End Sub
End Class
