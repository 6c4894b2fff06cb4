' Loads the lookup lists and this till's configuration into the sales-detail viewer's filter
' controls, then fills the grid. On load, each combo is bound to its freshly filled table, and the
' row whose NroCaja matches NroCaja is looked up twice (here and in Cargaropciones) to read print
' and sale settings. The filters are then cleared and CargarGrilla runs. The buttons reload the
' grid with the current filters, with the filters reset, or narrowed to the sale in the selected
' row. Impresora, read in Cargaropciones, decides how ComboDoc is filled and which value
' TipoDocImpreso keeps.
Imports System.Data.OleDb

Partial Public Class VisorDetallesVentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: each adapter fills its table before its combo is bound to it, the till
    ''' settings are read before Cargaropciones overwrites some of them, and Limpiar clears the
    ''' controls before the section is restored and CargarGrilla runs.
    ''' </summary>
    Private Sub VisorDetallesVentas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SeccionesdbAdapter.Fill(SeccionesdbDatatable)
        Seccion.DataSource = SeccionesdbDatatable
        Seccion.DisplayMember = "Seccion"
        Seccion.ValueMember = "Codigo"
        Seccion.AutoCompleteSource = AutoCompleteSource.ListItems
        Seccion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        SelDescripciondbAdapter.Fill(SelDescripciondbDatatable)
        Descripcion.DataSource = SelDescripciondbDatatable
        Descripcion.DisplayMember = "Descripcion"
        Descripcion.AutoCompleteSource = AutoCompleteSource.ListItems
        Descripcion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Whatever is set here is cleared again by Limpiar further down; the section that survives
        ' is the one restored after it.
        If Detalle = False Then
            Seccion.Text = ""
        Else
            Seccion.Text = GraficoVentasPorProducto.Seccion.Text
        End If
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
        Cajas.DataSource = ConfiguracionCajadbDataTable
        Cajas.DisplayMember = "NroCaja"
        Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Cajas.Text = ""
        TPagosdbAdapter.Fill(TPagosdbDatatable)
        TipoPago.DataSource = TPagosdbDatatable
        TipoPago.DisplayMember = "TiposDePago"
        TipoPago.ValueMember = "Codigo"
        TipoPago.AutoCompleteSource = AutoCompleteSource.ListItems
        TipoPago.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        TipoPago.Text = ""
        ' Rows.Count is used as a Boolean, so any nonzero count runs the lookup, and an empty
        ' table skips it and leaves the settings as they were.
        If ConfiguracionCajadbDataTable.Rows.Count Then

            Dim key(1) As DataColumn
            key(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
            ' Making NroCaja the primary key is what lets Rows.Find look a till up by its number.
            ConfiguracionCajadbDataTable.PrimaryKey = key
            With ConfiguracionCajadbDataTable.Rows
                ' When no row matches NroCaja, Find returns Nothing and the block below is
                ' skipped, so the settings keep their earlier values.
                ConfiguracionCajadbDataRow = .Find(NroCaja)
            End With

            If Not IsNothing(ConfiguracionCajadbDataRow) Then

                ' Each setting falls back to a default when its column is DBNull; for example, a
                ' NULL NroVenta gives 1 and a NULL NomVendedor gives an empty string.
                ModoImpresion = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ModoImpresion")), 0, ConfiguracionCajadbDataRow.Item("ModoImpresion"))
                TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("TipoDocImpreso")), 0, ConfiguracionCajadbDataRow.Item("TipoDocImpreso"))
                NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("NomDocImpreso")), "", ConfiguracionCajadbDataRow.Item("NomDocImpreso"))
                NroCodVendedor = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("NroVendedor")), 0, ConfiguracionCajadbDataRow.Item("NroVendedor"))
                NomVendedor = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("NomVendedor")), "", ConfiguracionCajadbDataRow.Item("NomVendedor"))
                NroVenta = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("NroVenta")), 1, ConfiguracionCajadbDataRow.Item("NroVenta"))
                FechaNroVenta = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("FechaVenta")), "1/1/2014", ConfiguracionCajadbDataRow.Item("FechaVenta"))
                ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ImprimeTicket")), 0, ConfiguracionCajadbDataRow.Item("ImprimeTicket"))
                ActualizaStock = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ActualizarStock")), 0, ConfiguracionCajadbDataRow.Item("ActualizarStock"))
            End If

        End If
        ' Cargaropciones rereads the same row after this block, so its defaults win for
        ' ImprimeTicket, TipoDocImpreso and NomDocImpreso; a NULL NomDocImpreso ends as "Ticket",
        ' not an empty string.
        Cargaropciones()
        Limpiar()
        ' Limpiar has just cleared Seccion, so the value from GraficoVentasPorProducto is put back
        ' before CargarGrilla runs.
        If Detalle = True Then Seccion.Text = GraficoVentasPorProducto.Seccion.Text
        CargarGrilla()
        CambiarCursor()
    End Sub

#Region " Funciones "

    ''' <summary>
    ''' Clears only the section, description, document, till and payment-type combos, leaving the
    ''' other filters and the dates as they are.
    ''' </summary>
    Sub Limpiar()
        TabControl1.TabPages.Item(1).Show()
        Descripcion.Text = ""
        Seccion.Text = ""
        TabControl1.TabPages.Item(2).Show()
        ComboDoc.Text = ""
        Cajas.Text = ""
        TipoPago.Text = ""
    End Sub
    ''' <summary>
    ''' Resets the filters on the three tab pages: the sale and product text, the date and hour
    ''' ranges to today, and the listed combos to empty.
    ''' </summary>
    Sub Limpiar2()
        Venta.Text = ""
        Producto.Text = ""
        TabControl1.TabPages.Item(0).Show()
        ' The values are taken straight from today's date, so no text is parsed with the
        ' current culture. Together, Hora1 and Hora2 span the whole day.
        Hora1.Value = Now.Date
        Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
        Fecha1.Value = Now.Date
        Fecha2.Value = Now.Date
        TabControl1.TabPages.Item(1).Show()
        Rubro.Text = ""
        Marca.Text = ""
        Envase.Text = ""
        Descripcion.Text = ""
        Seccion.Text = ""
        TabControl1.TabPages.Item(2).Show()
        Proveedor.Text = ""
        Clientes.Text = ""
        Cajas.Text = ""
        ComboDoc.Text = ""
        TipoPago.Text = ""
    End Sub
    ''' <summary>
    ''' Rereads the till row and its printer settings, then fills ComboDoc according to Impresora
    ''' and sets TipoDocImpreso from it. Errors are shown in message boxes rather than raised, so
    ''' loading goes on with whatever values were read.
    ''' </summary>
    Sub Cargaropciones()
        Try
            ' Clearing first means the table holds only the rows of this read.
            ConfiguracionCajadbDataTable.Clear()
            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
            If ConfiguracionCajadbDataTable.Rows.Count Then
                Dim key(1) As DataColumn
                key(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = key
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With
                If Not IsNothing(ConfiguracionCajadbDataRow) Then
                    Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Impresora")), 0, ConfiguracionCajadbDataRow.Item("Impresora"))
                    Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Modelo")), 0, ConfiguracionCajadbDataRow.Item("Modelo"))
                    Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Puerto")), 0, ConfiguracionCajadbDataRow.Item("Puerto"))
                    Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Velocidad")), 0, ConfiguracionCajadbDataRow.Item("Velocidad"))

                    ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ImprimeTicket")), 0, ConfiguracionCajadbDataRow.Item("ImprimeTicket"))
                    ImprimeListado = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ImprimeListado")), 0, ConfiguracionCajadbDataRow.Item("ImprimeListado"))
                    TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("TipoDocImpreso")), 0, ConfiguracionCajadbDataRow.Item("TipoDocImpreso"))
                    NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("NomDocImpreso")), "Ticket", ConfiguracionCajadbDataRow.Item("NomDocImpreso"))

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
        End Try

        Try
            ' Impresora 1 and 3 to 6 list the rows from DocumentosCajadbAdapter2, bound by column
            ' position: the first column is displayed and the second is the value. Impresora 2
            ' lists the FiscalPrinterLib.DocumentosFiscales enum values, and any other value
            ' leaves ComboDoc unchanged.
            Select Case Impresora
                Case 1
                    Try
                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        ComboDoc.DataSource = DocumentosCajadbDataSet2.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString()
                        ComboDoc.ValueMember = DocumentosCajadbDataSet2.Tables(0).Columns(1).Caption.ToString()
                        ComboDoc.Text = ""
                        TipoDocImpreso = ComboDoc.SelectedValue
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Case 2
                    ' With no ValueMember set, each item is an enum value, so SelectedValue later
                    ' yields the enum member itself.
                    ComboDoc.DataSource = System.Enum.GetValues(GetType(FiscalPrinterLib.DocumentosFiscales))
                    ComboDoc.Text = ""
                Case 3, 4, 5, 6
                    Try
                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        ComboDoc.DataSource = DocumentosCajadbDataSet2.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString()
                        ComboDoc.ValueMember = DocumentosCajadbDataSet2.Tables(0).Columns(1).Caption.ToString()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
            End Select
            Try
                ' TipoDocImpreso is reset, then taken from ComboDoc only for Impresora 1 to 4. For
                ' 0, 5, 6 or any other value it stays 0; for example, Impresora 5 fills ComboDoc
                ' above yet leaves TipoDocImpreso at 0.
                TipoDocImpreso = 0
                Select Case Impresora
                    Case 0
                        TipoDocImpreso = 0
                    Case 2
                        TipoDocImpreso = ComboDoc.SelectedValue
                    Case 1, 3, 4
                        TipoDocImpreso = ComboDoc.SelectedValue

                End Select
            Catch
                MsgBox(Err.Description)
            End Try

        Catch
            MsgBox(Err.Description)
        End Try

    End Sub
