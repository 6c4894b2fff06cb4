' Saves per-register settings in the ConfiguracionCaja table, keyed by NroCaja: whether to print a
' ticket, and which document type to print. Each save runs an INSERT when the in-memory table has
' no row for this register and an UPDATE otherwise, then refills that table from the database. The
' shop's setup and a customer's record are loaded through ByRef parameters, and their VAT
' condition codes are resolved against the IVAVendedor and IVAComprador lookup tables. Most
' handlers end in Foco, which gives focus to a visible payment box.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class PagoVentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads Comprobante.Checked rather than the sender. It retries the save in a loop: a first
    ''' failure is retried silently, and each later failure shows the error and asks the user.
    ''' Answering No leaves the loop with the setting unsaved, and answering Yes repeats with no
    ''' limit.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MiComando As New OleDbCommand
        Dim Seguir As Boolean = False
        Dim Cont As Integer = 0
        Do Until Seguir
            Try
                ' Cont counts attempts, so the Cont >= 2 test below keeps a first-attempt error
                ' from reaching the user.
                Cont += 1
                If Comprobante.Checked Then
                    ImprimeTicket = True

                Else
                    ImprimeTicket = False

                End If
                ' Refilling before Find means the choice between INSERT and UPDATE follows the
                ' rows now in the database, not an older cached copy.
                ConfiguracionCajadbDataTable.Clear()
                ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                Dim myCol(1) As DataColumn
                myCol(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ' Keys the table on NroCaja so Rows.Find can fetch this register's row directly.
                ConfiguracionCajadbDataTable.PrimaryKey = myCol
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With
                DoEvents()

                ' With no row for this register, a new one is inserted that supplies only NroCaja
                ' and ImprimeTicket.
                If IsNothing(ConfiguracionCajadbDataRow) Then
                    ConfiguracionCajadbDataset.Clear()
                    With MiComando
                        .CommandType = CommandType.Text
                        ' OleDb ignores parameter names and binds by position, so parameters must
                        ' be added in the order of the ? marks.
                        .CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, ImprimeTicket) " & _
                                        "VALUES (?, ?)"
                        .Parameters.Clear()
                        .Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                        .Parameters.Add("@ImprimeTicket", OleDbType.Boolean).Value = ImprimeTicket


                        .Connection = dbConnection
                        dbConnection.Open()
                        ' The connection stays open only for this command; if ExecuteNonQuery
                        ' throws, the Catch closes it.
                        .ExecuteNonQuery()
                        dbConnection.Close()
                        ' Refilling after the write keeps the cached table in step with the row
                        ' just stored, for the next Find.
                        ConfiguracionCajadbDataTable.Clear()
                        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                    End With
                Else
                    ConfiguracionCajadbDataset.Clear()
                    With MiComando
                        .CommandType = CommandType.Text
                        ' Here ImprimeTicket is added before NroCaja to match the SET-then-WHERE
                        ' order of the ? marks.
                        .CommandText = "UPDATE ConfiguracionCaja SET ImprimeTicket= ? where NroCaja=?"
                        .Parameters.Clear()
                        .Parameters.Add("@ImprimeTicket", OleDbType.Boolean).Value = ImprimeTicket
                        .Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja

                        .Connection = dbConnection
                        dbConnection.Open()
                        .ExecuteNonQuery()
                        dbConnection.Close()
                        ConfiguracionCajadbDataTable.Clear()
                        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                    End With
                End If
                DoEvents()
                Seguir = True

            Catch ex As Exception
                Seguir = False
                ' Closes a connection that may have been left open when the command failed
                ' mid-way.
                dbConnection.Close()
                If Cont >= 2 Then
                    MsgBox(ex.Message)
                    Dim Rta As MsgBoxResult = MsgBox("Error al Guardar opcion de Imprimir Ticket, ¿Reintentar?", MsgBoxStyle.YesNo)
                    If Rta = MsgBoxResult.No Then
                        Exit Do
                    End If
                End If

            End Try
        Loop
        ' Focus is restored whether the save succeeded or the user gave up.
        Call Foco()
    End Sub
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Foco()
    End Sub

    ''' <summary>
    ''' Checks Pago3, then Pago2, then Pago1, and focuses the first one that is visible. For
    ''' example, with Pago3 hidden and Pago2 and Pago1 shown, Pago2 gets focus. If none is visible,
    ''' nothing happens.
    ''' </summary>
    Sub Foco()
        If Pago3.Visible = True Then
            Pago3.Focus()
        Else
            If Pago2.Visible = True Then
                Pago2.Focus()
            Else
                If Pago1.Visible = True Then
                    Pago1.Focus()
                End If
            End If
        End If
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Foco()
    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Foco()
    End Sub
    ''' <summary>
    ''' Opens ItemSel with Sel = 3. If Salida comes back True, the chosen item becomes the current
    ''' document and is saved as TipoDocImpreso and NomDocImpreso for this register.
    ''' </summary>
    Sub Documento()
        Try
            Dim MiComando As New OleDbCommand
            Sel = 3
            ' Resetting the shared item fields first keeps a cancelled dialog from leaving an
            ' earlier selection in them.
            NroItem = 0
            CodImpresionItem = ""
            TipoFacturaImpresionItem = ""
            DescripcionItem = ""
            ' ShowDialog blocks until the dialog closes, and the Salida flag then decides whether
            ' the shared item fields are used.
            ItemSel.ShowDialog()
            ItemSel.Dispose()
            If Salida = True Then
                RegCodDocumento = NroItem
                RegCodImpresionFactura = CodImpresionItem
                RegTipoFactura = TipoFacturaImpresionItem
                TipoDocImpreso = NroItem
                Dim myCol(1) As DataColumn
                myCol(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ' Unlike the ticket handler, this does not refill the table before Find, so the
                ' INSERT/UPDATE choice rests on the contents of the last fill.
                ConfiguracionCajadbDataTable.PrimaryKey = myCol
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With

                If IsNothing(ConfiguracionCajadbDataRow) Then
                    ConfiguracionCajadbDataset.Clear()
                    With MiComando
                        .CommandType = CommandType.Text
                        .CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, TipoDocImpreso, NomDocImpreso) " & _
                                        "VALUES (?, ?, ?)"
                        .Parameters.Clear()
                        .Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                        .Parameters.Add("@TipoDocImpreso", OleDbType.Integer).Value = NroItem
                        .Parameters.Add("@NomDocImpreso", OleDbType.WChar, 50).Value = DescripcionItem


                        .Connection = dbConnection
                        dbConnection.Open()
                        .ExecuteNonQuery()
                        dbConnection.Close()
                        ConfiguracionCajadbDataTable.Clear()
                        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                    End With
                Else
                    ConfiguracionCajadbDataset.Clear()
                    With MiComando
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE ConfiguracionCaja SET TipoDocImpreso= ? , NomDocImpreso= ? where NroCaja=?"
                        .Parameters.Clear()
                        .Parameters.Add("@TipoDocImpreso", OleDbType.SmallInt).Value = NroItem
                        .Parameters.Add("@NomDocImpreso", OleDbType.WChar, 50).Value = DescripcionItem
                        .Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = NroCaja

                        .Connection = dbConnection
                        dbConnection.Open()
                        .ExecuteNonQuery()
                        dbConnection.Close()
                        ConfiguracionCajadbDataTable.Clear()
                        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                    End With
                End If

            End If
        Catch ex As Exception
            ' A single attempt: the error is shown and not retried, and Foco still runs below.
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
        Call Foco()
    End Sub
    Private Sub JrBtnNet20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Documento()
    End Sub
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Foco()
    End Sub
