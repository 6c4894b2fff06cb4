' Provides shared OleDb helpers for a table viewer, working against a password-protected Jet
' database and a data set copied from VisorTablas. Conectar must run first: it stores the data
' file, the SELECT text and the connection string in module fields and opens dbConnection. The
' header and list routines then read column names and rows from dbDataSet by the table chosen in
' VisorTablas.cboTablas. The overloads that take a connection string or file name open their own
' connections and do not touch the shared state.
Imports System.Data.OleDb
Imports System.Data
Imports System
Imports System.IO
Imports System.Data.Common
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Module ADONETUtil
    Friend dbDataTable As DataTable
    Friend dbDataSet As DataSet
    Friend dbDataAdapter As OleDbDataAdapter
    Friend CadenaConexion As String
    Friend CadenaSelect As String
    Friend ArchivoDatos As String
    ''' <summary>
    ''' Read once, when the module's fields are first initialized; later changes to the combo
    ''' selection do not update it.
    ''' </summary>
    Friend NombreTabla As String = CStr(VisorTablas.cboTablas.SelectedItem)
    '##############################################################################
    '############## Genérico
    Friend Sub Conectar(Optional ByVal nombreBaseDatos As String = "",
 Optional ByVal commandString As String = "")

        Try

            ' An empty argument reuses the previous file, so after one successful call Conectar()
            ' with no arguments reconnects to the same database.
            If nombreBaseDatos = "" Then
                nombreBaseDatos = ArchivoDatos
            End If
            ArchivoDatos = nombreBaseDatos

            ' With no file known at all, nothing is connected and dbDataSet keeps whatever it held
            ' before.
            If ArchivoDatos = "" Then Exit Sub

            ' The default query is built only the first time, from NombreTabla; after that the
            ' last command string is kept and reused.
            If CadenaSelect = "" Then
                CadenaSelect = "SELECT * FROM " + NombreTabla
            End If

            If commandString = "" Then
                commandString = CadenaSelect
            End If
            CadenaSelect = commandString

            ' The stored connection string is reused by NombresColumnas() if dbConnection is still
            ' Nothing.
            CadenaConexion = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ArchivoDatos & ";Persist Security Info=false;Jet OLEDB:Database Password=" & Contraseña & ";"

            'Open a connection to the database. This code will work with
            'any OleDb data source by changing the Provider
            Try

                ' The previous connection is closed before its reference is replaced, so
                ' reconnecting does not leave an earlier connection open.
                If dbConnection IsNot Nothing Then dbConnection.Close()
                dbConnection = New OleDbConnection(CadenaConexion)

            Catch ex As Exception

                MessageBox.Show("Error al crear la conexión:" + Chr(13) + Chr(10) + ex.Message)
                Exit Sub

            End Try

            dbConnection.Open()

            ' Copy duplicates both the schema and the rows, so changes to dbDataSet do not reach
            ' VentasDataSet1.
            dbDataSet = VisorTablas.VentasDataSet1.Copy()

        Catch e As Exception

            MsgBox(e.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Columns are taken from the dbDataSet table at the same index as the combo selection, which
    ''' assumes the combo lists tables in data set order.
    ''' </summary>
    Friend Function NombresColumnas() As String()

        Dim dbColumn As DataColumn
        Dim myColIndex As Integer
        Dim myColCount As Integer
        Dim ary() As String = Nothing

        Try

            If dbConnection Is Nothing Then

                dbConnection = New OleDbConnection(CadenaConexion)

            End If

            If dbConnection.State <> ConnectionState.Open Then
                dbConnection.Open()
            End If

            ' With 4 columns, myColCount is 3, and ReDim ary(3) gives the four slots 0..3.
            myColCount = dbDataSet.Tables(VisorTablas.cboTablas.SelectedIndex).Columns.Count - 1
            ReDim ary(myColCount)

            For myColIndex = 0 To myColCount
                dbColumn = dbDataSet.Tables(VisorTablas.cboTablas.SelectedIndex).Columns(myColIndex)
                ary(myColIndex) = dbColumn.ColumnName
            Next
            NombresColumnas = ary

        Catch e As Exception

            ' On failure the caller gets Nothing if the error came before the ReDim, otherwise an
            ' array filled only up to the failing column.
            NombresColumnas = ary

        End Try

    End Function
    Friend Function NombresMisTablas() As String()

        Dim dbTable As DataTable
        Dim cant As Integer
        Dim i As Integer
        Dim ary() As String = Nothing

        Try


            ' Names come from VentasDataSet1 itself, not from the copy in dbDataSet or from the
            ' database file.
            cant = VisorTablas.VentasDataSet1.Tables.Count - 1
            ReDim ary(cant)
            For i = 0 To cant

                dbTable = VisorTablas.VentasDataSet1.Tables(i)
                ary(i) = dbTable.TableName

            Next i
            NombresMisTablas = ary

        Catch e As Exception

            NombresMisTablas = ary

        End Try

    End Function
    ''' <summary>
    ''' Keeps only the text after the last backslash, e.g. "C:\datos\ventas.mdb" gives "ventas.mdb";
    ''' a path with no backslash is returned unchanged.
    ''' </summary>
    Friend Function NombreBase(ByVal path As String) As String

        Dim sep As Integer
        sep = path.LastIndexOf("\")
        If sep > -1 Then
            NombreBase = path.Substring(sep + 1)
        Else
            NombreBase = path
        End If

    End Function
    Friend Sub AsignarCabeceraLista(ByVal ListView1 As ListView)

        Dim i As Integer
        Dim q() As String

        Try

            ' Clearing the columns first means repeated calls replace the headers instead of
            ' appending to them.
            With ListView1
                .View = View.Details
                .FullRowSelect = True
                .GridLines = True
                .LabelEdit = False
                .HideSelection = False
                .Columns.Clear()
            End With
            DoEvents()

            q = NombresColumnas()
            If Not q Is Nothing Then

                ' Each header is 100 pixels wide and left aligned; if no names can be read, the
                ' list is left with no columns, and any error is swallowed.
                For i = 0 To q.Length - 1
                        ListView1.Columns.Add(q(i), 100, HorizontalAlignment.Left)
                Next i
            End If

        Catch e As Exception



        End Try
    End Sub
    Friend Sub AsignarCabeceraLista(ByVal ListView1 As ListView, ByVal cboCampos As ComboBox)

        Dim I As Integer

        Try

            ' The combo is filled from the headers just created, so its items always match the
            ' ListView columns in the same order.
            AsignarCabeceraLista(ListView1)

            cboCampos.Items.Clear()
            For I = 0 To ListView1.Columns.Count - 1
                cboCampos.Items.Add(ListView1.Columns(I).Text)
            Next I

            If cboCampos.Items.Count > 0 Then cboCampos.SelectedIndex = 0

        Catch e As Exception


        End Try

    End Sub
    ''' <summary>
    ''' Runs the given SQL on the shared connection and shows the resulting rows; only as many
    ''' fields per row as the ListView has columns are shown.
    ''' </summary>
    Friend Sub LLenarLista(ByVal unListView As ListView, ByVal Seleccion As String)
        Dim ColIndex As Integer
        Dim MyListViewItem As ListViewItem = Nothing
        Dim DbDataAdapter As OleDbDataAdapter
        Dim DbTable As DataTable
        Dim dbRow As DataRow

        Try
            CambiarCursor()
            unListView.Items.Clear()
            DbDataAdapter = New OleDbDataAdapter(Seleccion, dbConnection)
            DbTable = New DataTable
            DbDataAdapter.Fill(DbTable)
            ' The same query also fills dbDataSet; with no table name given, the adapter loads the
            ' rows into its default table in that data set.
            DbDataAdapter.Fill(dbDataSet)

            For Each dbRow In DbTable.Rows
                For ColIndex = 0 To unListView.Columns.Count - 1
                    If ColIndex = 0 Then
                        MyListViewItem = unListView.Items.Add(dbRow.Item(ColIndex).ToString())
                        ' The source DataRow is kept in Tag so a selected item can be traced back
                        ' to its row.
                        MyListViewItem.Tag = dbRow
                    Else
                        MyListViewItem.SubItems.Add(dbRow(ColIndex).ToString())
                    End If
                Next
            Next dbRow
            MOk()

        Catch ex As Exception

            MOk()
            VB.MsgBox(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Fills the ListView from the dbDataSet table named by the combo text, without querying the
    ''' database.
    ''' </summary>
    Friend Sub LLenarLista2(ByVal unListView As ListView)

        Dim dbRow As DataRow = Nothing
        Dim MyListViewItem As ListViewItem = Nothing
        Dim ColIndex As Integer, rowidx As Integer
        Dim NomTabla As String
        Try

            CambiarCursor()
            unListView.Items.Clear()
            NomTabla = VisorTablas.cboTablas.Text


            If dbConnection.State = ConnectionState.Closed Then dbConnection.Open()


            Dim NumRegs As Integer = dbDataSet.Tables(NomTabla).Rows.Count

            ' Both loops are 1-based and index with minus one, e.g. 2 rows by 3 columns reads rows
            ' 0..1 and fields 0..2.
            For rowidx = 1 To NumRegs
                For ColIndex = 1 To unListView.Columns.Count
                    dbRow = dbDataSet.Tables(NomTabla).Rows(rowidx - 1)

                    If ColIndex = 1 Then
                        MyListViewItem = unListView.Items.Add(dbRow.Item(ColIndex - 1).ToString())
                        MyListViewItem.Tag = dbRow
                    Else
                        MyListViewItem.SubItems.Add(dbRow.Item(ColIndex - 1).ToString())
                    End If
                Next
            Next
            MOk()

        Catch ex As Exception

            MOk()
            VB.MsgBox(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Lists the user tables of the given database file through its own connection, using the same
    ''' module password as Conectar.
    ''' </summary>
    Friend Function NombresTablas2(ByVal nombreBase As String) As String()

        Dim DbSchemaConn As OleDb.OleDbConnection
        Dim dbSchemaTable As DataTable
        Dim dbSchemaRows As DBNull
        Dim dbSchemaArray() As Object

        Dim myReturn() As String = Nothing
        Dim myNumTables As Integer
        Dim tblIndex As Integer
        Dim myConnectionString As String

        ' VB names are case-insensitive, so NombreBase here is the parameter, which hides the
        ' function of the same name.
        myConnectionString =
        "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & NombreBase & ";Persist Security Info=false;Jet OLEDB:Database Password=" & Contraseña & ";"

        ' Open a connection with using the connection string.
        DbSchemaConn = New OleDb.OleDbConnection(myConnectionString)

        ' Sets a Null value.
        dbSchemaRows = System.DBNull.Value

        ' Creates an array of database object types, limited to tables.
        Dim dbProperties(3) As Object
        dbProperties(0) = dbSchemaRows
        dbProperties(1) = dbSchemaRows
        dbProperties(2) = dbSchemaRows
        ' Restrictions are catalog, schema, table name and table type; nulls leave the first three
        ' open, and "TABLE" limits the result to user tables.
        dbProperties(3) = "TABLE"
        dbSchemaArray = dbProperties

        ' Opens the connection.
        DbSchemaConn.Open()

        ' Gets the table information, using the array to limit the returned information
        dbSchemaTable = DbSchemaConn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, dbSchemaArray)

        ' Sets the array by the number of returned tables.
        myNumTables = dbSchemaTable.Rows.Count - 1
        ' A database with no tables returns Nothing rather than an empty array.
        If myNumTables > -1 Then

            ReDim myReturn(myNumTables)
            For tblIndex = 0 To dbSchemaTable.Rows.Count - 1
                myReturn(tblIndex) = dbSchemaTable.Rows(tblIndex).Item("TABLE_NAME").ToString
            Next

        End If
        DbSchemaConn.Close()

        NombresTablas2 = myReturn
    End Function
    ''' <summary>
    '''''' Devuelve un array con los nombres de las Columnas
    '''''' del SQL almacendo en SelectCommandText
    ''' </summary>
    ''' <param name="connectionString">El nombre del Archivo de Datos</param>
    ''' <param name="selectCommandText">El SQL a utilizar</param>
    ''' <returns>Un Array de Strings, con los Nombres de Columnas</returns>
    ''' <remarks></remarks>
    Friend Function NombresColumnas(ByVal connectionString As String, ByVal selectCommandText As String) As String()
        Dim dbColumn As DataColumn
        Dim dbConn As New OleDbConnection(connectionString)
        Dim dbDataAdapter As OleDbDataAdapter
        Dim dbDataSet As New DataSet
        Dim ColIndex As Integer
        Dim ColCount As Integer
        Dim ColumnNames() As String

        dbDataAdapter = New OleDbDataAdapter(selectCommandText, dbConn)
        dbDataAdapter.Fill(dbDataSet)

        ' Only the first result table is read; a query with no columns gives ReDim
        ' ColumnNames(-1), an empty array.
        ColCount = dbDataSet.Tables(0).Columns.Count - 1
        ReDim ColumnNames(ColCount)


        For ColIndex = 0 To ColCount
            dbColumn = dbDataSet.Tables(0).Columns(ColIndex)
            ColumnNames(ColIndex) = dbColumn.ColumnName
        Next
        dbConn.Close()
        NombresColumnas = ColumnNames
    End Function
    ''' <summary>
    ''' Loads the query's rows into a new data set under myTableName and returns it; the command
    ''' builder supplies the insert, update and delete commands that Update needs.
    ''' </summary>
    Public Function CreateCmdsAndUpdate(ByVal myConnection As String,
    ByVal mySelectQuery As String, ByVal myTableName As String) As DataSet

        ' Create a connection.
        Dim myDBConnection As OleDbConnection = New OleDb.OleDbConnection(myConnection)

        ' Create a DataAdapter.
        Dim myDataAdapter As New OleDbDataAdapter

        ' Create a SelectCommand.
        myDataAdapter.SelectCommand = New OleDbCommand(mySelectQuery, myDBConnection)

        ' Create a CommandBuilder to generate the SQL
        ' statements automatically.
        Dim custCB As OleDbCommandBuilder = New OleDbCommandBuilder(myDataAdapter)

        ' Open a connection with the database.
        myDBConnection.Open()

        ' Fill a dataset.
        Dim custDS As New DataSet
        ' The connection is opened before Fill, so Fill leaves it open, and Finally closes it even
        ' if Fill or Update throws.
        Try
            myDataAdapter.Fill(custDS, myTableName)

            ' Send it back to database.
            myDataAdapter.Update(custDS, myTableName)

        Finally
            ' Close the connection.
            myDBConnection.Close()
        End Try
        CreateCmdsAndUpdate = custDS

    End Function
    '##############################################################################
    '############## Fin Genérico

End Module
