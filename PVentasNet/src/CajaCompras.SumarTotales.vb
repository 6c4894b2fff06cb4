' Part of the purchase-entry form: it lets the user pick an article from a selection dialog,
' toggles the print-listing option with F3, and recomputes the purchase totals. Sumar walks the
' rows loaded in CajadbDataTable and accumulates a running money subtotal and an article count in
' shared InicioCarga fields. It writes each row's running subtotal and a fresh sequential order
' number back to the Compras table. It then reloads the table through CajadbAdapter and refreshes
' the Total, Items and Artículos captions.
Option Strict On
Option Explicit On

Imports System.Data.OleDb
Imports JRBtnNets

Partial Friend Class CajaCompras
    Inherits System.Windows.Forms.Form

    Public WithEvents PanelCabecera As System.Windows.Forms.Panel
    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents FechaCaducidad As System.Windows.Forms.TextBox
    Public WithEvents BorraFecha As System.Windows.Forms.Button

    ''' <summary>
    ''' Moves focus back to the barcode box on any key press in the combo.
    ''' </summary>
    Private Sub Combo1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        CodigoBarras.Focus()
    End Sub


    ''' <summary>
    ''' Opens the item selector modally in mode 18 with SelModo set, and reads the dialog's result
    ''' from the shared InicioCarga.Salida and DescripcionItem fields.
    ''' </summary>
    Private Sub BotArticulos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotArticulos.Click
        InicioCarga.CambiarCursor()
        '--------------------------------Carga Items a Seleccionar-----
        InicioCarga.Sel = 18 'articulos 
        SelModo = True
        ' Blanked first so that only a description set by this pick is read afterwards.
        InicioCarga.DescripcionItem = ""
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        ' Only a confirmed pick fills CodigoBarras and calls Carga; Sel and SelModo are reset
        ' either way, so later dialogs do not inherit article mode.
        If InicioCarga.Salida Then
            CodigoBarras.Text = InicioCarga.DescripcionItem
            CodigoBarras.Focus()
            Carga()
        End If
        SelModo = False
        InicioCarga.Sel = 0
        InicioCarga.MOk()
    End Sub
    ''' <summary>
    ''' Keeps retrying the whole recomputation until it succeeds or the user answers No to the retry
    ''' prompt.
    ''' </summary>
    Sub Sumar()

        Dim sw As Boolean = False

        While sw = False
            Try

                ' Totals are zeroed at the top of every attempt, so a retry starts from scratch
                ' rather than adding onto partial sums. An empty table exits here with the
                ' captions showing zero and no connection opened.
                RegNroOrden = 0
                InicioCarga.RegPrecioTotalCompras = 0
                InicioCarga.RegNroArticulosCompras = 0
                JRBtnNet6.Texto = "Total: " & (Format(InicioCarga.RegPrecioTotalCompras, "C" & InicioCarga.D))
                Items.Texto = "Items: " & (Format(RegNroOrden, "0"))
                Articulos.Texto = "Artículos: " & (Format(InicioCarga.RegNroArticulosCompras, "0.#"))
                InicioCarga.RegCantidadTotalCompras = (InicioCarga.RegNroArticulosCompras)

                If Me.CajadbDataTable.Rows.Count = 0 Then Exit While
                Dim Cant As Integer = CajadbDataTable.Rows.Count


                cmd.Connection = InicioCarga.dbConnection
                InicioCarga.dbConnection.Open()

                For i As Integer = 0 To Cant - 1
                    Me.CajadbDataRow = Me.CajadbDataTable.Rows(i)
                    With Me.CajadbDataRow
                        ' For example, the rows "+" 10, "B" 3 and "-" 4 give running subtotals of
                        ' 10, 7 and 3.
                        If .Item("CodOPeracion").ToString.ToUpper = "+" OrElse _
                           .Item("CodOPeracion").ToString.ToUpper = "C" Then
                            InicioCarga.RegPrecioTotalCompras = InicioCarga.RegPrecioTotalCompras + CDec(.Item("PrecioCompra"))
                        ElseIf .Item("CodOPeracion").ToString.ToUpper = "-" OrElse _
                            .Item("CodOPeracion").ToString.ToUpper = "B" Then
                            InicioCarga.RegPrecioTotalCompras = InicioCarga.RegPrecioTotalCompras - CDec(.Item("PrecioCompra"))


                        End If

                        ' Only "+" and "-" change the article count, so "C" and "B" rows move
                        ' money only; with quantities 2, 1 and 1 in the example above, the count
                        ' runs 2, 2, 1.
                        If .Item("CodOPeracion").ToString.ToUpper = "+" Then
                            InicioCarga.RegNroArticulosCompras += CSng(.Item("Cantidad"))

                        ElseIf .Item("CodOPeracion").ToString.ToUpper = "-" Then
                            InicioCarga.RegNroArticulosCompras -= CSng(.Item("Cantidad"))
                        End If

                        ' Rows are renumbered 1 to n in table order, closing any gaps left in
                        ' NroOrden.
                        RegNroOrden += 1

                        cmd.CommandType = CommandType.Text


                        ' Finds the row by this caja and its old NroOrden, then stores the running
                        ' subtotal and the new sequence number. OleDb binds ? placeholders by
                        ' position, so the parameters must be added in SQL order; their names do
                        ' not matter.
                        cmd.CommandText = "UPDATE Compras SET subtotal = ? , NroOrden= ? WHERE NroCaja=? and NroOrden =?"
                        cmd.Parameters.Clear()

                        cmd.Parameters.Add("@subtotal", OleDbType.Currency).Value = InicioCarga.RegPrecioTotalCompras
                        cmd.Parameters.Add("@NroOrden", OleDbType.Integer).Value = RegNroOrden
                        cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = InicioCarga.NroCaja
                        cmd.Parameters.Add("@NroOrden2", OleDbType.Integer).Value = .Item("NroOrden").ToString
                        cmd.ExecuteNonQuery()
                    End With

                Next i
                InicioCarga.dbConnection.Close()
                ' Refilling shows the renumbered orders and subtotals just written, and DoEvents
                ' lets the form repaint around the reload.
                Me.CajadbDataTable.Clear()
                InicioCarga.DoEvents()
                CajadbAdapter.Fill(CajadbDataTable)
                InicioCarga.DoEvents()
                JRBtnNet6.Texto = "Total: " & (Format(InicioCarga.RegPrecioTotalCompras, "C" & InicioCarga.D))
                Items.Texto = "Ítems: " & (Format(RegNroOrden, "0"))
                Articulos.Texto = "Artículos: " & (Format(InicioCarga.RegNroArticulosCompras, "0.#"))
                InicioCarga.RegCantidadTotalCompras = (InicioCarga.RegNroArticulosCompras)
                DataGrid1.ClearSelection()
                ' Highlights the last row, the most recent entry.
                DataGrid1.Rows(DataGrid1.RowCount - 1).Cells(0).Selected = True
                sw = True

            Catch ex As Exception
                ' Closes the connection so that a retry can reopen it.
                InicioCarga.dbConnection.Close()
                Dim b As MsgBoxResult = MsgBox("Error al Sumar ¿Reintentar?", MsgBoxStyle.YesNo)
                If b = MsgBoxResult.No Then
                    Exit While
                End If
                sw = False
            End Try
        End While
    End Sub

    Private Sub CajaCompras_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The Control modifier is passed as Teclas' Shift argument, and Teclas sees every key, F3
        ' included, before the toggle below.
        Dim KeyCode As Keys = eventArgs.KeyCode
        Dim Shift As Boolean = eventArgs.Control
        Teclas(KeyCode, Shift)
        If eventArgs.KeyCode = Keys.F3 Then
            If ImprimirListado.Checked = True Then
                ImprimirListado.Checked = False
            Else
                ImprimirListado.Checked = True
            End If
        End If
    End Sub

End Class
