' Looks up supplier and business records through the shared connection in InicioCarga, hands the
' values back through ByRef string parameters, and reads a supplier's balance as a Decimal. Each
' lookup fills a DataTable with the whole table, sets a one-column primary key and searches it
' with Rows.Find. The IVA condition code is then resolved against IVAComprador to get its
' description and print code. The supplier and business lookups show errors in message boxes and
' return normally, while the balance function shows the error and raises it again. Two print
' events of the form share one page routine.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Friend Class ABMProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Outputs are written only when the supplier code is found; otherwise every ByRef argument
    ''' keeps the value the caller passed in. The IVA condition read from the supplier row is the
    ''' key for the second lookup, so Descripcion and CodImp stay untouched when that condition has
    ''' no match in IVAComprador.
    ''' </summary>
    Public Sub BuscarProveedor(ByVal Codigo As Integer, ByRef Nombre As String, ByRef NombreContacto As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, _
                               ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String, ByRef Email As String, ByRef Saldo As String, ByRef FechaSaldo As String, ByRef Observaciones As String, _
                               ByRef Descripcion As String, ByRef CodImp As String)
        Dim sSQL As String = "Select * from Proveedores order by codigo"
        ' The whole Proveedores table is loaded on every call and searched in memory, so the ORDER
        ' BY does not affect which row Find returns.
        Dim dbProvedoresAdapter As New OleDbDataAdapter(sSQL, InicioCarga.dbConnection)
        Dim dbProvDataRow As DataRow
        Dim dbProvDatatable As New DataTable

        Try
            dbProvDatatable.Clear()
            dbProvedoresAdapter.Fill(dbProvDatatable)
            ' Rows.Find works only after a primary key is set, so Codigo is made the key after the
            ' fill; duplicate Codigo values in the data would make this assignment throw and land
            ' in the Catch.
            Dim dbProvedoresKey(1) As DataColumn
            dbProvedoresKey(0) = dbProvDatatable.Columns("Codigo")
            dbProvDatatable.PrimaryKey = dbProvedoresKey
            With dbProvDatatable.Rows
                dbProvDataRow = .Find(Codigo)
            End With
            If dbProvDataRow IsNot Nothing Then
                ' ToString turns a DBNull field into an empty string, so a missing value does
                ' not stop the assignments.
                Nombre = dbProvDataRow.Item("Denominacion").ToString
                NombreContacto = dbProvDataRow.Item("NombreContacto").ToString
                Domicilio = dbProvDataRow.Item("Domicilio").ToString
                Localidad = dbProvDataRow.Item("Localidad").ToString
                Provincia = dbProvDataRow.Item("Provincia").ToString
                Telefono = dbProvDataRow.Item("Telefono").ToString
                CondicionIVA = dbProvDataRow.Item("CondIVA").ToString
                NroCUIT = dbProvDataRow.Item("NroDeCUIT").ToString
                Saldo = dbProvDataRow.Item("Saldo").ToString
                FechaSaldo = dbProvDataRow.Item("FechaSaldo").ToString
                Email = dbProvDataRow.Item("Email").ToString
                Observaciones = dbProvDataRow.Item("Observaciones").ToString
                'En base a la condicion del proveedor buscamos la descripcion del tipo de IVA
                Dim dbCompIVAAdapter As New OleDbDataAdapter("Select * from IVAComprador order by codigo", InicioCarga.dbConnection)
                Dim dbCompIVADataRow As DataRow
                Dim dbCompIVADatatable As New DataTable
                dbCompIVADatatable.Clear()
                dbCompIVAAdapter.Fill(dbCompIVADatatable)

                Dim dbCompIVAKey(1) As DataColumn
                dbCompIVAKey(0) = dbCompIVADatatable.Columns("Codigo")
                dbCompIVADatatable.PrimaryKey = dbCompIVAKey
                With dbCompIVADatatable.Rows
                    dbCompIVADataRow = .Find(CondicionIVA)
                End With
                If Not IsNothing(dbCompIVADataRow) Then
                    With dbCompIVADataRow
                        'Recibe los datos del comprador: Descripcion y Código de impresión
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception
            ' Errors are reported and not raised again: ByRef outputs assigned before the failure
            ' stay set, the rest keep the caller's values, and the caller gets no signal that the
            ' lookup failed.
            MsgBox(ex.Message)
            MsgBox("Error en datos Proveedores")
        End Try
    End Sub

    ''' <summary>
    ''' The configuration row is located by business name, with RazonSocial as the primary key and
    ''' InicioCarga.NOMBRERegistro as the value searched for. It is returned only when that stored
    ''' name matches a RazonSocial; with no match every ByRef output is left as passed in.
    ''' </summary>
    Public Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, _
                                           ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, _
                                           ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)

        Dim sSQL As String = "Select * from ConfigComercio order by RazonSocial"
        Dim dbConfiguracion As New OleDbDataAdapter(sSQL, InicioCarga.dbConnection)
        Dim ConfigurdbDataRow As DataRow
        Dim ConfigurdbDatatable As New DataTable

        Try
            ConfigurdbDatatable.Clear()
            dbConfiguracion.Fill(ConfigurdbDatatable)
            Dim ConfigurdbDatatableKey(1) As DataColumn
            ConfigurdbDatatableKey(0) = ConfigurdbDatatable.Columns("RazonSocial")
            ConfigurdbDatatable.PrimaryKey = ConfigurdbDatatableKey
            With ConfigurdbDatatable.Rows
                ConfigurdbDataRow = .Find(InicioCarga.NOMBRERegistro)
            End With


            If Not ConfigurdbDataRow Is Nothing Then
                Razonsocial = ConfigurdbDataRow.Item("RazonSocial").ToString
                Direccion = ConfigurdbDataRow.Item("Direccion").ToString
                Localidad = ConfigurdbDataRow.Item("Localidad").ToString
                Provincia = ConfigurdbDataRow.Item("Provincia").ToString
                CodPostal = ConfigurdbDataRow.Item("CodPostal").ToString
                Telefono = ConfigurdbDataRow.Item("Telefono").ToString
                CondIVA = ConfigurdbDataRow.Item("CondIVA").ToString
                NroDeCUIT = ConfigurdbDataRow.Item("NroDeCUIT").ToString
                NroIngresosBrutos = ConfigurdbDataRow.Item("NroIngresosBrutos").ToString
                Email = ConfigurdbDataRow.Item("Email").ToString
                Sucursal = ConfigurdbDataRow.Item("Sucursal").ToString
                DigitosInicioCodLocal = ConfigurdbDataRow.Item("DigitosInicioCodLocal").ToString
                'En base a la condicion del comercio buscamos la descripcion del tipo de IVA
                Dim dbCompIVAAdapter As New OleDbDataAdapter("Select * from IVAComprador order by Codigo", InicioCarga.dbConnection)
                Dim dbCompIVADataRow As DataRow
                Dim dbCompIVADatatable As New DataTable
                dbCompIVADatatable.Clear()
                dbCompIVAAdapter.Fill(dbCompIVADatatable)

                Dim dbCompIVAKey(1) As DataColumn
                dbCompIVAKey(0) = dbCompIVADatatable.Columns("Codigo")
                dbCompIVADatatable.PrimaryKey = dbCompIVAKey
                With dbCompIVADatatable.Rows
                    ' CondIVA from the configuration row drives the same IVAComprador lookup as
                    ' for suppliers, filling Descripcion and CodImp only on a match.
                    dbCompIVADataRow = .Find(CondIVA)
                End With
                If Not IsNothing(dbCompIVADataRow) Then
                    With dbCompIVADataRow
                        'Recibe los datos del comprador: Descripcion y Código de impresión
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception
            ' As in the supplier lookup, the error is shown in two message boxes and then
            ' swallowed.
            MsgBox(ex.Message)
            MsgBox("Error en datos de Comercio")

        End Try

    End Sub

    ''' <summary>
    ''' If the supplier is not found, no Return runs, so the function gives the Decimal default
    ''' of 0. This is the same result as a null balance. An error is shown and raised again.
    ''' </summary>
    Public Function SaldoProveedor(ByVal CodProveedor As Integer) As Decimal
        ' Uses the form-level adapter, table and row fields rather than locals. Each call
        ' therefore refills ProveedoresdbDatatable, and ProveedoresdbDataRow holds the found row,
        ' or Nothing, after the call.
        Try
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
            Dim ProveedoresdbDatatableKey(1) As DataColumn
            ProveedoresdbDatatableKey(0) = ProveedoresdbDatatable.Columns("Codigo")
            ProveedoresdbDatatable.PrimaryKey = ProveedoresdbDatatableKey
            With ProveedoresdbDatatable.Rows
                ProveedoresdbDataRow = .Find(CodProveedor)
            End With

            If Not IsNothing(ProveedoresdbDataRow) Then
                With ProveedoresdbDataRow
                    ' The balance is read by position, column 10, so it depends on the column
                    ' order of the adapter's query. For example, a stored 1520.75 returns
                    ' 1520.75D.
                    If Not IsDBNull(.Item(10)) Then
                        Return CDec(.Item(10))
                    Else
                        Return 0D
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Throw with no argument raises the same exception again with its stack trace, so
            ' callers must handle it after the message box closes.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Both print documents render their pages through ImprimeABCX with the same page arguments, so
    ''' what each page shows is decided in that one routine for both the ticket and the invoice.
    ''' </summary>
    Private Sub ImprimirTicket_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles ImprimirTicket.PrintPage
        ImprimeABCX(e)
    End Sub

    Private Sub ImprimirFacturaBCX_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles ImprimirFacturaBCX.PrintPage
        ImprimeABCX(e)
    End Sub
End Class