#Region "FUNCIONES"
    ''' <summary>
    ''' Loads every ConfigComercio row ordered by RazonSocial and uses only the first. With an empty
    ''' table, Dr is an empty array, so Dr(0) raises an error that the Catch reports as missing shop
    ''' data.
    ''' </summary>
    Public Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        'Trae los datos de configuracion para la Impresora Fiscal , sobre todo lo enviado por el Archivo
        Dim TablaConfigComercio As New OleDb.OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
        Dim Dr As DataRow()
        Dim DT As New DataTable
        Try
            DT.Clear()
            TablaConfigComercio.Fill(DT)
            Dr = DT.Select()
            If Dr IsNot Nothing Then
                ' These fields are assigned without ToString, so a null (DBNull) value cannot
                ' convert to String. The error jumps to the Catch and leaves the later fields
                ' unassigned.
                Razonsocial = Dr(0).Item("RazonSocial")
                Direccion = Dr(0).Item("Direccion")
                Localidad = Dr(0).Item("Localidad")
                Provincia = Dr(0).Item("Provincia")
                CodPostal = Dr(0).Item("CodPostal")
                Telefono = Dr(0).Item("Telefono")
                CondIVA = Dr(0).Item("CondIVA")
                NroDeCUIT = Dr(0).Item("NroDeCUIT")
                NroIngresosBrutos = Dr(0).Item("NroIngresosBrutos")
                Email = Dr(0).Item("Email")
                Sucursal = Dr(0).Item("Sucursal")
                DigitosInicioCodLocal = Dr(0).Item("DigitosInicioCodLocal").ToString
                Dim TablaIVAVendedor As New OleDb.OleDbDataAdapter("Select * from IVAVendedor order by Codigo", dbConnection)
                Dim DT1 As New DataTable
                DT1.Clear()
                TablaIVAVendedor.Fill(DT1)
                Dim myCol(1) As DataColumn
                myCol(0) = DT1.Columns("Codigo")
                DT1.PrimaryKey = myCol
                Dim Row1 As DataRow
                With DT1.Rows
                    ' Find converts the CondIVA string to the Codigo column's type. If no
                    ' IVAVendedor row matches, Descripcion and CodImp keep the caller's values.
                    Row1 = .Find(CondIVA)
                End With
                If IsNothing(Row1) = False Then
                    With Row1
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
    ''' Loads the whole Clientes table and finds the row whose Codigo equals the argument. If there
    ''' is none, every ByRef argument is left as passed in and no message is shown.
    ''' </summary>
    Public Sub BuscarCliente(ByVal Codigo As Integer, ByRef Nombre As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String, ByRef NroIngBrutos As String, ByRef Email As String, ByRef LimiteDeCredito As String, ByRef Saldo As String, ByRef FechaSaldo As String, ByRef DatosDelTitular As String, ByRef TipoDocumento As String, ByRef NroDocumento As String, ByRef CuentaCorriente As Boolean, ByRef Mayorista As Boolean, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim TablaCliente As New OleDb.OleDbDataAdapter("Select * from Clientes order by codigo", dbConnection)
        Dim Dr As DataRow
        Dim DT As New DataTable
        'Borro el Adapter para recargar con los datos de la base
        Try
            DT.Clear()
            TablaCliente.Fill(DT)
            Dim myCol(1) As DataColumn
            myCol(0) = DT.Columns("Codigo")
            DT.PrimaryKey = myCol
            With DT.Rows
                Dr = .Find(Codigo)
            End With
            If Dr IsNot Nothing Then
                ' Errors here are swallowed. The text fields are read with ToString, so an empty
                ' (null) one gives an empty string and the fields after it are still read.
                Try
                    Nombre = Dr.Item("Nombre").ToString
                    Domicilio = Dr.Item("Domicilio").ToString
                    Localidad = Dr.Item("Localidad").ToString
                    Provincia = Dr.Item("Provincia").ToString
                    Telefono = Dr.Item("Telefono").ToString
                    CondicionIVA = Dr.Item("CondicionIVA").ToString
                    NroIngBrutos = Dr.Item("NroIngBrutos").ToString
                    NroCUIT = Dr.Item("NroCUIT").ToString
                    LimiteDeCredito = Dr.Item("LimiteDeCredito").ToString
                    Saldo = Dr.Item("Saldo").ToString
                    FechaSaldo = Dr.Item("FechaSaldo").ToString
                    DatosDelTitular = Dr.Item("DatosDelTitular").ToString
                    TipoDocumento = Dr.Item("TipoDocumento").ToString
                    NroDocumento = Dr.Item("NroDocumento").ToString
                    ' The two booleans are read without ToString, so a null here fails and is
                    ' swallowed by the inner Try. Email and Observaciones, read after them, then
                    ' keep the caller's values.
                    CuentaCorriente = Dr.Item("CuentaCorriente")
                    Mayorista = Dr.Item("Mayorista")
                    Email = Dr.Item("Email").ToString
                    Observaciones = Dr.Item("Observaciones").ToString
                Catch ex As Exception

                End Try
                ' This lookup still runs after a swallowed error. If the failure came before
                ' CondicionIVA was read, it uses the caller's CondicionIVA value.
                Dim TablaIVAComprador As New OleDb.OleDbDataAdapter("Select * from IVAComprador order by codigo", dbConnection)
                Dim DT1 As New DataTable
                DT1.Clear()
                TablaIVAComprador.Fill(DT1)
                Dim myCol1(1) As DataColumn
                myCol1(0) = DT1.Columns("Codigo")
                DT1.PrimaryKey = myCol1
                Dim Row1 As DataRow
                With DT1.Rows
                    ' Matches the customer's CondicionIVA against IVAComprador.Codigo. Without a
                    ' match, Descripcion and CodImp keep their incoming values.
                    Row1 = .Find(CondicionIVA)
                End With
                If IsNothing(Row1) = False Then
                    With Row1
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")

                    End With
                End If
            End If
        Catch ex As Exception
            ' Errors outside the inner Try, such as a failed fill of either table, are reported
            ' here.
            MsgBox(ex.Message)
            MsgBox("Error en datos Clientes")
        End Try
    End Sub

#Region "EVENTOS"

    ''' <summary>
    ''' Runs for each printed page. The HojaPreimpresa setting takes precedence and selects the
    ''' preprinted-sheet layout. Otherwise ImprimeABCX is used, and for a budget (Presupuesto)
    ''' NumTicket is first set to NroPresupuesto before the layout routine is called.
    ''' </summary>
    Private Sub ImprimirFacturaABCX_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirFacturaABCX.PrintPage
        If My.MySettings.Default.HojaPreimpresa = True Then
            Call ImprimeFacturaBCXPreimpresa(e)
        Else
            If Presupuesto = False Then
                Call ImprimeABCX(e)
            Else
                NumTicket = NroPresupuesto
                Call ImprimeABCX(e)
            End If

        End If
    End Sub
#End Region
#End Region
End Class
