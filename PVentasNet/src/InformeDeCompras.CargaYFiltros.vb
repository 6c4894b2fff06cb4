' Loads the register list into the Cajas box and sets the button captions, then builds the report
' once when the form opens. Vendor and supplier are picked through the shared ItemSel dialog: Sel
' is set before it opens, and Salida and NroItem are read after it closes. Other buttons clear the
' filters, reload the report, or print it on a chosen printer.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing

Partial Public Class InformeDeCompras
    Inherits System.Windows.Forms.Form

    Private Sub InformeDeCompras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Emptying the table first keeps rows from doubling if this runs again.
        ConfiguracionCajadbDataTable.Clear()
        ' Takes the column layout and keys from the source table before any rows are loaded.
        ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
        Cajas.DataSource = ConfiguracionCajadbDataTable
        Cajas.DisplayMember = "NroCaja"
        Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Binding shows the first register's number, so the box is emptied to start with no
        ' register filter.
        Cajas.Text = ""
        JrBtnNet4.Texto = Divisa()
        JrBtnNet31.Texto = Divisa()
        JrBtnNet21.Texto = My.MySettings.Default.IVA & " Compra"

        ' When today is past the 28th, Mes is set to the 28th of this month; on the 31st, for
        ' example, it becomes the 28th.
        If Now.Day > 28 Then Mes.Value = New Date(Now.Year, Now.Month, 28)
        Call CargarInforme()
    End Sub

    Private Sub JrBtnNet21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call CargarInforme()
    End Sub

    Private Sub JrBtnNet15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub JrBtnNet17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Sel must be set before ShowDialog; NroItem is only used when Salida is True.
        Sel = 2
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Vendedores.Text = NroItem
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Cajas.Text = ""
        Vendedores.Text = ""
        Proveedor.Text = ""

        ' Reloads the report with the register, vendor and supplier boxes all empty.
        Call CargarInforme()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call CargarInforme()
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Proveedor.Text = NroItem
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim result As DialogResult

        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True

        PrintDialog1.Document = Me.ImprimirInforme

        ImprimirInforme.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
        PrintDialog1.PrinterSettings = ImprimirInforme.PrinterSettings
        result = PrintDialog1.ShowDialog()
        If result = DialogResult.OK Then
            ' The line counter is set to zero before each print, so the report prints from its
            ' first line.
            linea_actual = 0
            ImprimirInforme.PrinterSettings = PrintDialog1.PrinterSettings
            ImprimirInforme.Print()
        End If
    End Sub

End Class
