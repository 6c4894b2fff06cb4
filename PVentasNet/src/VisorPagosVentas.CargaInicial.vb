Imports System.Data.OleDb

Partial Public Class VisorPagosVentas
    Inherits System.Windows.Forms.Form

#Region "Declaraciones DataSet"

#End Region

    ''' <summary>
    ''' Prepares the filters when the form opens: today's full time range, payment types and cash
    ''' registers bound with nothing chosen, then the first grid load.
    ''' </summary>
    Private Sub VisorPagosVentas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' A failure while setting the times only shows a message, and loading goes on with
        ' whatever values the pickers already hold.
        Try
            ' The times are taken straight from today's date, so no text is parsed with the
            ' current culture.
            Hora1.Value = Now.Date 'Cargamos la hora de inicio 00:00
            Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59)) 'Cargamos la hora de finalizacion 23:59

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' These fills are outside the Try, so a database error here ends Load before the lists are
        ' bound or the grid is loaded.
        TPagosdbAdapter.FillSchema(TPagosdbDataset, SchemaType.Source, "TiposDePagos")
        TPagosdbAdapter.Fill(TPagosdbDatatable)
        TipoPago.DataSource = TPagosdbDatatable
        TipoPago.DisplayMember = "TiposDePago"
        ' Binding selects the first row, so the text is cleared to leave the payment type box
        ' blank.
        TipoPago.Text = ""

        ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
        Cajas.DataSource = ConfiguracionCajadbDataTable
        Cajas.DisplayMember = "NroCaja"
        ' Suggestions come only from the bound register numbers, so typing completes to registers
        ' that exist.
        Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Cajas.Text = ""

        ' Runs after both lists are bound and cleared, so these calls see blank payment type and
        ' register boxes.
        Cargaropciones()
        Limpiar()
        CargarGrilla()
        InicioCarga.CambiarCursor()
    End Sub

End Class
