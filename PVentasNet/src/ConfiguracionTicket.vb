''' <summary>
''' Loads five on/off flags and five numeric values from the application settings into the form's
''' controls, and writes them back and persists them whenever the form closes.
''' </summary>
Public Class ConfiguracionTicket

    Private Sub ConfiguracionTicket_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Rubro.Checked = My.Settings.Rubro
        Marca.Checked = My.Settings.Marca
        Descripción.Checked = My.Settings.Descripcion
        Unidad.Checked = My.Settings.Unidad
        Envase.Checked = My.Settings.Envase
        NRubro.Value = My.Settings.NRubro
        NMarca.Value = My.Settings.NMarca
        NDescripcion.Value = My.Settings.NDescripcion
        NUnidad.Value = My.Settings.NUnidad
        NEnvase.Value = My.Settings.NEnvase
    End Sub

    Public Sub Config()
        My.Settings.Rubro = Rubro.Checked
        My.Settings.Marca = Marca.Checked
        My.Settings.Descripcion = Descripción.Checked
        My.Settings.Unidad = Unidad.Checked
        My.Settings.Envase = Envase.Checked
        ' CType rounds a fractional value to the nearest integer (halves to even) rather than
        ' truncating it.
        My.Settings.NRubro = CType(NRubro.Value, Integer)
        My.Settings.NMarca = CType(NMarca.Value, Integer)
        My.Settings.NDescripcion = CType(NDescripcion.Value, Integer)
        My.Settings.NUnidad = CType(NUnidad.Value, Integer)
        My.Settings.NEnvase = CType(NEnvase.Value, Integer)
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Saves, then closes; the Closed handler then runs Config a second time.
    ''' </summary>
    Private Sub cmdClose_Click(sender As Object, e As System.EventArgs) Handles cmdClose.Click
        Config()
        Close()
    End Sub

    ''' <summary>
    ''' Closing by any route persists the current control values.
    ''' </summary>
    Private Sub ConfiguracionTicket_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        Config()
    End Sub
End Class
