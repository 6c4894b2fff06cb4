''' <summary>
''' Non-fiscal printers: which kind prints tickets and invoices (serial, multipurpose, USB ticket
''' printer or both), the printer names, the report printer and the page options. Salir saves
''' them to the user settings and the registry, where the start-up reads them back.
''' </summary>
Public Class ConfiguracionImpresora

    Private Sub ConfiguracionImpresora_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each Lista As ComboBox In New ComboBox() {ImpresoraTickets, TicketeraUSB, Impresora}
            Lista.Items.Clear()
            For Each Nombre As String In Printing.PrinterSettings.InstalledPrinters
                Lista.Items.Add(Nombre)
            Next
        Next
        PuertoSerie.Checked = My.Settings.PuertoSerie
        PuertoUSB.Checked = My.Settings.PuertoUSB
        Ticketera.Checked = My.Settings.Ticketera
        Combinado.Checked = My.Settings.Combinado
        Puerto.Text = My.Settings.Puerto
        ImpresoraTickets.Text = My.Settings.ImpresoraTickets
        TicketeraUSB.Text = My.Settings.TicketeraUSB
        Impresora.Text = My.Settings.Impresora
        MatrizPuntosTickets.Checked = My.Settings.MatrizPuntosTickets
        MatrizPuntosInforme.Checked = My.Settings.MatrizPuntosInforme
        Apaisada.Checked = My.Settings.Apaisada
        MediaHoja.Checked = My.Settings.MediaHoja
        HojaPreimpresa.Checked = My.Settings.HojaPreimpresa
        MC.Value = My.Settings.MC
        FuenteLabel.Text = My.Settings.TamañoFuente.Name & " " & My.Settings.TamañoFuente.SizeInPoints
    End Sub

    Private Sub BotonFuente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BotonFuente.Click
        FontDialog1.Font = My.Settings.TamañoFuente
        If FontDialog1.ShowDialog() = DialogResult.OK Then
            My.Settings.TamañoFuente = FontDialog1.Font
            FuenteLabel.Text = FontDialog1.Font.Name & " " & FontDialog1.Font.SizeInPoints
        End If
    End Sub

    Private Sub BotonPreforma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BotonPreforma.Click
        ConfiguracionPreforma.ShowDialog()
    End Sub

    Private Sub BotonTicket_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BotonTicket.Click
        ConfiguracionTicket.ShowDialog()
    End Sub

    ''' <summary>
    ''' GuardarConfiguraciones writes the settings to the registry and saves them; Puerto and
    ''' HojaPreimpresa live only in the user settings.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        My.Settings.PuertoSerie = PuertoSerie.Checked
        My.Settings.PuertoUSB = PuertoUSB.Checked
        My.Settings.Ticketera = Ticketera.Checked
        My.Settings.Combinado = Combinado.Checked
        My.Settings.Puerto = Puerto.Text
        My.Settings.ImpresoraTickets = ImpresoraTickets.Text
        My.Settings.TicketeraUSB = TicketeraUSB.Text
        My.Settings.Impresora = Impresora.Text
        My.Settings.MatrizPuntosTickets = MatrizPuntosTickets.Checked
        My.Settings.MatrizPuntosInforme = MatrizPuntosInforme.Checked
        My.Settings.Apaisada = Apaisada.Checked
        My.Settings.MediaHoja = MediaHoja.Checked
        My.Settings.HojaPreimpresa = HojaPreimpresa.Checked
        My.Settings.MC = MC.Value
        Encriptador.GuardarConfiguraciones()
        Me.Close()
    End Sub
End Class
