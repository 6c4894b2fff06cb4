''' <summary>
''' Fills the scale-settings form from application settings when it loads and writes the edited
''' values back on save. The stop bits, parity and handshake combo boxes list the values of their
''' serial-port enumerations, so the selected items can be stored in settings as they are. The
''' code-prefix digits value, DigitosInicioCodLocal, is kept in the ConfigComercio database table
''' instead. It is read from column 11 of the first row and written with an INSERT when the table is
''' empty, or an UPDATE otherwise. Button2 saves and then closes the form, and closing saves again,
''' so that path writes the settings and runs the database command twice.
''' </summary>
Public Class ConfiguraciónBalanzas
    ''' <summary>
    ''' Write mode for GuadarConfigBalanza: 1 means insert, 2 means update, and it is set back to 0
    ''' after a successful write.
    ''' </summary>
    Dim ABMSel As Byte
    Private ReadOnly vali As New Validar
    Dim ModoEdicion As Boolean
    Private Sub ConfiguraciónBalanzas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The combo boxes hold enum values rather than text, which is what lets SelectedItem be
        ' stored directly into settings on save.
        Bitparada.DataSource = [Enum].GetValues(GetType(System.IO.Ports.StopBits))
        Paridad.DataSource = [Enum].GetValues(GetType(System.IO.Ports.Parity))
        Comunic.DataSource = [Enum].GetValues(GetType(System.IO.Ports.Handshake))
        If My.Settings.BalanzaPorPrecio = True Then
            PorPrecio.Checked = True
        Else
            PorPeso.Checked = True
        End If

        NPLU.Value = My.Settings.PLU
        NEnteros.Value = My.Settings.CantEnteros
        NDecimales.Value = My.Settings.CantDecimales

        If My.Settings.BalanzaPuertoRED = True Then
            PorRed.Checked = True
        Else
            PorSerie.Checked = True
        End If

        IP1.Value = My.Settings.IP1
        IP2.Value = My.Settings.IP2
        IP3.Value = My.Settings.IP3
        IP4.Value = My.Settings.IP4
        PuertoIP.Value = My.Settings.PuertoIP
        PuertoSerie.Text = My.Settings.PuertoSerieBalaza
        Velocidad.Text = My.Settings.VelocidadSerieBalanza


        ' This only works after the DataSource assignments above, since the stored enum value must
        ' already be in the list to be selected.
        Bitparada.SelectedItem = My.Settings.BitsParada
        Paridad.SelectedItem = My.Settings.Paridad
        Comunic.SelectedItem = My.Settings.Conexión
        bits.Value = My.Settings.Bits
        DTR.Checked = My.Settings.DTR

        TE.Text = My.Settings.TE
        TL.Text = My.Settings.TL
        TBE.Text = My.Settings.TBE
        TBL.Text = My.Settings.TBL

        UsarBalanza.Checked = My.Settings.UsarBalanza
        UsarBalanzaImpresora.Checked = My.Settings.UsarBalanzaImpresora
        ' FillSchema loads the table structure into the dataset only; the separate DataTable
        ' receives the rows.
        ConfigComerciodbAdapter.FillSchema(ConfigComerciodbDataset, SchemaType.Source, "ConfigComercio")
        ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)
        CargarConfigComercio()
    End Sub

    ''' <summary>
    ''' Resolves the prefix digits, using "24" whenever there is no row or column 11 is null or
    ''' empty. For example, an empty table gives "24", and a first row holding "20" gives "20".
    ''' </summary>
    Public Sub CargarConfigComercio()
        ConfigComerciodbDatatable.Clear()
        ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable) ' Carga el Datatable
        If ConfigComerciodbDatatable.Rows.Count = 0 Then
            DigitosInicioCodLocalTextBox.Text = "24"

            Exit Sub
        End If
        ConfigComerciodbDatatable.Clear()
        ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable) ' Carga el Datatable
        ' Only the first row is read, which is the first by RazonSocial because of the adapter's
        ' ORDER BY.
        ConfigComerciodbDataRow = ConfigComerciodbDatatable.Rows(0)
        If Not IsNothing(ConfigComerciodbDataRow) Then
            With ConfigComerciodbDataRow
                DigitosInicioCodLocalTextBox.Text = "24"
                ' OrElse short-circuits, so a DBNull value is never compared with "".
                If IsDBNull(.Item(11)) OrElse .Item(11) = "" Then
                    DigitosInicioCodLocalTextBox.Text = "24"
                Else
                    DigitosInicioCodLocalTextBox.Text = .Item(11)
                End If
            End With
        Else
            DigitosInicioCodLocalTextBox.Text = "24"
        End If
    End Sub
   
    Private ReadOnly ConfigComerciodbAdapter As New OleDb.OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
    Private ReadOnly ConfigComerciodbDataset As New DataSet
    Private ReadOnly ConfigComerciodbDatatable As New DataTable 'CLASE DATATABLE (TABLA TEMPORAL)
    Dim ConfigComerciodbDataRow As DataRow
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' One command object is reused for every save, so its parameters are cleared before each new
    ''' text is assigned.
    ''' </summary>
    Private ReadOnly Res As Boolean, cmd As New OleDb.OleDbCommand
    Public Sub GuadarConfigBalanza()
        Try
            If PorPrecio.Checked = True Then
                My.Settings.BalanzaPorPrecio = True
            Else
                My.Settings.BalanzaPorPrecio = False
            End If

            My.Settings.PLU = NPLU.Value
            My.Settings.CantEnteros = NEnteros.Value
            My.Settings.CantDecimales = NDecimales.Value

            If PorRed.Checked = True Then
                My.Settings.BalanzaPuertoRED = True
            Else
                My.Settings.BalanzaPuertoRED = False
            End If

            My.Settings.IP1 = IP1.Value
            My.Settings.IP2 = IP2.Value
            My.Settings.IP3 = IP3.Value
            My.Settings.IP4 = IP4.Value
            My.Settings.PuertoIP = PuertoIP.Value
            My.Settings.PuertoSerieBalaza = PuertoSerie.Text
            My.Settings.VelocidadSerieBalanza = Velocidad.Text


            My.Settings.BitsParada = Bitparada.SelectedItem
            My.Settings.Paridad = Paridad.SelectedItem
            My.Settings.Conexión = Comunic.SelectedItem
            My.Settings.Bits = bits.Value
            My.Settings.DTR = DTR.Checked
            My.Settings.TE = TE.Text
            My.Settings.TL = TL.Text
            My.Settings.TBE = TBE.Text
            My.Settings.TBL = TBL.Text


            My.Settings.UsarBalanza = UsarBalanza.Checked
            My.Settings.UsarBalanzaImpresora = UsarBalanzaImpresora.Checked
            My.Settings.Save()


            ' Fill appends to whatever rows are already loaded; only whether the count is zero
            ' matters here.
            ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)
            If ConfigComerciodbDatatable.Rows.Count = 0 Then
                ABMSel = 1
            Else
                ABMSel = 2
            End If
            cmd.CommandType = CommandType.Text
            Select Case ABMSel
                Case 1
                    cmd.CommandText = "INSERT INTO ConfigComercio (DigitosInicioCodLocal) VALUES (?)"
                    cmd.Parameters.Clear()

                    ' OleDb binds parameters by position to the ? marker, so the name is only a
                    ' label. The value is sized to 4 characters.
                    cmd.Parameters.Add("@DigitosInicioCodLocal", OleDb.OleDbType.WChar, 4).Value = DigitosInicioCodLocalTextBox.Text

                Case 2
                    ' With no WHERE clause, the update sets the column in every row of the table.
                    cmd.CommandText = "UPDATE ConfigComercio SET DigitosInicioCodLocal= ? "
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@DigitosInicioCodLocal", OleDb.OleDbType.WChar, 4).Value = DigitosInicioCodLocalTextBox.Text

            End Select
            cmd.Connection = dbConnection
            ' The connection is opened only around the write and is closed again in the Catch if
            ' the command fails.
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            dbConnection.Close()
            ABMSel = 0
            ModoEdicion = False

        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, so Button2 still closes the form
            ' after a failed save.
            MsgBox(ex.Message)
            dbConnection.Close()
        End Try
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        GuadarConfigBalanza()
        ' Closing raises the Closed event, whose handler calls GuadarConfigBalanza a second time.
        Close()
    End Sub

    Private Sub DigitosInicioCodLocalTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles DigitosInicioCodLocalTextBox.TextChanged

    End Sub

    Private Sub ConfiguraciónBalanzas_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        GuadarConfigBalanza()
    End Sub
End Class
