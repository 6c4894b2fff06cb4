Imports System.Data.OleDb

Public Class VisorMovimientos

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private ReadOnly dbAdapter As New OleDbDataAdapter
    Private ReadOnly dbDataSet As New DataSet
    ''' <summary>
    ''' Holds the movements shown in the grid; Filtrar clears it before each fill so rows of an
    ''' earlier query don't pile up.
    ''' </summary>
    Private ReadOnly dbDataTable As New DataTable

    ' Recordset para Configuracion Caja - Array de Cajas
    Private ReadOnly ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As New DataSet
    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable
    Private ReadOnly ConfiguracionCajadbDataRow As DataRow

    Private Sub VisorMovimientos_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' Only the time part of these values is used in the query. They are taken straight
            ' from today's date, so no text is parsed with the current culture.
            Hora1.Value = Now.Date
            Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
        Cajas.DataSource = ConfiguracionCajadbDataTable
        Cajas.DisplayMember = "NroCaja"
        Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Binding selects the first register, so the text is emptied afterwards; an empty box adds
        ' no register condition in Filtrar, so the first list shows all registers.
        Cajas.Text = ""

        Me.Text = "Listado de Movimientos"
        JrBtnNet1.Texto = "Listado de Movimientos"

        Filtrar()

    End Sub

    ''' <summary>
    ''' Sel is set to 2 before the picker opens; the shared Salida and NroItem are read after it
    ''' closes, and the seller box changes only when Salida is True.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        '############################
        'Buscador Otro Item
        '############################
        Sel = 2 ''Tipo
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Vendedores.Text = NroItem
        End If
    End Sub

    ''' <summary>
    ''' Builds an Access-style SQL query from the form's controls and loads the matching movements,
    ''' newest first, into dbDataTable.
    ''' </summary>
    Public Sub Filtrar()

        Try

            ' Filtro por Vendedor, Caja y/o Movimiento

            Cadena = IIf(Vendedores.Text = "", "", " and CodEmpleado = " & Val(Vendedores.Text) & "") + IIf(Cajas.Text = "", "", " and NroCaja = " & Val(Cajas.Text) & "") + IIf(Movimientos.Text = "", "", " and CodMovimiento = " & Val(Mid(Movimientos.Text, 1, 1)) & "")

            Dim miAdapter As New OleDbDataAdapter

            dbDataTable.Clear()

            ' With more than one user the query joins Vendedores to add seller names; the inner
            ' join leaves out movements whose CodEmpleado has no matching seller. The single-user
            ' query has no join and no name columns.
            If My.Settings.MonoUsuario = False Then
                ' Each bound joins a Fecha picker's day with an Hora picker's time, written month
                ' first between # signs; the default times cover a whole day.
                miAdapter = New OleDbDataAdapter("select CajaDiaria.*, Vendedores.Nombre, Vendedores.Apellido from CajaDiaria inner join Vendedores on (Vendedores.Codigo=CajaDiaria.CodEmpleado) where (CajaDiaria.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (CajaDiaria.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena & " Order by Fecha Desc", dbConnection)
            Else
                miAdapter = New OleDbDataAdapter("select CajaDiaria.* from CajaDiaria where (CajaDiaria.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (CajaDiaria.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena & " Order by Fecha Desc", dbConnection)
            End If

            miAdapter.Fill(dbDataTable)
            DataGridView1.DataSource = dbDataTable
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Resets every filter to the whole of today and to all sellers, registers and movements, then
    ''' reloads.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Hora1.Value = Now.Date
        Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
        Fecha1.Value = Now.Date
        Fecha2.Value = Now.Date
        Vendedores.Text = ""
        Cajas.Text = ""
        Movimientos.Text = ""

        Filtrar()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        BorrarMovimiento()
    End Sub

    ''' <summary>
    ''' Answering No to the prompt leaves everything as is; if the grid has no current row, the
    ''' exception is caught and its message shown.
    ''' </summary>
    Sub BorrarMovimiento()

        Dim Msgb As Microsoft.VisualBasic.MsgBoxResult = MsgBox("Se Eliminará el movimiento de Caja seleccionado, ¿Continuar?", MsgBoxStyle.YesNo)

        If Msgb = MsgBoxResult.No Then

        Else

            Try
                ' The connection stays open through the delete and the reload below; it is closed
                ' on success and in the Catch.
                dbConnection.Open()

                Dim myCommand1 As New OleDbCommand()
                Application.DoEvents()
                myCommand1.CommandType = CommandType.Text
                myCommand1.Connection = dbConnection
                Application.DoEvents()

                ' The selected row is matched on all its columns, so other movements of the same
                ' register and time stay.
                myCommand1.CommandText = "DELETE CajaDiaria.* FROM CajaDiaria WHERE Fecha=? and NroCaja=? and Motivo=? and CodEmpleado=? and Importe=? and CodMovimiento=? "

                ' OleDb binds parameters by position, so these Add calls must stay in the same
                ' order as the ? marks in the command text.
                myCommand1.Parameters.Clear()
                myCommand1.Parameters.Add("@Fecha", OleDbType.Date).Value = DataGridView1.CurrentRow.Cells("Fecha").Value
                myCommand1.Parameters.Add("@NroCaja", OleDbType.Integer, 13).Value = DataGridView1.CurrentRow.Cells("NroCaja").Value
                myCommand1.Parameters.Add("@Motivo", OleDbType.WChar, 100).Value = DataGridView1.CurrentRow.Cells("Motivo").Value
                myCommand1.Parameters.Add("@CodEmpleado", OleDbType.Integer).Value = DataGridView1.CurrentRow.Cells("CodEmpleado").Value
                myCommand1.Parameters.Add("@Importe", OleDbType.Currency).Value = DataGridView1.CurrentRow.Cells("Importe").Value
                myCommand1.Parameters.Add("@CodMovimiento", OleDbType.Integer).Value = DataGridView1.CurrentRow.Cells("CodMovimiento").Value
                myCommand1.ExecuteNonQuery()

                msgAviso("Se ha Eliminado el movimiento de Caja")

                DoEvents()

                ' Emptied and refilled so the deleted row leaves the grid.
                dbDataTable.Clear()

                Me.Filtrar()

                DataGridView1.DataSource = dbDataTable
                DataGridView1.Refresh()


                dbConnection.Close()

            Catch ex As Exception
                dbConnection.Close()
                MsgBox(ex.Message)
            End Try

        End If

    End Sub

    Private Sub ExportarAExcel_Click(sender As Object, e As EventArgs) Handles ExportarAExcel.Click
        ' The grid itself is passed, so the export follows the rows the current filter loaded.
        GenerarExcel(DataGridView1)
    End Sub

End Class
