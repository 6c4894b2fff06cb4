' Shows a sales report form whose filters are a cash-register combo box bound to the
' ConfiguracionCaja table, plus client and seller boxes filled from the shared ItemSel dialog.
' Load fills and binds that table, labels buttons from Divisa() and the IVA setting, and runs
' CargarInforme. Button4 clears the filters and reloads, and Button6 prints ImprimirInforme after
' a print dialog.
Imports JRBtnNets.JRBtnNet
Imports System.Drawing.Printing

Partial Public Class InformeDeVentas
    Inherits System.Windows.Forms.Form

    Private Sub InformeDeVentas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Clearing first stops Fill from appending a second copy of the rows if the form is loaded
        ' again.
        ConfiguracionCajadbDataTable.Clear()
        ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

       
        Cajas.DataSource = ConfiguracionCajadbDataTable
        Cajas.DisplayMember = "NroCaja"
        Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Binding selects the first row, so blanking the text afterwards leaves no register
        ' chosen.
        Cajas.Text = ""

        JrBtnNet4.Texto = Divisa()
        JrBtnNet31.Texto = Divisa()
        JrBtnNet21.Texto = My.MySettings.Default.IVA + " Venta"
        ' On day 29, 30 or 31 the Mes picker is set to the 28th of the current month. For example,
        ' a run on the 31st shows the 28th.
        If Now.Day > 28 Then
            Mes.Value = New Date(Now.Year, Now.Month, 28)
        End If

        CargarInforme()
    End Sub

    Private Sub JrBtnNet21_Click(sender As System.Object, e As System.EventArgs)
        CargarInforme()
    End Sub
   
    Private Sub JrBtnNet15_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub JrBtnNet17_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
       
        ' Sel = 4 is set before ShowDialog, which blocks until the dialog closes. Clientes changes
        ' only when the shared Salida is true, and then takes NroItem.
        Sel = 4
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            Clientes.Text = NroItem
        End If
    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        ' This follows the same pattern with Sel = 2, writing NroItem into Vendedores.
        Sel = 2
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            Vendedores.Text = NroItem
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Cajas.Text = ""
        Vendedores.Text = ""
        Clientes.Text = ""
        CargarInforme()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        CargarInforme()
    End Sub
    
    Private Sub Año_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Año.ValueChanged

    End Sub

    Private Sub Mes_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Mes.ValueChanged

    End Sub

    Private Sub Dia_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Dia.ValueChanged

    End Sub
   
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirInforme
        ' The saved Impresora setting is preselected in the dialog. The dialog's settings go back
        ' to the document only on OK.
        ImprimirInforme.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
        PrintDialog1.PrinterSettings = ImprimirInforme.PrinterSettings

        ' Filtro de impresion 
        Dim result As DialogResult = PrintDialog1.ShowDialog()
        ' Si se elige aceptar (vamos a imprimir)
        If (result = System.Windows.Forms.DialogResult.OK) Then
            ' linea_actual is set to zero before each job starts.
            linea_actual = 0
            ImprimirInforme.PrinterSettings = PrintDialog1.PrinterSettings
            ImprimirInforme.Print()
        End If
    End Sub

End Class
