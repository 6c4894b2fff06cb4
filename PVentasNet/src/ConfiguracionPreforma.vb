Partial Public Class ConfiguracionPreforma

    ''' <summary>
    ''' Fills every control from My.MySettings.Default, the user-scoped settings object, in the same
    ''' order Config writes them back. A setting added to the form needs a line here and one in
    ''' Config, or it will be shown but never saved, or saved but never shown.
    ''' </summary>
    Private Sub ConfiguracionPreforma_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cliente.Checked = My.MySettings.Default.Cliente
        Domicilio.Checked = My.MySettings.Default.Domicilio
        ' Control names and setting names do not always match: the IVA box holds SitIva, Venta
        ' holds TVenta, and further down IVACheck holds DiscrimIVA, so pair them by the setting
        ' name.
        IVA.Checked = My.MySettings.Default.SitIva
        Venta.Checked = My.MySettings.Default.TVenta

        Fecha.Checked = My.MySettings.Default.Fecha
        CUIT.Checked = My.MySettings.Default.CUIT

        Cant.Checked = My.MySettings.Default.Cantidad
        Cod.Checked = My.MySettings.Default.Codigo
        Detalle.Checked = My.MySettings.Default.Detalle
        Importe.Checked = My.MySettings.Default.Importe
        Precio.Checked = My.MySettings.Default.Precio

        IVACheck.Checked = My.MySettings.Default.DiscrimIVA
        ' SubTot and SubTotal are two separate settings, each with its own check box; they are not
        ' aliases of one value.
        SubTot.Checked = My.MySettings.Default.Subtot
        SubTotal.Checked = My.MySettings.Default.SubTotal
        Total.Checked = My.MySettings.Default.Total
        ' Positions round-trip as text: each box shows the stored string unchanged and Config
        ' stores the box text unchanged, so no value is parsed on this form.
        CX.Text = My.MySettings.Default.CX
        CY.Text = My.MySettings.Default.CY
        DX.Text = My.MySettings.Default.DX
        DY.Text = My.MySettings.Default.DY
        IX.Text = My.MySettings.Default.IX
        IY.Text = My.MySettings.Default.IY
        VX.Text = My.MySettings.Default.VX
        VY.Text = My.MySettings.Default.VY
        FX.Text = My.MySettings.Default.FX
        FY.Text = My.MySettings.Default.FY
        CUX.Text = My.MySettings.Default.CUX
        CUY.Text = My.MySettings.Default.CUY
        CAX.Text = My.MySettings.Default.CAX

        ' From here through IMX, and for IVAX and TX, only an X value is kept; these items have no
        ' Y setting on this form.
        COX.Text = My.MySettings.Default.COX
        DEX.Text = My.MySettings.Default.DEX
        PX.Text = My.MySettings.Default.PX
        IMX.Text = My.MySettings.Default.IMX
        SX.Text = My.MySettings.Default.SX
        SY.Text = My.MySettings.Default.SY
        SUX.Text = My.MySettings.Default.SUX
        SUY.Text = My.MySettings.Default.SUY
        IVAX.Text = My.MySettings.Default.IVAX
        TX.Text = My.MySettings.Default.TX
        ' NumericUpDown throws if the value is outside Minimum and Maximum: 0 to 100 here, and
        ' -100 to 100 for SaltoHoja.
        RENGLONES.Value = My.MySettings.Default.Renglones
        SaltoHoja.Value = My.MySettings.Default.SaltoHoja
        SaltarSiguienteHoja.Checked = My.MySettings.Default.SaltarSiguienteHoja
    End Sub

    ''' <summary>
    ''' Copies every control back into the user settings and saves them. Hidden boxes (DX, DY, IX,
    ''' IY, VX, VY, CUX, CUY, CUIT) are written back with the values they were loaded with.
    ''' </summary>
    Sub Config()
        ' Writes exactly the settings Load reads, one per control, with nothing checked or
        ' converted; check boxes go back as their Checked state.
        My.MySettings.Default.Cliente = Cliente.Checked
        My.MySettings.Default.Domicilio = Domicilio.Checked
        My.MySettings.Default.SitIva = IVA.Checked
        My.MySettings.Default.TVenta = Venta.Checked

        My.MySettings.Default.Fecha = Fecha.Checked
        My.MySettings.Default.CUIT = CUIT.Checked

        My.MySettings.Default.Cantidad = Cant.Checked
        My.MySettings.Default.Codigo = Cod.Checked
        My.MySettings.Default.Detalle = Detalle.Checked
        My.MySettings.Default.Importe = Importe.Checked
        My.MySettings.Default.Precio = Precio.Checked

        My.MySettings.Default.DiscrimIVA = IVACheck.Checked
        My.MySettings.Default.Subtot = SubTot.Checked
        My.MySettings.Default.SubTotal = SubTotal.Checked
        My.MySettings.Default.Total = Total.Checked

        ' Coordinates are stored as the raw text typed, with no numeric check.
        My.MySettings.Default.CX = CX.Text
        My.MySettings.Default.CY = CY.Text
        My.MySettings.Default.DX = DX.Text
        My.MySettings.Default.DY = DY.Text
        My.MySettings.Default.IX = IX.Text
        My.MySettings.Default.IY = IY.Text
        My.MySettings.Default.VX = VX.Text
        My.MySettings.Default.VY = VY.Text
        My.MySettings.Default.FX = FX.Text
        My.MySettings.Default.FY = FY.Text
        My.MySettings.Default.CUX = CUX.Text
        My.MySettings.Default.CUY = CUY.Text
        My.MySettings.Default.CAX = CAX.Text

        My.MySettings.Default.COX = COX.Text
        My.MySettings.Default.DEX = DEX.Text
        My.MySettings.Default.PX = PX.Text
        My.MySettings.Default.IMX = IMX.Text

        My.MySettings.Default.SX = SX.Text
        My.MySettings.Default.SY = SY.Text
        My.MySettings.Default.SUX = SUX.Text
        My.MySettings.Default.SUY = SUY.Text
        My.MySettings.Default.IVAX = IVAX.Text
        My.MySettings.Default.TX = TX.Text
        ' Value is always kept inside the control's Minimum and Maximum, so what is saved for
        ' these two settings can be loaded again without the range exception.
        My.MySettings.Default.Renglones = RENGLONES.Value
        My.MySettings.Default.SaltoHoja = SaltoHoja.Value
        My.MySettings.Default.SaltarSiguienteHoja = SaltarSiguienteHoja.Checked
        ' Save persists the values assigned above; without it they only change the settings held
        ' in memory.
        My.MySettings.Default.Save()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Close raises Closed, which calls Config again with the same control values, so the
        ' result on disk is the same either way.
        Config()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close, including the window's close box, so settings are always saved. After
    ''' cmdClose they are saved a second time.
    ''' </summary>
    Private Sub ConfiguracionPreforma_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Because every close path ends here, there is no way to leave the form and discard edits:
        ' whatever the controls hold is written.
        Config()
    End Sub


End Class
