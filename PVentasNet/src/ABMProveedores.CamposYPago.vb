' Part of the supplier maintenance form that loads a supplier into the edit fields, shows
' descriptions for the IVA and rubro codes, handles function keys, starts payment entry, opens the
' payment viewer and sends documents to the printer. Pressing Enter in txtFields101 calls
' CargarProveedores, which refills the supplier table and copies the matching row's columns into
' the text boxes. Changing txtFields7 or txtFields9 calls CargaIVA or CargaRubros to fill Label10
' or Label11. Most fields pass a fixed index to Teclas, which turns F8, F12, Escape and Enter into
' actions. Imprimir first sets TipoDocImpreso from Impresora and then chooses which print document
' to run.
Imports System.Data.OleDb
Partial Friend Class ABMProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These four boxes and the button are declared WithEvents so the Handles clauses below can
    ''' bind to them. CargarProveedores fills TextBox3, TextBox2 and TextBox1 from columns 10, 11
    ''' and 12, in that order. TextBox4 takes the amount in payment mode.
    ''' </summary>
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox
    Public WithEvents TextBox3 As System.Windows.Forms.TextBox
    Public WithEvents TextBox4 As System.Windows.Forms.TextBox
    Public WithEvents Borrar As System.Windows.Forms.Button

#Region "Impresión"
    ''' <summary>
    ''' Works in two stages. First it sets TipoDocImpreso: 0 for Impresora 0, the combo's
    ''' SelectedValue for 2, and its SelectedIndex for 1, 3 and 4. Then, only when Comprobante is
    ''' checked, Impresora 4 picks a print document by that type. For example, Impresora 4 with
    ''' combo index 2 gives type 2 and prints ImprimirFacturaBCX.
    ''' </summary>
    Sub Imprimir()
        Try
            ' Resetting before the conversion means a failure in the first Try, which is
            ' swallowed, leaves type 0. With Impresora 4 that takes the ticket branch.
            TipoDocImpreso = 0

            Select Case Impresora
                Case 0
                    'Impresora Fiscal
                    'Ticket X
                    TipoDocImpreso = 0
                Case 2
                    'Impresora Windows
                    'Nota de Venta o Pedido
                    TipoDocImpreso = ComboDoc.SelectedValue
                Case 1, 3, 4
                    'Impresora Epson  y Bixolon
                    TipoDocImpreso = ComboDoc.SelectedIndex
            End Select
        Catch EX As Exception
        End Try
        Try
            If Comprobante.Checked = True Then
                ' Printers 1, 2 and 3 stop with a message. Printer 0 and any other value print
                ' nothing at this point.
                Select Case Impresora
                    Case 1
                        MsgBox("Impresora no Configurada")
                        Exit Sub
                    Case 2
                        MsgBox("Impresora no Configurada")
                        Exit Sub
                    Case 3
                        MsgBox("Impresora no Configurada")
                        Exit Sub
                    Case 4
                        Select Case TipoDocImpreso
                            Case 0
                                'Ticket X
                                If My.Settings.PuertoUSB Then
                                    ' Printer name and orientation are copied from settings before
                                    ' every Print, so a change to the settings takes effect on the
                                    ' next document.
                                    ImprimirTicket.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                    ImprimirTicket.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                                    ImprimirTicket.Print()
                                End If
                            Case 1
                                'Nota de Venta o Pedido
                                ImprimirFacturaA.PrinterSettings.PrinterName = My.Settings.Impresora
                                ImprimirFacturaA.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                ImprimirFacturaA.Print()
                            Case 2, 3, 4
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.Settings.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                ImprimirFacturaBCX.Print()
                            Case 9 'Ticket X
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.Settings.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                ImprimirFacturaBCX.Print()
                            ' Types other than 0–4 and 9 fall through here without printing.
                            Case Else
                        End Select
                    Case Else

                End Select
            End If
        Catch ex As Exception
            MsgBox("Error en configuración de impresora")
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Only indexes 17, 4, 5, 7 and 9 map F8 to a command button. For example, F8 in txtFields7
    ''' passes 7 and runs Command4_Click. F12, Escape and Enter act the same whatever the index.
    ''' Callers pass literals, so the ByRef parameters are never written back.
    ''' </summary>
    Sub Teclas(ByRef Index As Short, ByRef KeyCode As Short)
        Try
            If KeyCode = Keys.F8 And Index = 17 Then

                Command2_Click(Command2, New System.EventArgs())
            End If
            If KeyCode = Keys.F8 And Index = 4 Then

                Command3_Click(Command3, New System.EventArgs())
            End If
            If KeyCode = Keys.F8 And Index = 5 Then

                Command1_Click(Command1, New System.EventArgs())
            End If
            If KeyCode = Keys.F8 And Index = 7 Then

                Command4_Click(Command4, New System.EventArgs())
            End If
            If KeyCode = Keys.F8 And Index = 9 Then

                Command5_Click(Command5, New System.EventArgs())
            End If
            If KeyCode = Keys.F12 Then Me.Close()
            ' Escape empties the search code. CargarProveedores then takes its empty-code branch
            ' and blanks every field.
            If KeyCode = Keys.Escape Then
                txtFields101.Text = ""
                CargarProveedores()
                txtFields101.Focus()
            End If
            ' Enter is turned into Tab only while ModoEdicion is set, so during editing Enter
            ' moves to the next control in tab order.
            If KeyCode = Keys.Enter And ModoEdicion = True Then System.Windows.Forms.SendKeys.Send("{TAB}")
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Sub
    Private Sub txtFields101_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFields101.TextChanged
        Res = vali.ValidaEn(txtFields101)
    End Sub
    Private Sub txtFields101_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtFields101.Enter
        txtFields101.SelectionStart = 0
        ' The whole code is selected on entry, so typing a new code replaces the old one.
        txtFields101.SelectionLength = Len(txtFields101.Text)
    End Sub
    Private Sub txtFields101_KeyDown(ByVal eventSender As Object, ByVal eventArgs As KeyEventArgs) Handles txtFields101.KeyDown
        Dim KeyCode As Short = CShort(eventArgs.KeyCode)

        ' Index 17 is what ties F8 in the search box to Command2.
        Teclas(17, KeyCode)
    End Sub
    Private Sub txtFields101_KeyPress(ByVal eventSender As Object, ByVal eventArgs As KeyPressEventArgs) Handles txtFields101.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' ASCII 13 is Enter. The lookup runs from KeyPress, while KeyDown for the same key only
        ' passes through Teclas.
        If KeyAscii = 13 Then
            CargarProveedores()
        End If
    End Sub
    ''' <summary>
    ''' Always refills the supplier table first. An empty search code blanks all fields and returns.
    ''' Otherwise the code is looked up by primary key, and the found row fills the fields or, when
    ''' none is found, all fields are cleared. Both paths end with the search box focused and
    ''' selected.
    ''' </summary>
    Sub CargarProveedores()
        ProveedoresdbDatatable.Clear()
        ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
        If txtFields101.Text = "" Then
            txtFields0.Text = ""
            txtFields1.Text = ""
            txtFields2.Text = ""
            txtFields3.Text = ""
            txtFields4.Text = ""
            txtFields5.Text = ""
            txtFields6.Text = ""
            txtFields7.Text = ""
            txtFields8.Text = ""
            txtFields9.Text = ""
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            txtFields10.Text = ""
            txtFields101.SelectAll()
            txtFields101.Focus()
            Exit Sub
        End If
        ProveedoresdbDatatable.Clear()
        ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
        ' Rows.Find only works once the table has a primary key, so Codigo is set as the key
        ' before searching.
        Dim PrimaryKeyColumn(1) As DataColumn
        PrimaryKeyColumn(0) = ProveedoresdbDatatable.Columns("Codigo")
        ProveedoresdbDatatable.PrimaryKey = PrimaryKeyColumn
        With ProveedoresdbDatatable.Rows
            ' Find returns Nothing when no row has this code. The text is passed as typed and must
            ' convert to the Codigo column's type.
            ProveedoresdbDataRow = .Find(txtFields101.Text)
        End With

        If Not IsNothing(ProveedoresdbDataRow) Then
            ' The fields are cleared before copying because the assignments below can be skipped.
            ' Without this, a skipped field would keep the previous supplier's value.
            txtFields0.Text = ""
            txtFields1.Text = ""
            txtFields2.Text = ""
            txtFields3.Text = ""
            txtFields4.Text = ""
            txtFields5.Text = ""
            txtFields6.Text = ""
            txtFields7.Text = ""
            txtFields8.Text = ""
            txtFields9.Text = ""
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            txtFields10.Text = ""
            With ProveedoresdbDataRow
                ' If one column's assignment fails, for example a DBNull in column 5, execution
                ' goes on with the next line. txtFields5 then stays empty and the rest still load.
                On Error Resume Next
                txtFields0.Text = .Item(0)
                txtFields1.Text = .Item(1)
                txtFields2.Text = .Item(2)
                txtFields3.Text = .Item(3)
                txtFields4.Text = .Item(4)
                txtFields5.Text = .Item(5)
                txtFields6.Text = .Item(6)
                txtFields7.Text = .Item(7)
                txtFields8.Text = .Item(8)
                txtFields9.Text = .Item(9)
                ' Column 10 is shown as currency, with "C" joined to D as the format string. For
                ' example, a D of 2 gives "C2".
                TextBox3.Text = Format(.Item(10), "C" & D)
                TextBox2.Text = .Item(11)
                TextBox1.Text = .Item(12)
                txtFields10.Text = .Item(13)

            End With
        Else
            txtFields0.Text = ""
            txtFields1.Text = ""
            txtFields2.Text = ""
            txtFields3.Text = ""
            txtFields4.Text = ""
            txtFields5.Text = ""
            txtFields6.Text = ""
            txtFields7.Text = ""
            txtFields8.Text = ""
            txtFields9.Text = ""
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            txtFields10.Text = ""
        End If
        txtFields101.SelectAll()
        txtFields101.Focus()
    End Sub
    ''' <summary>
    ''' Follows the same pattern as the supplier lookup. Here the code in txtFields7 is converted
    ''' with CInt before Find, so the IVA key is searched as an integer. If no row matches, Label10
    ''' keeps the empty text set by the caller.
    ''' </summary>
    Sub CargaIVA()

        IVAVendedordbDatatable.Clear()
        IVAVendedordbAdapter.Fill(IVAVendedordbDatatable)
        Dim PrimaryKeyColumn(1) As DataColumn
        PrimaryKeyColumn(0) = IVAVendedordbDatatable.Columns("Codigo")
        IVAVendedordbDatatable.PrimaryKey = PrimaryKeyColumn
        With IVAVendedordbDatatable.Rows
            IVAVendedordbDataRow = .Find(CInt(txtFields7.Text))
        End With

        If Not IsNothing(IVAVendedordbDataRow) Then

            With IVAVendedordbDataRow
                Label10.Text = .Item(1).ToString
            End With
        End If
    End Sub
    Private Sub txtFields7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields7.KeyDown


        Teclas(7, CShort(e.KeyCode))
    End Sub

    Private Sub txtFields7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFields7.TextChanged
        Res = vali.ValidaEn(txtFields7)
        ' An empty code clears the description and skips the lookup.
        If txtFields7.Text = "" Then
            Label10.Text = ""
            Exit Sub
        End If
        ' The label is cleared first so a code with no match does not leave the last description
        ' showing.
        Label10.Text = ""
        CargaIVA()
    End Sub

    Private Sub txtFields9_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields9.KeyDown

        Teclas(9, CShort(e.KeyCode))
    End Sub

    Private Sub txtFields9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFields9.TextChanged
        Res = vali.ValidaEn(txtFields9)
        ' An empty code clears the rubro description without querying.
        If txtFields9.Text = "" Then
            Label11.Text = ""
            Exit Sub
        End If
        Label11.Text = ""
        CargaRubros()
    End Sub
    ''' <summary>
    ''' Same pattern as CargaIVA, but the rubro code is passed to Find as text rather than
    ''' converted.
    ''' </summary>
    Sub CargaRubros()

        RubrosdbDatatable.Clear()
        RubrosdbAdapter.Fill(RubrosdbDatatable)
        Dim PrimaryKeyColumn(1) As DataColumn
        PrimaryKeyColumn(0) = RubrosdbDatatable.Columns("Codigo")
        RubrosdbDatatable.PrimaryKey = PrimaryKeyColumn
        With RubrosdbDatatable.Rows
            RubrosdbDataRow = .Find(txtFields9.Text)
        End With

        If Not IsNothing(RubrosdbDataRow) Then

            With RubrosdbDataRow
                Label11.Text = .Item(1).ToString
            End With
        End If
    End Sub
    Private Sub txtFields0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields0.KeyDown

        Teclas(0, CShort(e.KeyCode))
    End Sub

    Private Sub txtFields0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFields0.TextChanged
        Res = vali.ValidaEn(txtFields0)

    End Sub

    Private Sub txtFields1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields1.KeyDown

        Teclas(1, CShort(e.KeyCode))
    End Sub
    Private Sub txtFields1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFields1.TextChanged

    End Sub
    Private Sub txtFields2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields2.KeyDown

        Teclas(2, CShort(e.KeyCode))
    End Sub


    Private Sub txtFields2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFields2.TextChanged

    End Sub
    Private Sub txtFields3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields3.KeyDown

        Teclas(3, CShort(e.KeyCode))
    End Sub

    Private Sub txtFields3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFields3.TextChanged

    End Sub
    Private Sub txtFields4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields4.KeyDown

        Teclas(4, CShort(e.KeyCode))
    End Sub


    Private Sub txtFields4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFields4.TextChanged

    End Sub
    Private Sub txtFields5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields5.KeyDown

        Teclas(5, CShort(e.KeyCode))
    End Sub

    Private Sub txtFields5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFields5.TextChanged

    End Sub
    Private Sub txtFields6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields6.KeyDown

        Teclas(6, CShort(e.KeyCode))
    End Sub

    Private Sub txtFields6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFields6.TextChanged

    End Sub
    Private Sub txtFields8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields8.KeyDown

        Teclas(8, CShort(e.KeyCode))
    End Sub

    Private Sub txtFields8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFields8.TextChanged

    End Sub

    ''' <summary>
    ''' txtFields10 does not go through Teclas. Enter here moves straight to cmdUpdate.
    ''' </summary>
    Private Sub txtFields10_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields10.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdUpdate.Focus()
        End If
    End Sub

    Private Sub txtFields10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFields10.TextChanged

    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' Index 12 matches no F8 mapping, so only F12, Escape and Enter act here.
        Teclas(12, CShort(e.KeyCode))
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub
    ''' <summary>
    ''' Does nothing until a supplier is loaded, meaning txtFields0 is not empty. It then turns on
    ''' edit mode, sets ABMSel to 3 and swaps the normal buttons for update and refresh. It also
    ''' shows the amount box, note, Borrar button and GroupBox14.
    ''' </summary>
    Private Sub CmdPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPago.Click
        Try

            If txtFields0.Text = "" Then Exit Sub
            ModoEdicion = True
            Command2.Enabled = False
            ' Making the search box read-only and disabling Command2 keep the loaded supplier from
            ' being changed while a payment is entered.
            txtFields101.ReadOnly = True
            ABMSel = 3
            TextBox4.Text = ""
            TextBox4.Visible = True
            cmdPago.Visible = False
            cmdAdd.Visible = False
            cmdModif.Visible = False
            cmdDelete.Visible = False
            cmdClose.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True
            Nota.Visible = True
            Borrar.Visible = True
            GroupBox14.Visible = True
            Label5.Visible = True
            Command2.Enabled = False
            txtFields101.ReadOnly = True
            TextBox4.Focus()
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the amount box moves focus to cmdUpdate.
            cmdUpdate.Focus()
        End If
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        Res = vali.ValidaDb(TextBox4)
    End Sub

    ''' <summary>
    ''' Prefills the payment viewer with a time range covering all of today, a date range from a
    ''' fixed start up to today, and the loaded supplier's code. It runs the viewer's own
    ''' Button1_Click before ShowDialog, so the list is already loaded when the dialog appears.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            VisorPagosProveedores.Hora1.Value = Now.Date
            ' Adding 23:59:59 to midnight gives the last second of today, so the range covers the
            ' whole day.
            VisorPagosProveedores.Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
            VisorPagosProveedores.Fecha1.Value = New Date(2014, 10, 1)
            VisorPagosProveedores.Fecha2.Value = Now.Date
            VisorPagosProveedores.Proveedores.Text = txtFields0.Text
            VisorPagosProveedores.Button1_Click(sender, e)
            VisorPagosProveedores.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Borrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Borrar.Click
        ' Clears only the note. The amount in TextBox4 stays.
        Nota.Text = ""
    End Sub
    Private Sub ImprimirFacturaA_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirFacturaA.PrintPage
        ' ImprimirFacturaA.Print raises this event for each page, and drawing is done by
        ' ImprimeABCX with the page's event arguments.
        ImprimeABCX(e)
    End Sub

End Class
