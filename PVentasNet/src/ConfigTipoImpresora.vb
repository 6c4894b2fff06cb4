' Edits the printer setup of the cash register numbered NroCaja: its printer type, model, port and
' speed go to that register's row in the ConfiguracionCaja table, and a maximum-character value
' goes to My.Settings. On load the row is read into the variables Impresora, Modelo, Puerto,
' Velocidad, ImprimeTicket and ImprimeListado, which then drive the radio buttons and combo boxes.
' GuadarConfigImpre runs the reverse path, from the controls to those variables and then to an
' INSERT or UPDATE. It runs from the accept button and again whenever the form closes. Two further
' handlers download zip archives to the desktop.
Imports System.Data.OleDb

Public Class ConfigTipoImpresora
    ''' <summary>
    ''' Reads every column of every register's row over the connection held by InicioCarga; the row
    ''' for this register is picked out in memory by Find, not by a WHERE clause.
    ''' </summary>
    Private ReadOnly ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", InicioCarga.dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As New DataSet
    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable
    Private ConfiguracionCajadbDataRow As DataRow
    ''' <summary>
    ''' One command object is reused for both INSERT and UPDATE, so its text and parameters are
    ''' reset before each use.
    ''' </summary>
    Private ReadOnly cmd As New OleDbCommand

    Private Sub ConfigTipoImpresora_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ComboHasar lists the enum's values in enum order, so a stored Modelo for a Hasar printer
        ' is an index into that order.
        ComboHasar.DataSource = [Enum].GetValues(GetType(FiscalPrinterLib.ModelosDeImpresoras))


        Me.ConfiguracionCajadbDataTable.Clear()
        ' The schema goes into the dataset, while the rows go into the separate table that the
        ' rest of the form searches.
        Me.ConfiguracionCajadbAdapter.FillSchema(Me.ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
        Me.ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)

        Me.Label3.Text = "Caja N° " & NroCaja

        ' With no rows at all, the variables keep whatever values they held before the form
        ' opened.
        If Me.ConfiguracionCajadbDataTable.Rows.Count <> 0 Then
            Dim PrimaryKeyColumns(1) As DataColumn
            PrimaryKeyColumns(0) = Me.ConfiguracionCajadbDataTable.Columns("NroCaja")
            Me.ConfiguracionCajadbDataTable.PrimaryKey = PrimaryKeyColumns

            With Me.ConfiguracionCajadbDataTable.Rows
                ' Rows.Find requires the primary key set just above; it returns Nothing when this
                ' register has no row, which also leaves the variables unchanged.
                Me.ConfiguracionCajadbDataRow = .Find(NroCaja)
            End With


            If Not IsNothing(Me.ConfiguracionCajadbDataRow) Then
                ' Each nullable column falls back to 0, so a row with a null Puerto still selects
                ' index 0 in ComboBox4 below.
                Impresora = IIf(IsDBNull(Me.ConfiguracionCajadbDataRow.Item("Impresora")), 0, Me.ConfiguracionCajadbDataRow.Item("Impresora"))
                Modelo = IIf(IsDBNull(Me.ConfiguracionCajadbDataRow.Item("Modelo")), 0, Me.ConfiguracionCajadbDataRow.Item("Modelo"))
                Puerto = IIf(IsDBNull(Me.ConfiguracionCajadbDataRow.Item("Puerto")), 0, Me.ConfiguracionCajadbDataRow.Item("Puerto"))
                Velocidad = IIf(IsDBNull(Me.ConfiguracionCajadbDataRow.Item("Velocidad")), 0, Me.ConfiguracionCajadbDataRow.Item("Velocidad"))
                ImprimeTicket = IIf(IsDBNull(Me.ConfiguracionCajadbDataRow.Item("ImprimeTicket")), 0, Me.ConfiguracionCajadbDataRow.Item("ImprimeTicket"))
                ImprimeListado = IIf(IsDBNull(Me.ConfiguracionCajadbDataRow.Item("ImprimeListado")), 0, Me.ConfiguracionCajadbDataRow.Item("ImprimeListado"))
            End If

        End If

        ' Impresora picks the radio button and, for types 1 to 3, which combo box receives Modelo
        ' as its index; for example Impresora 2 with Modelo 3 checks RadioButton2 and selects item
        ' 3 of ComboHasar. Types 4 to 6 have no model list.
        Select Case Impresora

            Case 1 'Epson
                Me.RadioButton1.Checked = True
                Me.ComboBox1.SelectedIndex = Modelo

            Case 2 'Hasar
                Me.RadioButton2.Checked = True
                Me.ComboHasar.SelectedIndex = Modelo

            Case 3 'NCR
                Me.RadioButton3.Checked = True
                Me.ComboBox3.SelectedIndex = Modelo

            Case 4
                Me.RadioButton4.Checked = True
            Case 5
                Me.RadioButton5.Checked = True
            Case 6
                Me.RadioButton6.Checked = True

        End Select

        ' Port and speed are stored as combo indexes, not as the values shown in the lists.
        Me.ComboBox4.SelectedIndex = Puerto
        Me.ComboBox5.SelectedIndex = Velocidad

        If Not IsNothing(My.Settings.MaximoCaracteres) Then
            MaximoCaracteres.Text = My.Settings.MaximoCaracteres
        End If

    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GuadarConfigImpre()
    End Sub

    Public Sub GuadarConfigImpre()
        On Error GoTo Err

        ' The character limit is saved to user settings before, and independently of, the database
        ' write.
        My.Settings.MaximoCaracteres = MaximoCaracteres.Text
        My.Settings.Save()

        ' Each checked radio button sets the printer type; types 1 to 3 also take the model from
        ' their own combo, while types 4 to 6 leave Modelo at its previous value.
        If Me.RadioButton1.Checked Then
            Modelo = Me.ComboBox1.SelectedIndex
            Impresora = 1
        End If
        If Me.RadioButton2.Checked Then

            Modelo = Me.ComboHasar.SelectedIndex
            Impresora = 2
        End If
        If Me.RadioButton3.Checked Then

            Modelo = Me.ComboBox3.SelectedIndex
            Impresora = 3
        End If
        If Me.RadioButton4.Checked Then
            Impresora = 4
        End If

        If Me.RadioButton5.Checked Then
            Impresora = 5
        End If
        If Me.RadioButton6.Checked Then
            Impresora = 6
        End If
        Puerto = Me.ComboBox4.SelectedIndex
        Velocidad = Me.ComboBox5.SelectedIndex

        ' The table is re-read so that the insert-or-update choice reflects the database as it is
        ' now, not as it was at load.
        ConfiguracionCajadbDataTable.Clear()
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

        Dim PrimaryKeyColumns(1) As DataColumn
        PrimaryKeyColumns(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
        ConfiguracionCajadbDataTable.PrimaryKey = PrimaryKeyColumns

        With ConfiguracionCajadbDataTable.Rows
            ConfiguracionCajadbDataRow = .Find(NroCaja)
        End With

        ' No row for this register means the first save inserts one; after that, later saves
        ' update it.
        If IsNothing(ConfiguracionCajadbDataRow) Then
            ConfiguracionCajadbDataset.Clear()
            cmd.CommandType = CommandType.Text


            ' OleDb binds "?" placeholders by position, so the parameters must be added in exactly
            ' the column order listed here; their names are ignored.
            cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, Impresora, Modelo, Puerto, Velocidad, ImprimeTicket, ImprimeListado) VALUES (?,?,?,?,?,?,?)"

            cmd.Parameters.Clear()
            cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
            cmd.Parameters.Add("@Impresora", OleDbType.Integer).Value = Impresora
            cmd.Parameters.Add("@Modelo", OleDbType.Integer).Value = Modelo
            cmd.Parameters.Add("@Puerto", OleDbType.Integer).Value = Puerto
            cmd.Parameters.Add("@Velocidad", OleDbType.Integer).Value = Velocidad
            ' The two print flags are written back exactly as they were loaded, since no control
            ' on this form changes them.
            cmd.Parameters.Add("@ImprimeTicket", OleDbType.Boolean).Value = ImprimeTicket
            cmd.Parameters.Add("@ImprimeListado", OleDbType.Boolean).Value = ImprimeListado

            cmd.Connection = dbConnection
            ' The connection is opened only around the command, because ExecuteNonQuery needs an
            ' open connection, while the adapter's Fill opens and closes it by itself.
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            dbConnection.Close()

        Else
            ConfiguracionCajadbDataset.Clear()
            cmd.CommandType = CommandType.Text
            ' In the UPDATE the key comes last in the WHERE clause, so @NroCaja is added after the
            ' six SET values to keep positional order.
            cmd.CommandText = "UPDATE ConfiguracionCaja SET Impresora= ?, Modelo= ?, Puerto= ?, Velocidad= ?, ImprimeTicket= ?, ImprimeListado= ? where NroCaja = ? "
            cmd.Parameters.Clear()

            cmd.Parameters.Add("@Impresora", OleDbType.Integer).Value = Impresora
            cmd.Parameters.Add("@Modelo", OleDbType.Integer).Value = Modelo
            cmd.Parameters.Add("@Puerto", OleDbType.Integer).Value = Puerto
            cmd.Parameters.Add("@Velocidad", OleDbType.Integer).Value = Velocidad
            cmd.Parameters.Add("@ImprimeTicket", OleDbType.Boolean).Value = ImprimeTicket
            cmd.Parameters.Add("@ImprimeListado", OleDbType.Boolean).Value = ImprimeListado

            cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja

            cmd.Connection = dbConnection
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            dbConnection.Close()
        End If

        ' Reloads the table so that it matches what was just written.
        Me.ConfiguracionCajadbDataTable.Clear()
        Me.ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)

        On Error Resume Next
        Exit Sub

