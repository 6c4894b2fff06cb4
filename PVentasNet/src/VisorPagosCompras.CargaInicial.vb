' Sets up a form for viewing purchase payments and fills its filter controls: a date and time
' range, payment types, cash registers and document types. Load binds the payment-type and
' register combo boxes to tables filled by data adapters. It then calls Cargaropciones, which
' reads the current register's print settings into shared InicioCarga fields and picks the
' document-type source from the printer code. After that it clears the filters and fills the grid.
' Limpiar and Limpiar2 reset the filters, and Button1 reloads the grid.
Partial Public Class VisorPagosCompras
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order matters here: the combo boxes are bound first, Cargaropciones reads the settings
    ''' and document types, Limpiar blanks the boxes, and only then is the grid filled.
    ''' </summary>
    Private Sub VisorPagosCompras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If setting the times throws, the message is shown and the rest of the load still runs.
            Me.Hora1.Value = Now.Date
            ' The range covers the whole current day, from midnight (Hora1) to 23:59:59 (Hora2).
            Me.Hora2.Value = Now.Date.AddHours(23).AddMinutes(59).AddSeconds(59)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' FillSchema brings in the source columns and key before Fill, so the bound table has its
        ' structure even when it holds no rows.
        Me.TPagosdbAdapter.FillSchema(Me.TPagosdbDataset, SchemaType.Source, "TiposDePagos")
        Me.TPagosdbAdapter.Fill(Me.TPagosdbDatatable)
        Me.TipoPago.DataSource = Me.TPagosdbDatatable
        Me.TipoPago.DisplayMember = "TiposDePago"
        ' Setting Text to empty after binding keeps the first row from showing as a chosen filter.
        Me.TipoPago.Text = ""
        Me.ConfiguracionCajadbAdapter.FillSchema(Me.ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
        Me.ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)
        Me.Cajas.DataSource = Me.ConfiguracionCajadbDataTable
        Me.Cajas.DisplayMember = "NroCaja"
        ' SuggestAppend over ListItems completes a typed register number from the bound NroCaja
        ' values.
        Me.Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.Cajas.Text = ""
        Cargaropciones()
        Limpiar()
        Me.CargarGrilla()
        InicioCarga.CambiarCursor()
    End Sub
    ''' <summary>
    ''' Blanks the register, payment-type and document-type filters and ends with the first tab page
    ''' shown.
    ''' </summary>
    Public Sub Limpiar()
        Me.TabControl1.TabPages(1).Show()
        Me.Cajas.Text = ""
        Me.TipoPago.Text = ""
        Me.TipoFacturaODocumento.Text = ""
        Me.TabControl1.TabPages(0).Show()

    End Sub
    ''' <summary>
    ''' Resets every filter, including the date and hour pickers, which go back to today and its
    ''' full 00:00:00–23:59:59 span.
    ''' </summary>
    Public Sub Limpiar2()
        Me.Compra.Text = ""
        Me.TabControl1.TabPages(0).Show()
        Me.Hora1.Value = Now.Date
        Me.Hora2.Value = Now.Date.AddHours(23).AddMinutes(59).AddSeconds(59)
        Me.Fecha1.Value = Now.Date
        Me.Fecha2.Value = Now.Date
        Me.TabControl1.TabPages(1).Show()
        Me.Proveedores.Text = ""
        Me.Vendedores.Text = ""
        Me.Cajas.Text = ""
        Me.TipoFacturaODocumento.Text = ""
        Me.TipoPago.Text = ""
        Me.TabControl1.TabPages(0).Show()
    End Sub
    ''' <summary>
    ''' Each section has its own error handler, so a failure while reading the settings still lets
    ''' the document-type list load with whatever InicioCarga already holds.
    ''' </summary>
    Public Sub Cargaropciones()
        Try
            ' Clearing first stops a second call from adding the same rows again to the table that
            ' Load already filled.
            ConfiguracionCajadbDataTable.Clear()
            Me.ConfiguracionCajadbAdapter.FillSchema(Me.ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            Me.ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)
            ' Rows.Find needs a PrimaryKey, so NroCaja is set as the key before the lookup, and
            ' only when the table has rows.
            Dim primaryKeyDatos(0) As DataColumn
            If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then
                primaryKeyDatos(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = primaryKeyDatos
                With Me.ConfiguracionCajadbDataTable.Rows

                    ConfiguracionCajadbDataRow = .Find(InicioCarga.NroCaja)
                End With

                ' When no row matches InicioCarga.NroCaja, every InicioCarga print setting keeps
                ' its earlier value.
                If Not IsNothing(ConfiguracionCajadbDataRow) Then
                    ' A DBNull column falls back to "0", or to "Ticket" for NomDocImpreso, so the
                    ' shared settings never hold DBNull.
                    InicioCarga.Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Impresora")), "0", ConfiguracionCajadbDataRow.Item("Impresora"))
                    InicioCarga.Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Modelo")), "0", ConfiguracionCajadbDataRow.Item("Modelo"))
                    InicioCarga.Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Puerto")), "0", ConfiguracionCajadbDataRow.Item("Puerto"))
                    InicioCarga.Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Velocidad")), "0", ConfiguracionCajadbDataRow.Item("Velocidad"))
                    InicioCarga.ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ImprimeTicket")), "0", ConfiguracionCajadbDataRow.Item("ImprimeTicket"))
                    InicioCarga.ImprimeListado = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ImprimeListado")), "0", ConfiguracionCajadbDataRow.Item("ImprimeListado"))
                    InicioCarga.TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("TipoDocImpreso")), "0", ConfiguracionCajadbDataRow.Item("TipoDocImpreso"))
                    InicioCarga.NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("NomDocImpreso")), "Ticket", ConfiguracionCajadbDataRow.Item("NomDocImpreso"))

                End If
            End If

        Catch ex As Exception

            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")


        End Try
        Try
            ' The printer code picks the list source: codes 1 and 3–6 read document types from the
            ' database, code 2 uses the DocumentosFiscales enum values, and any other code leaves
            ' the combo box as it was.
            Select Case InicioCarga.Impresora
                Case 1 'Bematech

                    Try
                        Me.DocumentosCajadbDataSet2.Clear()
                        Me.DocumentosCajadbAdapter2.Fill(Me.DocumentosCajadbDataSet2)
                        Me.TipoFacturaODocumento.DataSource = Me.DocumentosCajadbDataSet2.Tables(0)
                        ' Column 0 of the first table becomes the visible text and column 1 the
                        ' value, so the query must return the name before the code.
                        Me.TipoFacturaODocumento.DisplayMember = Me.DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                        Me.TipoFacturaODocumento.ValueMember = Me.DocumentosCajadbDataSet2.Tables(0).Columns(1).Caption.ToString
                        Me.TipoFacturaODocumento.Text = ""
                        InicioCarga.TipoDocImpreso = CInt(Me.TipoFacturaODocumento.SelectedValue)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Case 2 'EpsonTMT20
                    Me.TipoFacturaODocumento.DataSource = System.Enum.GetValues(GetType(FiscalPrinterLib.DocumentosFiscales))
                    Me.TipoFacturaODocumento.Text = ""
                Case 3, 4, 5, 6 'HasarSmartPro, HasarCombo, HasarTiqui
                    Try
                        Me.DocumentosCajadbDataSet2.Clear()
                        Me.DocumentosCajadbAdapter2.Fill(Me.DocumentosCajadbDataSet2)
                        Me.TipoFacturaODocumento.DataSource = Me.DocumentosCajadbDataSet2.Tables(0)
                        Me.TipoFacturaODocumento.DisplayMember = Me.DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                        Me.TipoFacturaODocumento.ValueMember = Me.DocumentosCajadbDataSet2.Tables(0).Columns(1).Caption.ToString
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
            End Select
            Try
                ' Resetting to 0 first means unlisted printer types end with 0.
                InicioCarga.TipoDocImpreso = 0
                Select Case InicioCarga.Impresora
                    Case 0
                        InicioCarga.TipoDocImpreso = 0
                    Case 2
                        ' SelectedValue is the bound value of the current item; if the list is
                        ' empty or the value can't be converted, the catch shows the error and
                        ' TipoDocImpreso stays 0.
                        InicioCarga.TipoDocImpreso = CInt(Me.TipoFacturaODocumento.SelectedValue)
                    Case 1, 3, 4, 5, 6
                        InicioCarga.TipoDocImpreso = CInt(Me.TipoFacturaODocumento.SelectedValue)
                End Select

            Catch
                MsgBox(Err.Description)
            End Try
        Catch
            MsgBox(Err.Description)

        End Try
    End Sub
    ''' <summary>
    ''' Reloads the grid with the same call that Load makes last.
    ''' </summary>
    Public Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.CargarGrilla()
    End Sub


End Class
