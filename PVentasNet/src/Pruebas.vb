''' <summary>
''' A test form that scales the first grid cell by a percentage typed in the Porcentaje box: the
''' amount becomes 100 plus the percentage, divided by 100, and the message box shows that factor.
''' Button1 first swaps dots for commas, while Button2 passes the text through unchanged.
''' </summary>
Public Class Pruebas


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim ii As Decimal
        ii = ((Decimal.Add(100, Porcentaje.Text.Replace(".", ","))) / 100)
        MsgBox(ii)

        ' With a comma-decimal culture, "1,03" gives 101.03, and the cell's 10.05 becomes 10.05 ×
        ' 101.03 / 100 = 10.153515.
        DataGrid1.Rows(0).Cells(0).Value = (DataGrid1.Rows(0).Cells(0).Value * (Decimal.Add(100, Porcentaje.Text.Replace(".", ",")))) / 100


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim ii As Decimal
        ii = ((Decimal.Add(100, Porcentaje.Text)) / 100)
        MsgBox(ii)

        DataGrid1.Rows(0).Cells(0).Value = (DataGrid1.Rows(0).Cells(0).Value * (Decimal.Add(100, Porcentaje.Text))) / 100

    End Sub

    Private Sub Pruebas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DataGrid1.Columns(0).DefaultCellStyle.Format = ("C" & D)
        DataGrid1.Rows(0).Cells(0).Value = "10,05"


        Porcentaje.Text = "1,03"

    End Sub

    Dim Valor As New Validar
    ''' <summary>
    ''' Every edit revalidates the box through Valor, storing the result in Respuesta.
    ''' </summary>
    Private Sub Porcentaje_TextChanged(sender As Object, e As EventArgs) Handles Porcentaje.TextChanged
        Respuesta = Valor.ValidaDb(Porcentaje)


    End Sub
End Class