' An error at any step closes the connection if it was left open and shows the error text; changes
' made before the error, such as the saved setting, stay.
Err: If dbConnection.State = ConnectionState.Open Then dbConnection.Close()
        MsgBox(Err.Description)
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.GuadarConfigImpre()
        ' Closing raises the Closed event, which runs GuadarConfigImpre once more, so this path
        ' saves twice.
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim DirOrigen As String = "http://downloads.example/epson.zip"
            Dim DirDestino As String
            DirDestino = My.Computer.FileSystem.SpecialDirectories.Desktop & "\epson.zip"
            ' The arguments are an empty user name and password, a progress dialog shown, a 500
            ' millisecond timeout, and overwrite of an existing desktop file.
            My.Computer.Network.DownloadFile(New Uri(DirOrigen), DirDestino, "", "", True, 500, True)

            MsgBox("¡El Archivo epson.zip se a descargado con Éxito!", MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim DirOrigen As String = "http://downloads.example/hasar.zip"
            Dim DirDestino As String
            DirDestino = My.Computer.FileSystem.SpecialDirectories.Desktop & "\hasar.zip"
            My.Computer.Network.DownloadFile(New Uri(DirOrigen), DirDestino, "", "", True, 500, True)

            MsgBox("¡El Archivo hasar.zip se a descargado con Éxito!", MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged

    End Sub

    Private Sub ConfigTipoImpresora_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Every close of the form saves the current control values, including a close without
        ' pressing the accept button.
        Me.GuadarConfigImpre()
    End Sub
End Class
