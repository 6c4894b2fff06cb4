' Handles the option check boxes and print actions of a purchase-register form. Three check boxes
' store a flag in a form field and then save it in the ConfiguracionCaja row for NroCaja,
' inserting that row if it is missing and retrying on failure. Two other check boxes save straight
' to application settings. Imprimirpedidos sets up the printer and starts the print job.
' ImprimirPedido_PrintPage then pages through DataGrid1, and the counters linea and copias carry
' its position from one page call to the next. Most handlers end by returning focus to
' CodigoBarras so scanning can continue.
Imports System.Math
Imports System.Data.OleDb
Imports System.Windows.Forms

Imports System.Drawing
Imports System.Drawing.Printing


Partial Class CajaCompras
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Copies the check state into ImprimeListado and saves it in the ConfiguracionCaja row keyed
    ''' by NroCaja, repeating the whole attempt until it succeeds or the user declines. The field is
    ''' set before any database access, so it keeps the new value even if the save is abandoned.
    ''' </summary>
    Private Sub ImprimirListado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirListado.CheckedChanged


        Dim blnOk As Boolean = False
        Dim i As Integer = 0


        Do
            Try

                ' Counts attempts. A failure on attempt 1 retries silently; from attempt 2 on, the
                ' error is shown and the user is asked whether to retry.
                i = i + 1


                If ImprimirListado.Checked = True Then

                    ImprimeListado = True

                Else
                    ImprimeListado = False

                End If

                ' The table is reloaded on every attempt, so the lookup sees rows written since
                ' the last fill.
                ConfiguracionCajadbDataTable.Clear()
                ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

                ' Rows.Find needs a primary key on the table and throws without one, so the key on
                ' NroCaja is set before every lookup.
                Dim d(1) As DataColumn
                d(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                Me.ConfiguracionCajadbDataTable.PrimaryKey = d
                With ConfiguracionCajadbDataTable.Rows
                    ' Find returns Nothing when this register has no row yet, which selects the
                    ' INSERT branch below.
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With


                DoEvents()

                If IsNothing(ConfiguracionCajadbDataRow) Then


                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    ' Only NroCaja and this one option column are written; the row's other columns
                    ' are not set by this statement.
                    cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, ImprimeListado) VALUES (?,?)"
                    cmd.Parameters.Clear()
                    ' OleDb parameters bind by position, not by name, so they must be added in the
                    ' order of the ? placeholders.
                    cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                    cmd.Parameters.Add("@ImprimeListado", OleDbType.Boolean).Value = ImprimeListado


                    cmd.Connection = dbConnection
                    ' The connection is open only around the command; the Catch closes it again if
                    ' the command throws while it is open.
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()

                    ' Refilling after the write puts the new row into the cached table used by the
                    ' other option handlers.
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                Else

                    ConfiguracionCajadbDataset.Clear()

                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "UPDATE ConfiguracionCaja SET ImprimeListado=? where NroCaja=?"
                    cmd.Parameters.Clear()
                    ' The order is reversed from the INSERT because the SET placeholder comes
                    ' before the WHERE placeholder.
                    cmd.Parameters.Add("@ImprimeListado", OleDbType.Boolean).Value = ImprimeListado
                    cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                End If
                DoEvents()
                ' Ends the loop; a successful attempt is the only way blnOk becomes True.
                blnOk = True

            Catch ex As Exception

                blnOk = False
                ' Calling Close on a connection that is already closed does not throw, so this is
                ' fine whichever step failed.
                dbConnection.Close()

                ' Example: attempt 1 fails, so there is no dialog and the loop repeats. Attempt 2
                ' fails, so the message is shown; answering No leaves the loop with the database
                ' unchanged, and Yes tries again.
                If i >= 2 Then
                    MsgBox(ex.Message)
                    Dim response As MsgBoxResult
                    response = MsgBox("Error al Guardar opcion de Impresion, ¿Reintentar?", MsgBoxStyle.YesNo)
                    If response = MsgBoxResult.No Then ' If user chooses No,
                        Exit Do ' exit the Do...Loop statement.
                    End If
                End If

            End Try
        Loop Until blnOk


        CodigoBarras.Focus()

    End Sub

    ''' <summary>
    ''' Same save-and-retry pattern as the printing option, here for the ActualizaPrecios field and
    ''' the ActualizarPrecios column. The field is set before the save, so it keeps the check state
    ''' even if the user stops retrying.
    ''' </summary>
    Private Sub ActualizarCostosyPrecios_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActualizarCostosyPrecios.CheckedChanged

        Dim blnOk As Boolean = False
        Dim i As Integer = 0


        Do
            Try

                i = i + 1


                If ActualizarCostosyPrecios.Checked = True Then

                    ActualizaPrecios = True

                Else
                    ActualizaPrecios = False

                End If

                ConfiguracionCajadbDataTable.Clear()
                ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

                Dim d(1) As DataColumn
                d(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                Me.ConfiguracionCajadbDataTable.PrimaryKey = d
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With


                DoEvents()

                If IsNothing(ConfiguracionCajadbDataRow) Then


                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    ' The column name here differs from the form field ActualizaPrecios; the
                    ' statements must use the column name.
                    cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, ActualizarPrecios) VALUES (?,?)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                    cmd.Parameters.Add("@ActualizarPrecios", OleDbType.Boolean).Value = ActualizaPrecios


                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()

                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                Else

                    ConfiguracionCajadbDataset.Clear()

                    cmd.CommandType = CommandType.Text
                    ' SET value first and NroCaja second, matching the parameter order added
                    ' below.
                    cmd.CommandText = "UPDATE ConfiguracionCaja SET ActualizarPrecios=? where NroCaja=?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@ActualizarPrecios", OleDbType.Boolean).Value = ActualizaPrecios
                    cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                End If
                DoEvents()
                blnOk = True

            Catch ex As Exception

                blnOk = False
                dbConnection.Close()

                ' On the second and later failed attempts the user chooses between retrying and
                ' giving up.
                If i >= 2 Then
                    MsgBox(ex.Message)
                    Dim response As MsgBoxResult
                    response = MsgBox("Error al Guardar opcion de actualizar Precios, ¿Reintentar?", MsgBoxStyle.YesNo)
                    If response = MsgBoxResult.No Then ' If user chooses No,
                        Exit Do ' exit the Do...Loop statement.
                    End If
                End If

            End Try
        Loop Until blnOk


        CodigoBarras.Focus()

    End Sub

    ''' <summary>
    ''' Same save-and-retry pattern for the ActualizaStock field and the ActualizarStock column of
    ''' this register's ConfiguracionCaja row.
    ''' </summary>
    Private Sub ActualizarStock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActualizarStock.CheckedChanged

        Dim blnOk As Boolean = False
        Dim i As Integer = 0


        Do
            Try

                i = i + 1


                If Me.ActualizarStock.Checked = True Then

                    ActualizaStock = True

                Else
                    ActualizaStock = False

                End If

                ConfiguracionCajadbDataTable.Clear()
                ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

                Dim d(1) As DataColumn
                d(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                Me.ConfiguracionCajadbDataTable.PrimaryKey = d
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With


                DoEvents()

                If IsNothing(ConfiguracionCajadbDataRow) Then


                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    ' A new row gets only NroCaja and ActualizarStock from this statement.
                    cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, ActualizarStock) VALUES (?,?)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                    cmd.Parameters.Add("@ActualizarStock", OleDbType.Boolean).Value = ActualizaStock


                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()

                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                Else

                    ConfiguracionCajadbDataset.Clear()

                    cmd.CommandType = CommandType.Text
                    ' The parameters below follow the placeholder order: stock flag first, then
                    ' NroCaja.
                    cmd.CommandText = "UPDATE ConfiguracionCaja SET ActualizarStock=? where NroCaja=?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@ActualizarStock", OleDbType.Boolean).Value = ActualizaStock
                    cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                End If
                DoEvents()
                blnOk = True

            Catch ex As Exception

                blnOk = False
                dbConnection.Close()

                ' The first failure retries without asking; later failures show the error and let
                ' the user stop.
                If i >= 2 Then
                    MsgBox(ex.Message)
                    Dim response As MsgBoxResult
                    response = MsgBox("Error al Guardar opcion de actualizar Stock, ¿Reintentar?", MsgBoxStyle.YesNo)
                    If response = MsgBoxResult.No Then ' If user chooses No,
                        Exit Do ' exit the Do...Loop statement.
                    End If
                End If

            End Try
        Loop Until blnOk

        CodigoBarras.Focus()

    End Sub


    ''' <summary>
    ''' Runs once per printed page. linea holds the next DataGrid1 row across calls, so each page
    ''' continues where the previous one stopped. The header block is drawn only when linea is 0,
    ''' which happens at the start of each copy.
    ''' </summary>
    Private Sub ImprimirPedido_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirPedido.PrintPage

        Dim Y As Single = e.MarginBounds.Top
        Dim X As Single = e.MarginBounds.Left
        Dim Font As New Font("arial", 10, FontStyle.Bold)
        Dim myBrush As New SolidBrush(Color.Black)
        Dim Font2 As New Font("arial", 8, FontStyle.Regular)
        Try
            Dim height As Integer = CInt(Font.GetHeight(e.Graphics))
            Dim i As Integer
            Dim j As Integer = e.MarginBounds.Top
            i = 0
            Dim doPrint As Boolean = False
            ' A logo is drawn when the image option is chosen and ImagenLogo.tmp exists in the
            ' application folder, or when the text option is chosen and the Logo setting is not
            ' empty; otherwise the program name is printed.
            If linea = 0 Then
                If (Global.PVentasNet.My.MySettings.Default.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")) Or (Not Global.PVentasNet.My.MySettings.Default.SeleccionLogo And Not Global.PVentasNet.My.MySettings.Default.Logo = "") Then
                    If Global.PVentasNet.My.MySettings.Default.SeleccionLogo Then
                        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp") Then
                            Dim ic As Image = Image.FromFile(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")
                            Dim x_ As Integer = 10
                            Dim y_ As Integer = e.MarginBounds.Top
                            ' The image is scaled into a fixed 165 by 53 area at the top margin.
                            e.Graphics.DrawImage(ic, x_, y_, 165, 53)
                            ic.Dispose()
                        End If
                    ElseIf Not IsNothing(Global.PVentasNet.My.MySettings.Default.Logo) And Not Global.PVentasNet.My.MySettings.Default.Logo = "" And Not IsNothing(Global.PVentasNet.My.MySettings.Default.FuenteLogo) Then
                        ' Only the font family of FuenteLogo is used; size and style are fixed at
                        ' 12 point regular.
                        Dim FLogoImp As New Font(Global.PVentasNet.My.MySettings.Default.FuenteLogo.Name, 12, FontStyle.Regular)
                        Dim Bruc As Brush = New SolidBrush(Global.PVentasNet.My.MySettings.Default.ColorLogoFore)
                        e.Graphics.DrawString(Global.PVentasNet.My.MySettings.Default.Logo, FLogoImp, Bruc, 10, e.MarginBounds.Top)
                        FLogoImp.Dispose()
                        Bruc.Dispose()
                    End If
                    ' Advances past the 53-unit logo area plus one line, whichever kind of logo
                    ' was drawn.
                    j = CInt(j + (height + 53))
                Else
                    e.Graphics.DrawString(NOMBREPrograma, Font, myBrush, 5, j)
                    j = CInt(j + height)
                End If


                e.Graphics.DrawString("Pedido de Artículos", Font, myBrush, 5, j)
                j = j + height
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), Font, myBrush, 5, j)
                j = j + height
                e.Graphics.DrawString("Cant. -  Tipo Prod. -  Desc.  Cod.", Font, myBrush, 5, j)
                j = j + height
                j = j + height

            End If

            ' Rows are printed from linea onward. The quantity is cut to 4 characters, the
            ' description is lowercased and cut to 50 characters, and the barcode goes at x = 320.
            For n As Long = linea To DataGrid1.RowCount - 1

                e.HasMorePages = False
                e.Graphics.DrawString(Mid(DataGrid1.Rows(CInt(n)).Cells("Cantidad").Value.ToString, 1, 4), Font2, myBrush, 5, j)
                e.Graphics.DrawString(Mid(DataGrid1.Rows(CInt(n)).Cells("Descripcion").Value.ToString.ToLower, 1, 50), Font2, myBrush, 30, j)
                e.Graphics.DrawString(DataGrid1.Rows(CInt(n)).Cells("codBarras").Value.ToString, Font2, myBrush, 320, j)
                ' The row is counted as printed before the page-full test, so the next page starts
                ' at the following row.
                linea = linea + 1
                i = i + 1
                j = j + height

                ' Example: rows of 16 units starting at y = 100 against a bottom margin of 1000
                ' fill the page once j reaches 1000, and the remaining rows go to the next call.
                If (j >= e.MarginBounds.Bottom) Then
                    doPrint = True
                    Exit For
                End If

            Next

            j = j + height

            ' After the last row, extra copies are made by restarting at row 0 on a new page.
            ' Example: with Copies = 2 and copias = 1, copias becomes 2 and the list repeats; at
            ' the end of that pass 2 < 2 is false, so the job ends.
            If linea >= DataGrid1.RowCount And copias < Me.ImprimirPedido.PrinterSettings.Copies Then
                copias = copias + 1
                linea = 0
                doPrint = True

            End If

            If doPrint Then
                ' Asks the print system to call this handler again for another page.
                e.HasMorePages = True
                nroPagina = nroPagina + 1
                Exit Sub
            End If

            e.HasMorePages = False
            ' Resets the paging state so the next print job starts at the first row with one copy
            ' counted.
            linea = 0
            copias = 1
        Catch ex As Exception
            ' Any drawing error ends the job after the message instead of requesting more pages.
            e.HasMorePages = False
            MsgBox(ex.Message)
        Finally
            ' The fonts and brush are created per page and released here on every path, including
            ' early Exit Sub.
            Font.Dispose()
            myBrush.Dispose()
            Font2.Dispose()
        End Try

    End Sub

    Private Sub JrBtnNet18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet18.Click

        Imprimirpedidos()
        CodigoBarras.Focus()

    End Sub

    ''' <summary>
    ''' Checks that the purchase has rows, then shows the print dialog preset to the saved printer.
    ''' Printing starts only on OK, and Print raises PrintPage once per page.
    ''' </summary>
    Public Sub Imprimirpedidos()


        ' The guard tests CajadbDataTable, while the page handler reads its rows from DataGrid1.
        If CajadbDataTable.Rows.Count = 0 Then
            MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
        Else

            Dim resp As DialogResult

            PrintDialog1.AllowSomePages = True
            PrintDialog1.ShowHelp = True
            PrintDialog1.Document = ImprimirPedido

            ImprimirPedido.DefaultPageSettings.Landscape = False
            ImprimirPedido.PrinterSettings.PrinterName = Global.PVentasNet.My.MySettings.Default.Impresora
            ' The dialog opens on a copy of the document's settings preset with the saved printer
            ' name.
            PrintDialog1.PrinterSettings = ImprimirPedido.PrinterSettings
            resp = PrintDialog1.ShowDialog

            If resp = System.Windows.Forms.DialogResult.OK Then

                ' Resets the row cursor before printing so the job starts with the header.
                linea = 0

                ' Applies the printer, copies and other choices made in the dialog to the document
                ' before Print.
                ImprimirPedido.PrinterSettings = PrintDialog1.PrinterSettings

                ImprimirPedido.Print()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the keyboard help for entering purchase items.
    ''' </summary>
    Private Sub JrBtnNet2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet2.Click
        MsgBox("- Para cambiar la cantidad antes de ingresar el artículo se debe posicionar en la casilla 'Cantidad' presionando la tecla '*' o 'K' luego ingresar el factor númerico y luego presioner 'Enter' para posicionar en la casilla de código y luego ingresar el código seguido de 'Enter' (o con el lector de código). - Para cambiar el porcentage es el mismo procedimiento pero en la casilla '%', presionando las teclas '/' o '%'. - Una vez que se ha cargado un artículo queda cargado el 'Buffer' de esta forma si queremos repetir el artículo solo tenemos que dar un 'Enter'. Tambien se pueden cambiar el Porcentage, el Precio/Unidad, la cantidad y el precio antes de dar 'Enter' con el Buffer cargado. - Para borrar el 'Buffer' Presionar 'ESC'. - Para eliminar un Ítem: si es el últmo presionar 'F5', Para seleccionar otra linea presionar 'L' luego arriba o abajo y presionar 'F5'", MsgBoxStyle.Information, "Ayuda Compras")
    End Sub

    ''' <summary>
    ''' A left click opens the picture in the Zoom form as a modal dialog. Disposing it afterwards
    ''' makes the next My.Forms.Zoom access create a new form instance.
    ''' </summary>
    Private Sub ImagenPic_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImagenPic.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            My.Forms.Zoom.Image1.Image = ImagenPic.Image
            My.Forms.Zoom.ShowDialog()
            My.Forms.Zoom.Dispose()

        End If


    End Sub


    ''' <summary>
    ''' Stores the check state in the ExportarImportarStock setting and saves the settings at once,
    ''' so the choice persists across runs.
    ''' </summary>
    Private Sub StockIndirecto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockIndirecto.CheckedChanged
        If StockIndirecto.Checked = True Then
            My.MySettings.Default.ExportarImportarStock = True
        Else
            My.MySettings.Default.ExportarImportarStock = False
        End If
        My.MySettings.Default.Save()
        CodigoBarras.Focus()
    End Sub

    Private Sub JrBtnNet3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet3.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Clearing the text also raises FechaCaducidad_TextChanged, which moves focus to CodigoBarras
    ''' as well.
    ''' </summary>
    Private Sub BorraFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorraFecha.Click


        FechaCaducidad.Text = ""
        CodigoBarras.Focus()

    End Sub

    ''' <summary>
    ''' Saves the VerCaducidad setting and then calls ConfigGrid so the grid is set up again after
    ''' the setting changes.
    ''' </summary>
    Private Sub VerCaducidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerCaducidad.CheckedChanged
        If VerCaducidad.Checked = True Then
            My.MySettings.Default.VerCaducidad = True
        Else
            My.MySettings.Default.VerCaducidad = False
        End If
        My.MySettings.Default.Save()
        ConfigGrid()
        CodigoBarras.Focus()
    End Sub

    ''' <summary>
    ''' Focus passes straight to the text box whenever the date picker is entered.
    ''' </summary>
    Private Sub EligeFechaCaducidad_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ElijeFechaCaducidad.Enter
        FechaCaducidad.Focus()
    End Sub

    ''' <summary>
    ''' When the picker loses focus, its date is written into the text field as dd/MM/yyyy.
    ''' </summary>
    Private Sub EligeFechaCaducidad_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ElijeFechaCaducidad.LostFocus
        FechaCaducidad.Text = Format(ElijeFechaCaducidad.Value, "dd/MM/yyyy")
    End Sub


    ''' <summary>
    ''' Every change to the date text, including one made by the picker or the clear button, sends
    ''' the caret back to the barcode box after pending messages are processed.
    ''' </summary>
    Private Sub FechaCaducidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FechaCaducidad.TextChanged
        DoEvents()
        CodigoBarras.Select()
    End Sub

End Class