#End Region

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads the grid with the filters as they stand.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CargarGrilla()
    End Sub

    ''' <summary>
    ''' Resets the filters with Limpiar2 before reloading the grid.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Limpiar2()
        CargarGrilla()
    End Sub


    ''' <summary>
    ''' Narrows the filters to the sale in the selected grid row, then reloads. On Error Resume Next
    ''' means a failing step, such as a missing cell, is skipped and the remaining steps still run.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error Resume Next
        If IsNothing(grdDataGridDetalles.CurrentRow.Cells(0).Value) Then Return
        Hora1.Value = grdDataGridDetalles.CurrentRow.Cells("Fecha").Value()
        ' The hour range becomes a one-second window from the sale's timestamp: a sale at 10:15:30
        ' gives 10:15:30 to 10:15:31.
        Hora2.Value = DateAdd(DateInterval.Second, 1, (grdDataGridDetalles.CurrentRow.Cells("Fecha").Value()))
        ' The date ends take the same two moments, so a sale at 23:59:59 ends the range at
        ' 00:00:00 of the next day.
        Fecha1.Value = grdDataGridDetalles.CurrentRow.Cells("Fecha").Value()
        Fecha2.Value = DateAdd(DateInterval.Second, 1, (grdDataGridDetalles.CurrentRow.Cells("Fecha").Value()))
        Venta.Text = grdDataGridDetalles.CurrentRow.Cells("NroVenta").Value()
        ' Convert.ToString turns a DBNull cell into an empty string, which clears that filter
        ' instead of failing.
        Clientes.Text = Convert.ToString(grdDataGridDetalles.CurrentRow.Cells("CodCliente").Value())
        Cajas.Text = Convert.ToString(grdDataGridDetalles.CurrentRow.Cells("NroCaja").Value())
        Vendedores.Text = Convert.ToString(grdDataGridDetalles.CurrentRow.Cells("CodVendedor").Value())
        CargarGrilla()
    End Sub

    ''' <summary>
    ''' Opens ItemSel as a modal dialog with Sel set to 9; after it closes, Salida decides whether
    ''' NroItem is copied into the Clientes filter.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Clientes.Text = CType(NroItem, String)
        End If
    End Sub


End Class
