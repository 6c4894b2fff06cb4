' Looks up a supplier's balance and a section's code from the database, and wires the print,
' preview, item-picker and Excel export buttons. Both print paths reset linea_actual,
' linea_producto and nroPagina before ImprimirArticulos runs, so every run starts at the first
' line and page. The picker buttons set Sel, show ItemSel modally and copy NroItem into a text box
' only when Salida is set.
Imports System.Data.OleDb

Partial Public Class BalanceDeStock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by the TextChanged handlers, which store its result in Res.
    ''' </summary>
    Private ReadOnly vali As New Validar

#Region "Calculo del Saldo del Proveedor"

    ''' <summary>
    ''' Refilled on each CargaCodSecciones call, so the match runs against the current Secciones
    ''' rows.
    ''' </summary>
    Private ReadOnly SelSeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Private ReadOnly SelSeccionesdbDatatable As New DataTable

    ''' <summary>
    ''' Line counters for the print job, set to zero by both print buttons before printing starts.
    ''' </summary>
    Dim linea_actual As Integer
    Dim linea_producto As Integer

    Private ReadOnly ProveedoresdbAdapter As New OleDbDataAdapter("Select * from Proveedores order by codigo", dbConnection)
    Private ReadOnly ProveedoresdbDatatable As New DataTable
    Dim ProveedoresdbDataRow As DataRow
    '----------------
    Public Function SaldoProveedor(ByVal CodProveedor As Integer) As Decimal
        Try
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)

            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)

            ' Rows.Find needs a primary key, so Codigo is set as the key before the lookup.
            Dim myPk(1) As DataColumn
            myPk(0) = ProveedoresdbDatatable.Columns("Codigo")
            ProveedoresdbDatatable.PrimaryKey = myPk

            With ProveedoresdbDatatable.Rows
                ProveedoresdbDataRow = .Find(CodProveedor)
            End With
            If Not IsNothing(ProveedoresdbDataRow) Then
                With ProveedoresdbDataRow
                    ' The balance is read by position, so it depends on the column order of
                    ' Proveedores.
                    If Not IsDBNull(.Item(10)) Then
                        Return .Item(10)
                    Else
                        Return 0
                    End If
                End With
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim Result As DialogResult
        'IMPRIMIR
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirArticulos
        ImprimirArticulos.DefaultPageSettings.Landscape = False
        ImprimirArticulos.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
        PrintDialog1.PrinterSettings = ImprimirArticulos.PrinterSettings
        Result = PrintDialog1.ShowDialog()
        If Result = System.Windows.Forms.DialogResult.OK Then
            linea_actual = 0
            linea_producto = 0
            nroPagina = 1

            ImprimirArticulos.PrinterSettings = PrintDialog1.PrinterSettings
            ImprimirArticulos.Print()
        End If
    End Sub

    Private Sub SumaResta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SumaResta.TextChanged, TextBox7.TextChanged
        ' Each handler serves two text boxes, so the sender decides which box is checked.
        Res = vali.ValidaDb(DirectCast(sender, TextBox))
    End Sub
    Private Sub Valor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Valor.TextChanged, TextBox6.TextChanged
        Res = vali.ValidaDb(DirectCast(sender, TextBox))
    End Sub

    Sub CargaCodSecciones()

        ' carga Id Seccion
        On Error GoTo mal
        ' An empty section name clears the code without querying the database.
        If Seccion.Text = "" Then
            CodigoSeccion = ""
            Exit Sub
        End If
        SelSeccionesdbDatatable.Clear()
        SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)
        For i = 0 To SelSeccionesdbDatatable.Rows.Count - 1
            With SelSeccionesdbDatatable.Rows
                ' The match ignores case, so "bebidas" matches "BEBIDAS". The first match wins;
                ' with no match, CodigoSeccion ends as "".
                If UCase(SelSeccionesdbDatatable.Rows(i).Item("Seccion").ToString) = UCase(Seccion.Text.ToString) Then
                    CodigoSeccion = SelSeccionesdbDatatable.Rows(i).Item("Codigo").ToString
                    Exit For
                Else
                    CodigoSeccion = ""
                End If
            End With
        Next
        Exit Sub
mal:
        MsgBox(Err.Description)
    End Sub


    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            ' Resets the counters before every preview, so a repeated preview starts again from
            ' the first page.
            linea_actual = 0
            linea_producto = 0
            nroPagina = 1
            ImprimirArticulos.DefaultPageSettings.Landscape = False
            ImprimirArticulos.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
            PrintPreviewDialog1.Document = ImprimirArticulos
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Sel tells ItemSel which list to offer. The pick comes back through Salida and NroItem.
        Sel = 4
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            Clientes.Text = NroItem
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Sel = 2
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            Vendedores.Text = NroItem
        End If
    End Sub

    Private Sub ExportarAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarAExcel.Click
        GenerarExcel(DataGrid1)
    End Sub


End Class
