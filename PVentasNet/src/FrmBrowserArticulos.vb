' Lets the user browse articles, search the web for a product picture, and store that picture
' against the article. One data table, filled from a joined articles query, backs the
' BindingNavigator. Moving through it runs Cadenas, which fills the description, barcode and
' stored image, then calls Buscar to point the embedded browser at a Bing or Google image search.
' Typing a barcode and pressing Enter, or picking an item, runs CargaArticulos, which finds the
' row by CodBarras and repositions the navigator while the Cargando flag keeps Cadenas from firing
' midway. Pictures arrive by drag and drop or the clipboard, and Button1 writes the current
' picture back to Articulos and reloads.
Imports System.Data.OleDb
Public Class FrmBrowserArticulos

    ''' <summary>
    ''' Puts the loaded page's title in the form caption.
    ''' </summary>
    Private Sub brwWebBrowser_Navigated(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.WebBrowserNavigatedEventArgs)
        Dim url As String = eventArgs.Url.ToString()
        Me.Text = BrwWebBrowser.DocumentTitle
        mbDontNavigateNow = True

        mbDontNavigateNow = False
    End Sub
    ''' <summary>
    ''' Each row gets Descripcion2, which is the rubro, marca, description, envase, quantity per
    ''' unit and unit joined with single spaces, and rows are sorted by that same text. Because
    ''' every join is inner, an article without a matching rubro, marca, envase or unidad row does
    ''' not appear at all.
    ''' </summary>
    Dim ArticulosdbAdapter As New OleDbDataAdapter("select (rubros.rubro  + ' ' + marcas.marca + ' ' + Articulos.descripcion + ' ' + Envases.Envase + ' ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion2, Articulos.*, Rubros.Rubro, Marcas.Marca, Envases.Envase, Unidades.Unidad from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) order by (rubros.rubro  + ' ' + marcas.marca + ' ' + Articulos.descripcion + ' ' + Envases.Envase + ' ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) ", InicioCarga.dbConnection)
    Dim ArticulosdbDataset As New DataSet
    Dim ArticulosdbDatatable As New DataTable
    ''' <summary>
    ''' Row last found by CargaArticulos; its index in the table sets the navigator position.
    ''' </summary>
    Dim ArticulosdbDataRow As DataRow
    Public StartingAddress As String

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        CadenaProducto = Desc.Text
        Buscar()
    End Sub
    ''' <summary>
    ''' Builds the search address from CadenaProducto, using Bing images when Option1 is checked and
    ''' Google images otherwise, then navigates there. Prefixing "" turns a Nothing value into an
    ''' empty string before escaping, and EscapeDataString turns a value such as "Arroz Largo" into
    ''' "Arroz%20Largo".
    ''' </summary>
    Sub Buscar()
        If Option1.Checked = True Then
            CboAddress.Text = "http://www.bing.com/images/search?q= " & System.Uri.EscapeDataString("" & CadenaProducto)
        Else
            CboAddress.Text = "http://www.google.com/search?hl=es-419&site=imghp&tbm=isch&q= " & System.Uri.EscapeDataString("" & CadenaProducto)
        End If
        BrwWebBrowser.Navigate(New Uri(CboAddress.Text))
        Text10.Focus()
    End Sub
    Dim mbDontNavigateNow As Boolean

    Private Sub brwWebBrowser_DownloadComplete()
        On Error Resume Next
        Me.Text = BrwWebBrowser.DocumentTitle
    End Sub

    Private Sub brwWebBrowser_NavigateComplete(ByVal URL As String)
        Me.Text = BrwWebBrowser.DocumentTitle
        mbDontNavigateNow = True
        mbDontNavigateNow = False
    End Sub



    ''' <summary>
    ''' Accepts either an in-memory bitmap or a dropped file; when several files are dropped only
    ''' the first is read. Any failure, such as a file that is not an image, is swallowed and leaves
    ''' the current picture as it was.
    ''' </summary>
    Private Sub ImagenPic_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ImagenPic.DragDrop
        Try
            'Verificamos si los datos son del tipo bitmap.
            If e.Data.GetDataPresent(DataFormats.Bitmap) Then
                'Asignamos la imagen al picturebox
                ImagenPic.Image = e.Data.GetData(DataFormats.Bitmap)
            ElseIf e.Data.GetDataPresent(DataFormats.FileDrop) Then
                'Si  entra por aquí, es porque los datos son del tipo archivos.
                Dim archivos() As String
                'Cargamos en el array los nombres de los archivos.
                archivos = e.Data.GetData(DataFormats.FileDrop)

                Dim Stream As New System.IO.FileStream(archivos(0), IO.FileMode.Open)
                Dim Bitmap As System.Drawing.Bitmap
                Try
                    Using Original As New System.Drawing.Bitmap(Stream)
                        ' Copying into a new Bitmap lets the file stream be closed right after,
                        ' since a bitmap built straight from a stream needs that stream to stay
                        ' open while it is used.
                        Bitmap = New System.Drawing.Bitmap(Original)
                    End Using
                Finally
                    'cerramos el stream abierto anteriormente.
                    Stream.Dispose()
                End Try

                ImagenPic.SizeMode = PictureBoxSizeMode.Zoom
                'Cargamos la imagen en el picturebox
                ImagenPic.Image = Bitmap
            End If
        Catch
        End Try
    End Sub

    Private Sub ImagenPic_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ImagenPic.MouseDown
        ' MouseButtons.Left is &H100000, so integer division gives 1 for the left button and 2 for
        ' the right; only a left click opens the zoom dialog.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = eventArgs.X
        Dim Y As Single = eventArgs.Y
        If Button = 1 Then
            Zoom.Image1.Image = ImagenPic.Image
            Zoom.ShowDialog()
            ' Disposing the default form instance makes the next use of Zoom create a fresh one.
            Zoom.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' When this option becomes checked, the hint text is shown and the search is rerun from the
    ''' current Desc text through Command1_Click.
    ''' </summary>
    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        If Option1.Checked = True Then
            Label1.Text = "haga clic derecho y copiar en la imágen del Navegador de Internet, y clic derecho y pegar en el recuadro de Imágen, Para confirmar Guarde los cambios"
            Command1_Click(Command1, New System.EventArgs())
        End If
    End Sub
    Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        If Option2.Checked = True Then
            Label1.Text = "haga clic derecho y copiar en la imágen del Navegador de Internet, y clic derecho y pegar en el recuadro de Imágen, Para confirmar Guarde los cambios"
            Command1_Click(Command1, New System.EventArgs())

        End If
    End Sub


    Private Sub FrmBrowserArticulos_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub FrmBrowserArticulos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Dim Copiado As Boolean
    ''' <summary>
    ''' Fills and binds the table before the first search so the navigator can raise RefreshItems
    ''' and run Cadenas. DoEvents lets pending window messages run before focus goes to the barcode
    ''' box.
    ''' </summary>
    Private Sub FrmBrowserArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.AllowDrop = True
        ImagenPic.AllowDrop = True
        ArticulosdbDatatable.Clear()
        ArticulosdbAdapter.Fill(ArticulosdbDatatable)
        BindingSource1.DataSource = ArticulosdbDatatable
        StartingAddress = "http:\\www.google.com"
        Buscar()
        Application.DoEvents()
        Text10.Focus()
        Text10.SelectAll()

    End Sub

    Private Sub BindingNavigator1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles BindingNavigator1.Paint

    End Sub

    Private Sub ImagenPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImagenPic.Click

    End Sub

    ''' <summary>
    ''' Sets the Copy effect only for bitmap or file data; for anything else the effect stays at
    ''' none and the drop is refused.
    ''' </summary>
    Private Sub ImagenPic_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ImagenPic.DragEnter
        If e.Data.GetDataPresent(DataFormats.Dib) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.FileDrop, False) = True Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub
    Private Sub PegarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PegarToolStripMenuItem.Click
        ' GetImage returns Nothing when the clipboard holds no image, so pasting text clears the
        ' picture.
        ImagenPic.Image = My.Computer.Clipboard.GetImage()
    End Sub


    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Errors are ignored, so copying with no picture loaded does nothing.
        On Error Resume Next
        My.Computer.Clipboard.SetImage(ImagenPic.Image)
    End Sub

    ''' <summary>
    ''' Each navigator refresh, such as after a move, re-syncs the fields with the current row.
    ''' </summary>
    Private Sub BindingNavigator1_RefreshItems(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigator1.RefreshItems
        Cadenas()
    End Sub
    ''' <summary>
    ''' Set for the whole of CargaArticulos so that navigator refreshes caused by refilling and
    ''' repositioning do not run Cadenas on a half-loaded table.
    ''' </summary>
    Dim Cargando As Boolean
    ''' <summary>
    ''' Reads the row at the navigator's shown position, which is 1-based, so position "3" reads row
    ''' index 2. The description starts with the rubro and marca only when their checkboxes are
    ''' ticked, then adds Descripcion, and becomes the search text. With On Error Resume Next, a
    ''' failing step, such as an empty or non-numeric position, is skipped and the next line still
    ''' runs.
    ''' </summary>
    Public Sub Cadenas()
        On Error Resume Next
        If Cargando = True Then
            Exit Sub
        End If
        Desc.Text = ""
        If Rubro.Checked = True Then
            Desc.Text = Trim(ArticulosdbDatatable.Rows(Val(BindingNavigator1.PositionItem.Text) - 1).Item("Rubro")) & " "
        End If
        If Marca.Checked = True Then
            Desc.Text = Desc.Text & Trim(ArticulosdbDatatable.Rows(Val(BindingNavigator1.PositionItem.Text) - 1).Item("Marca")) & " "
        End If
        Desc.Text = Desc.Text & Trim(ArticulosdbDatatable.Rows(Val(BindingNavigator1.PositionItem.Text) - 1).Item("Descripcion"))
        ' A null Imagen clears the picture instead of passing DBNull to the byte conversion.
        If ArticulosdbDatatable.Rows(Val(BindingNavigator1.PositionItem.Text) - 1).Item("Imagen") Is DBNull.Value Then
            ImagenPic.Image = Nothing
        Else
            ImagenPic.Image = InicioCarga.BytesAImagen(ArticulosdbDatatable.Rows(Val(BindingNavigator1.PositionItem.Text) - 1).Item("Imagen"))
        End If
        Text10.Text = ArticulosdbDatatable.Rows(Val(BindingNavigator1.PositionItem.Text) - 1).Item("CodBarras")
        CadenaProducto = Desc.Text
        Buscar()

    End Sub

    Private Sub CboAddres_TextChanged(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles CboAddress.TextChanged

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        BrwWebBrowser.GoBack()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        BrwWebBrowser.GoForward()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        BrwWebBrowser.Refresh()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        BrwWebBrowser.Stop()
        ' After stopping, the caption shows whatever title the partly loaded page has.
        Me.Text = BrwWebBrowser.DocumentTitle
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        BrwWebBrowser.GoHome()
    End Sub
    Public CadenaProducto As String
    Dim blnBotonPresionado As Boolean

    ''' <summary>
    ''' GoSearch opens the browser's default search page; CadenaProducto is only stored, not passed
    ''' to it.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        CadenaProducto = Desc.Text
        BrwWebBrowser.GoSearch()
    End Sub

    ''' <summary>
    ''' Exchanges values with the ItemSel dialog through the shared Sel, Medio, Salida and
    ''' DescripcionItem. Only when Salida is set afterwards is the returned value put in the barcode
    ''' box and loaded.
    ''' </summary>
    Private Sub Command29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command29.Click
        Sel = 1
        Medio = "TODOS"
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Text10.Text = DescripcionItem
            Text10.Focus()
            CargaArticulos()
        End If
    End Sub
    ''' <summary>
    ''' Refills the table and sets CodBarras as its primary key so Rows.Find can look up the barcode
    ''' typed in Text10. A found row fills Desc from Descripcion2 and builds the search text from
    ''' rubro, marca and description; when no row is found all three are cleared. The search then
    ''' runs and the navigator moves to the found row's index.
    ''' </summary>
    Public Sub CargaArticulos()
        Dim PrimaryKeyColumns(1) As DataColumn
        Cargando = True
        ArticulosdbDatatable.Clear()
        ArticulosdbAdapter.Fill(ArticulosdbDatatable)
        PrimaryKeyColumns(0) = ArticulosdbDatatable.Columns("CodBarras")
        'unica linea adicional 
        ArticulosdbDatatable.PrimaryKey = PrimaryKeyColumns
        ArticulosdbDataRow = ArticulosdbDatatable.Rows.Find(Text10.Text)
        'unica linea adicional 
        If Not IsNothing(ArticulosdbDataRow) Then
            Desc.Text = ""
            With ArticulosdbDataRow
                CadenaProducto = ""
                ImagenPic.Image = Nothing
                ' From here on errors resume at the next line, so a failed image conversion still
                ' leaves the description and search text set.
                On Error Resume Next
                Desc.Text = .Item("Descripcion2")
                CadenaProducto = .Item("Rubro") & " " & .Item("Marca") & " " & .Item("Descripcion")
                ImagenPic.Image = InicioCarga.BytesAImagen(.Item("Imagen"))
            End With
        Else
            Desc.Text = ""
            CadenaProducto = ""
            ImagenPic.Image = Nothing
        End If
        Text10.SelectAll()
        Text10.Focus()
        Buscar()

        ' Changing the position fires navigator refreshes while Cargando is still True, so Cadenas
        ' returns at once and does not overwrite the fields just loaded.
        BindingNavigator1.BindingSource.Position = ArticulosdbDatatable.Rows.IndexOf(ArticulosdbDataRow)
        Cargando = False
    End Sub

    Private Sub Text10_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text10.GotFocus
        Text10.SelectAll()
    End Sub

    Private Sub Text10_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text10.KeyDown
        ' Enter in the barcode box looks the article up.
        If e.KeyCode = Keys.Return Then
            CargaArticulos()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ImagenPic.Image = Nothing
    End Sub

    ''' <summary>
    ''' Saves the shown picture for the barcode in Text10, or stores null when the box is empty; if
    ''' the picture cannot be converted to bytes nothing is saved.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim codigo As String
        codigo = Text10.Text
        Dim updateCommand As New OleDbCommand()
        updateCommand.CommandType = CommandType.Text
        ' OleDb binds parameters by position rather than by name, so the image parameter must be
        ' added before the barcode one to match the order of the placeholders.
        updateCommand.CommandText = "UPDATE Articulos SET Imagen= @imagen WHERE CodBarras = @codbarras"

        Dim parameterImage As New OleDbParameter("@imagen", OleDbType.VarBinary)
        If ImagenPic.Image Is Nothing Then
            parameterImage.Value = System.DBNull.Value
        Else
            If InicioCarga.ImagenABytes(ImagenPic.Image) Is Nothing Then
                Exit Sub
            End If
            parameterImage.Value = InicioCarga.ImagenABytes(ImagenPic.Image)
        End If
        updateCommand.Parameters.Add(parameterImage)
        updateCommand.Parameters.AddWithValue("@codbarras", Text10.Text)
        updateCommand.Connection = dbConnection
        ' The connection is opened only for the update and closed in Finally even when the update
        ' throws.
        dbConnection.Open()
        Try
            updateCommand.ExecuteNonQuery()
        Finally
            Call dbConnection.Close()
        End Try
        ArticulosdbDatatable.Clear()
        ArticulosdbAdapter.Fill(ArticulosdbDatatable)
        ' Text10 is restored before CargaArticulos, which uses it for the lookup and reselects the
        ' saved article with its new picture.
        Text10.Text = codigo
        CargaArticulos()
    End Sub

    Private Sub Text10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text10.MouseDown
        Text10.SelectAll()
    End Sub

    Private Sub Text10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text10.MouseEnter

    End Sub

    Private Sub Text10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text10.TextChanged

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    ''' <summary>
    ''' Toggling whether rubro or marca is part of the description rebuilds it and reruns the
    ''' search.
    ''' </summary>
    Private Sub Rubro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rubro.CheckedChanged
        Cadenas()
    End Sub

    Private Sub Marca_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Marca.CheckedChanged
        Cadenas()
    End Sub
End Class
