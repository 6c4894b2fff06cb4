' Reads the shop's own configuration and a supplier's record from the database over the form's
' shared dbConnection and hands the values back through ByRef parameters. Each lookup then
' resolves the stored VAT-condition code against a separate table to get its Descripcion and
' CodImp: IVAVendedor for the shop and IVAComprador for the supplier. SaldoProveedores returns one
' supplier's balance as a Decimal using the class-level adapter, table and row. Any error is shown
' in message boxes and not rethrown, so callers get back whatever values were set before the
' failure.
Imports System.Data.OleDb
Partial Public Class PagoCompras
    Inherits System.Windows.Forms.Form

    Public Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, _
                             ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        ' The whole table is loaded and only the first row by RazonSocial order is used, so with
        ' several rows the alphabetically first one wins.
        Dim ConfigComerciodbAdapter As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
        Dim ConfigComerciodbDataRow() As DataRow
        Dim ConfigComerciodbDatatable As New DataTable()
        Try
            ConfigComerciodbDatatable.Clear()
            ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)
            ConfigComerciodbDataRow = ConfigComerciodbDatatable.Select()
            ' Select() returns an array, so this test does not catch an empty table; there,
            ' reading row 0 throws and the catch shows the "complete the data" message.
            If ConfigComerciodbDataRow IsNot Nothing Then
                ' Assigning Item directly to a String throws on a DBNull value, which ends the
                ' method through the catch with the remaining parameters unchanged.
                Razonsocial = (ConfigComerciodbDataRow(0).Item("RazonSocial"))
                Direccion = (ConfigComerciodbDataRow(0).Item("Direccion"))
                Localidad = (ConfigComerciodbDataRow(0).Item("Localidad"))
                Provincia = (ConfigComerciodbDataRow(0).Item("Provincia"))
                CodPostal = (ConfigComerciodbDataRow(0).Item("CodPostal"))
                Telefono = (ConfigComerciodbDataRow(0).Item("Telefono"))
                CondIVA = (ConfigComerciodbDataRow(0).Item("CondIVA"))
                NroDeCUIT = (ConfigComerciodbDataRow(0).Item("NroDeCUIT"))
                NroIngresosBrutos = (ConfigComerciodbDataRow(0).Item("NroIngresosBrutos"))
                Email = (ConfigComerciodbDataRow(0).Item("Email"))
                Sucursal = (ConfigComerciodbDataRow(0).Item("Sucursal"))
                'Buscar Descripcion Condicion de IVA
                DigitosInicioCodLocal = (ConfigComerciodbDataRow(0).Item("DigitosInicioCodLocal").ToString)
                Dim IVAVendedordbAdapter As New OleDbDataAdapter("Select * from IVAVendedor order by Codigo", dbConnection)
                Dim IVAVendedordbDatatable As New DataTable()
                IVAVendedordbDatatable.Clear()
                IVAVendedordbAdapter.Fill(IVAVendedordbDatatable)
                Dim pk(1) As DataColumn
                pk(0) = IVAVendedordbDatatable.Columns("Codigo")
                ' Setting Codigo as the primary key is what lets Rows.Find look the code up;
                ' without it Find throws.
                IVAVendedordbDatatable.PrimaryKey = pk
                Dim IVAVendedordbDataRow As DataRow
                With IVAVendedordbDatatable.Rows
                    IVAVendedordbDataRow = .Find(CondIVA)
                End With
                ' When no IVAVendedor row matches CondIVA, Descripcion and CodImp keep whatever
                ' values the caller passed in.
                If Not IsNothing(IVAVendedordbDataRow) Then
                    With IVAVendedordbDataRow
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception
            ' The real exception text is shown first, followed by a generic prompt to fill in the
            ' shop data.
            MsgBox(ex.Message)
            MsgBox("Error en datos del Comercio , Completelos")
        End Try

    End Sub
    Public Sub BuscarPoveedores(ByVal Codigo As Integer, ByRef Denominacion As String, ByRef NombreContacto As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String, ByRef NroIngBrutos As String, _
                            ByRef Email As String, ByRef CodRubroProvisto As String, ByRef Saldo As String, ByRef FechaSaldo As String, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim ProveedoresdbAdapter As New OleDbDataAdapter("Select * from Proveedores order by codigo", dbConnection)
        Dim ProveedoresdbDataRow As DataRow
        Dim ProveedoresdbDatatable As New DataTable()
        Try
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
            Dim pk(1) As DataColumn
            pk(0) = ProveedoresdbDatatable.Columns("Codigo")
            ' Find matches the supplier by the Integer Codigo against the Codigo key column.
            ProveedoresdbDatatable.PrimaryKey = pk
            With ProveedoresdbDatatable.Rows
                ProveedoresdbDataRow = .Find(Codigo)
            End With
            ' For an unknown Codigo nothing is assigned, so every ByRef argument keeps the
            ' caller's value.
            If ProveedoresdbDataRow IsNot Nothing Then
                'Devolucion Parametros con Datos
                Denominacion = ProveedoresdbDataRow.Item("Denominacion")
                NombreContacto = ProveedoresdbDataRow.Item("NombreContacto")
                Domicilio = ProveedoresdbDataRow.Item("Domicilio")
                Localidad = ProveedoresdbDataRow.Item("Localidad")
                Provincia = ProveedoresdbDataRow.Item("Provincia")
                Telefono = ProveedoresdbDataRow.Item("Telefono")
                CondicionIVA = ProveedoresdbDataRow.Item("CondIVA")
                NroCUIT = ProveedoresdbDataRow.Item("NroDeCUIT")
                ' ToString turns DBNull into an empty string for these three columns and for Email
                ' and Observaciones, while the other columns throw on a null value. Saldo comes
                ' back as text in the current culture's format.
                CodRubroProvisto = ProveedoresdbDataRow.Item("CodRubroProvisto").ToString
                Saldo = ProveedoresdbDataRow.Item("Saldo").ToString
                FechaSaldo = ProveedoresdbDataRow.Item("FechaSaldo").ToString
                Email = ProveedoresdbDataRow.Item("Email").ToString
                Observaciones = ProveedoresdbDataRow.Item("Observaciones").ToString
                'Buscar Descripcion Condicion de IVA
                Dim IVACompradordbAdapter As New OleDbDataAdapter("Select * from IVAComprador order by codigo", dbConnection)
                Dim IVACompradordbDatatable As New DataTable()
                IVACompradordbDatatable.Clear()
                IVACompradordbAdapter.Fill(IVACompradordbDatatable)
                Dim pk2(1) As DataColumn
                pk2(0) = IVACompradordbDatatable.Columns("Codigo")
                ' Same keyed lookup as the shop case, but against IVAComprador and using the
                ' supplier's CondIVA code.
                IVACompradordbDatatable.PrimaryKey = pk2
                Dim IVACompradordbDataRow As DataRow
                With IVACompradordbDatatable.Rows
                    IVACompradordbDataRow = .Find(CondicionIVA)
                End With
                ' No match leaves Descripcion and CodImp as passed in.
                If Not IsNothing(IVACompradordbDataRow) Then
                    With IVACompradordbDataRow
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
    ''' Works on the class-level ProveedoresdbDatatable, ProveedoresdbAdapter and
    ''' ProveedoresdbDataRow, not on the locals of BuscarPoveedores, so each call replaces their
    ''' contents. A missing supplier or an error ends without a Return and yields 0.
    ''' </summary>
    Public Function SaldoProveedores(ByVal CodProveedor As Integer) As Decimal
        Try
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
            Dim pk(1) As DataColumn
            pk(0) = ProveedoresdbDatatable.Columns("Codigo")
            ' The key has to be set again after refilling so that Find works on the freshly loaded
            ' rows.
            ProveedoresdbDatatable.PrimaryKey = pk

            With ProveedoresdbDatatable.Rows
                ProveedoresdbDataRow = .Find(CodProveedor)
            End With

            If Not IsNothing(ProveedoresdbDataRow) Then
                With ProveedoresdbDataRow
                    ' The column is read by position (index 10, the eleventh column in the query's
                    ' order), not by name. A DBNull value becomes Nothing, which converts to 0D,
                    ' so a null balance and a missing supplier both return 0.
                    Return If((IsDBNull(.Item(10))), Nothing, .Item(10))
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
