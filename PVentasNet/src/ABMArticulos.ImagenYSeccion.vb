' Handles events on an article maintenance form: recalculating prices and margins, looking up a
' section, and managing the article's picture. Pressing Enter in the invoice price derives the
' margin from cost, price and the selected VAT mode (none, simple or compound). It then rebuilds
' the price from that margin. Keystrokes in the VAT field rebuild all three prices from their own
' margins. Shared fields carry state between handlers and dialogs: ModoEdicion gates
' recalculation, Sel is set before ItemSel opens, and Salida, DescripcionItem and NroItem are read
' after it closes. The picture can come from a file dialog, a drag and drop, the clipboard or a
' browser form.
Imports System.Drawing.Imaging
Imports System.IO
Partial Friend Class ABMArticulos
    Inherits System.Windows.Forms.Form

    Private Sub PrecioFactura_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles PrecioFactura.KeyDown
        Teclas(15, CShort(e.KeyCode))
        ' Only Enter (key code 13) recalculates, and only in edit mode with a nonzero cost, a price
        ' and, when VAT applies, an IVA entered. Teclas above still runs for every key.
        If e.KeyCode = 13 AndAlso ModoEdicion AndAlso Costo.Text <> "" AndAlso PrecioFactura.Text <> "" AndAlso CDec(Costo.Text) <> 0 AndAlso (SinIVA.Checked OrElse PorcentajeIVA.Text <> "") Then
            If SinIVA.Checked = True Then


                ' Without VAT the margin is the plain markup over cost. With cost 100 and price
                ' 130 the margin is 30.000. A cost of zero never reaches this division.
                PorcentajeUtilidad.Text = Format(((CDec(PrecioFactura.Text) / CDec(Costo.Text)) * 100 - 100), ("0.000"))

            Else
                ' Simple VAT treats the IVA percentage as added to the markup, so it is subtracted
                ' from it. With cost 100, price 131 and IVA 21, the margin is 31 - 21 = 10.000.
                If IVASimple.Checked Then
                    PorcentajeUtilidad.Text = Format((((CDec(PrecioFactura.Text) / CDec(Costo.Text)) * 100 - 100) - CDec(PorcentajeIVA.Text)), ("0.000"))
                Else
                    If IVACompuesto.Checked Then
                        ' Compound VAT applies IVA on top of the marked-up cost, so the price
                        ' ratio is divided by (1 + IVA/100). With cost 100, price 133.1 and IVA
                        ' 21, 1.331 / 1.21 = 1.1, giving a margin of 10.000.
                        PorcentajeUtilidad.Text = Format(((CDec(PrecioFactura.Text) / CDec(Costo.Text) / (CDec(PorcentajeIVA.Text) / 100 + 1) - 1) * 100), ("0.000"))
                    End If
                End If
            End If
            ' After the margin is derived, the price is rebuilt from the margin text, which is
            ' already rounded to three decimals. It is then formatted as currency with
            ' InicioCarga.D decimals, so the typed price is normalized. With cost 3 and price 10,
            ' the margin is 233.333 and the rebuilt price 9.99999 shows as 10.00 at two decimals.
            If SinIVA.Checked = True Then
                If ModoEdicion And PorcentajeUtilidad.Text <> "" And Costo.Text <> "" Then
                    PrecioFactura.Text = Format(((CDec(PorcentajeUtilidad.Text) / 100 + 1) * CDec(Costo.Text)), ("C" & InicioCarga.D))

                End If

            Else
                If IVASimple.Checked Then

                    If ModoEdicion And PorcentajeUtilidad.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                        ' The simple mode adds the margin and IVA percentages before scaling the
                        ' cost: 100 × (1 + 0.10 + 0.21) = 131.
                        PrecioFactura.Text = Format(((CDec(PorcentajeUtilidad.Text) / 100 + CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), ("C" & InicioCarga.D))
                    End If
                Else

                    If IVACompuesto.Checked Then
                        If ModoEdicion And PorcentajeUtilidad.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                            ' The compound mode multiplies the two factors: 100 × 1.10 × 1.21 =
                            ' 133.1.
                            PrecioFactura.Text = Format(((CDec(PorcentajeUtilidad.Text) / 100 + 1) * (CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), ("C" & InicioCarga.D))
                        End If

                    End If
                End If

            End If


        End If

    End Sub

    Private Sub PrecioFactura_TextChanged(sender As System.Object, e As System.EventArgs) Handles PrecioFactura.TextChanged
        ' Every edit of the price is validated, and the result is kept in the shared Res field.
        Res = vali.ValidaDbPesos(PrecioFactura)
    End Sub

    Private Sub ArticuloAGranel_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles ArticuloAGranel.KeyDown
        Teclas(221, CShort(e.KeyCode))

    End Sub

    ''' <summary>
    ''' No Handles clause is attached, so this runs only if subscribed elsewhere.
    ''' </summary>
    Private Sub TxtFields23_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        Teclas(222, CShort(e.KeyCode))

    End Sub

    Private Sub TxtFields23_TextChanged(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub BuscarCodigo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles BuscarCodigo.KeyDown
        Teclas(24, CShort(e.KeyCode))

    End Sub


    ''' <summary>
    ''' The guard makes the handler do nothing while the button is disabled.
    ''' </summary>
    Private Sub AddDescripcion_Click(sender As System.Object, e As System.EventArgs) Handles AddDescripcion.Click
        If AddDescripcion.Enabled = False Then Return
        ' Sel is set to 15 before the selection dialog opens. The description is copied only when
        ' Salida is True after the dialog closes; focus returns to the description box either way.
        Sel = 15
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            TextoDescripcion.Text = DescripcionItem

        End If
        TextoDescripcion.Focus()
    End Sub

    Private Sub StockMinimo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles StockMinimo.KeyDown
        ' Passes the same index, 223, that CodigoSeccion_KeyDown uses.
        Teclas(223, CShort(e.KeyCode))

    End Sub

    Private Sub StockMinimo_TextChanged(sender As System.Object, e As System.EventArgs) Handles StockMinimo.TextChanged
        Res = vali.ValidaDb(StockMinimo)
    End Sub

    Private Sub StockPedido_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles StockPedido.KeyDown
        Teclas(224, CShort(e.KeyCode))

    End Sub

    Private Sub StockPedido_TextChanged(sender As System.Object, e As System.EventArgs) Handles StockPedido.TextChanged
        Res = vali.ValidaDb(StockPedido)
    End Sub


    ''' <summary>
    ''' Shows a fixed help text explaining the order in which sections, categories, brands,
    ''' containers, units and suppliers are set up before articles are added, plus the rules for
    ''' local and scale barcodes. The two parts of msg1 are joined with no separator.
    ''' </summary>
    Private Sub JrBtnNet15_Click(sender As Object, e As System.EventArgs) Handles JrBtnNet15.Click
        Dim msg1, msg2 As String
        msg1 = "Debe agregar los productos de la siguiente manera: Primero debe dar de Alta las secciones del negocio completando el ABM Secciones. Cliqueando en Agregar y luego de completados los datos(ej. Comestibles), dar Aceptar. Segundo el Rubro en el ABM Rubros, de la misma forma. (ej. Aceite). Tercero la Marca  en el ABM Marcas (Ej. Natura). Cuarto el Envase (Ej. Botella). Quinto la unidad de medida en el ABM Unidades (ej. CC o Cm3). Y optativo el sexto el proveedor en el ABM Proveedores (si se coloca es mejor)."
        msg1 += "Luego voy al ABM de Artículos doy Agregar y agrego el código de Barras o código personalizado  y completo los campos seleccionando los códigos de sección, rubro, marca, escribo una descripción (que no necesito cargar previamente) , código de unidad, envase,  cantidad x unidad, stock(se puede poner cero) , costo , utilidades, Precio ( se puede poner cero), Impuestos(IVA%) por defecto 21%, y proveedor (optativo), luego doy aceptar y el articulo ya queda disponible, esto en un principio es un poco complicado pero después puede reutilizar los datos cargados para cargar otro articulo y para filtrar por distintos campos (Rubros , marcas, etc.)"
        msg2 = "-Los códigos Menores a 13 digitos se pueden usar como códigos Locales en los cuales si se carga preciofactura igual a cero se puede usar como un codigo general o masivo - Los codigos de 13 dígitos que empiezar con el número 24 por defecto o según la configuraciòn del codigo Local para Balanzas y afines incluye el precio del articulo en el mismo código y puede ser conformado con el generador de codigo EAN, estos tienen 7 digitos iniciales con el codigo y luego 5 (dos decimales) con el precio y 1 verificador. Se puede usar el casillero Artículo a granel para marcar un articulo de este tipo, al ingresarse el codigo parará en casillero Cantidad y si no tiene precio Final parará en precio. ej: queso, fiambre, verduras, etc."
        MsgBox(msg1 & msg2, MsgBoxStyle.Information, "Ayuda Artículos")


    End Sub

    Private Sub AgregarImagen_Click(sender As System.Object, e As System.EventArgs) Handles AgregarImagen.Click
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
        ' The first filter lists the image types and is preselected by FilterIndex 1; the second
        ' accepts any file.
        OpenFileDialog1.Filter = "Archivos de Imagen (*.jpg,*.Bmp,*.Gif,*.Png,*,Ico)|*.jpg;*.Bmp;*.Gif;*.Png;*.Ico|" &
                                 "Todos los Archivos (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        ' RestoreDirectory puts the process's current directory back after the dialog closes.
        OpenFileDialog1.RestoreDirectory = True

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try

                ' Load reads the chosen file at once, so an unreadable or non-image file fails
                ' here and is reported instead of propagating.
                ImagenPic.ImageLocation = OpenFileDialog1.FileName
                ImagenPic.Load()
            Catch ex As Exception
                MessageBox.Show("No se puede leer el archivo del Disco. error: " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub BorrarImagen_Click(sender As System.Object, e As System.EventArgs) Handles BorrarImagen.Click
        ImagenPic.Image = Nothing
    End Sub

    Private Sub FechaPedidoMask_KeyDown(sender As Object, e As KeyEventArgs) Handles FechaPedidoMask.KeyDown
        Teclas(225, CShort(e.KeyCode))
    End Sub

    Private Sub ImagenPic_Click(sender As Object, e As EventArgs) Handles ImagenPic.Click
    End Sub

    Private Sub ImagenDeInternet_Click(sender As System.Object, e As System.EventArgs) Handles ImagenDeInternet.Click

        ' CargaArticulos runs after the browser dialog returns, whatever it did.
        FrmBrowserArticulos.ShowDialog()
        CargaArticulos()
    End Sub

    Private Sub ImagenPic_DragDrop(sender As Object, e As DragEventArgs) Handles ImagenPic.DragDrop
        Try

            ' Bitmap data takes precedence over a file list when a drop carries both.
            If e.Data.GetDataPresent(DataFormats.Bitmap) Then
                ImagenPic.Image = CType(e.Data.GetData(DataFormats.Bitmap), Image)

            ElseIf e.Data.GetDataPresent(DataFormats.FileDrop) Then
                Dim StreamFoto As FileStream
                Dim BitMap1 As Bitmap

                ' Only the first dropped file is used. A missing or locked file makes the
                ' FileStream constructor throw, and the outer Catch shows the message.
                Dim Files() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
                StreamFoto = New FileStream(Files(0), FileMode.Open)
                Try
                    ' A GDI+ bitmap built from a stream needs that stream for its lifetime.
                    ' Copying it into BitMap1 detaches the image, so the stream can be disposed in
                    ' Finally while the picture stays valid.
                    Using Original As New Bitmap(StreamFoto)
                        BitMap1 = New Bitmap(Original)
                    End Using
                    ImagenPic.SizeMode = PictureBoxSizeMode.Zoom
                    ImagenPic.Image = BitMap1
                Finally
                    StreamFoto.Dispose()
                End Try
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    Private Sub ImagenPic_DragEnter(sender As Object, e As DragEventArgs) Handles ImagenPic.DragEnter
        Try
            ' Only file drops get the Copy effect. Other data keeps the default effect, so
            ' DragDrop is not raised for it.
            If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then
                e.Effect = DragDropEffects.Copy
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub ImagenPic_MouseDown(sender As Object, e As MouseEventArgs) Handles ImagenPic.MouseDown
        ' MouseButtons.Left is &H100000, so integer division maps Left to 1 and Right (&H200000)
        ' to 2. Only a left click opens the zoom view.
        Dim mButton As Short = CShort(e.Button \ &H100000)
        If mButton = 1 Then
            ' The current picture is handed to the Zoom form and shown modally. The form is
            ' disposed when it closes.
            Zoom.Image1.Image = ImagenPic.Image
            Zoom.ShowDialog()
            Zoom.Dispose()

        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click

        ' Any error from copying to the clipboard is ignored, including when the box holds no
        ' picture.
        On Error Resume Next
        My.Computer.Clipboard.SetImage(ImagenPic.Image)
    End Sub

    Private Sub PegarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PegarToolStripMenuItem.Click
        ' Clipboard.GetImage returns Nothing when the clipboard has no image, which clears the
        ' picture.
        ImagenPic.Image = My.Computer.Clipboard.GetImage()
    End Sub

    Private Sub ImagenDeInternet_KeyDown(sender As Object, e As KeyEventArgs) Handles ImagenDeInternet.KeyDown
        Dim fsender As Short
        fsender = CShort(e.KeyCode)

        Teclas(0, fsender)
    End Sub

    Private Sub AddSeccion_Click(sender As System.Object, e As System.EventArgs) Handles AddSeccion.Click
        If AddSeccion.Enabled = False Then Return
        Sel = 17
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then

            ' Writing the chosen code raises CodigoSeccion_TextChanged, which looks up and shows
            ' the section name.
            CodigoSeccion.Text = NroItem
        End If
        CodigoSeccion.Focus()
    End Sub

    Private Sub CodigoSeccion_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles CodigoSeccion.KeyDown
        Teclas(223, CShort(e.KeyCode))

    End Sub

    Private Sub CodigoSeccion_TextChanged(sender As System.Object, e As System.EventArgs) Handles CodigoSeccion.TextChanged
        ' An empty code clears the name label and skips the database lookup.
        Res = vali.ValidaEn(CodigoSeccion)
        If CodigoSeccion.Text = "" Then
            Label5.Text = ""
            Return

        End If

        ' The label is cleared before the lookup, so a code with no matching row leaves it empty.
        Label5.Text = ""
        CargaSecciones()

    End Sub

    ''' <summary>
    ''' Reloads the entire sections table on each call and keys it on Codigo so Rows.Find can locate
    ''' the typed code. Column 1 of the found row is shown in Label5. Any failure, including the
    ''' fill or the key lookup, is reported in a message box.
    ''' </summary>
    Public Sub CargaSecciones()
        Try
            SeccionesdbDatatable.Clear()
            Me.SeccionesdbAdapter.Fill(Me.SeccionesdbDatatable)

            Dim keys(1) As DataColumn
            keys(0) = Me.SeccionesdbDatatable.Columns("Codigo")

            Me.SeccionesdbDatatable.PrimaryKey = keys

            With Me.SeccionesdbDatatable.Rows

                SeccionesdbDataRow = .Find(CodigoSeccion.Text)

            End With

            ' Find returns Nothing when no row has that code, leaving the label empty.
            If IsNothing(SeccionesdbDataRow) Then Return
            With SeccionesdbDataRow
                Label5.Text = .Item(1).ToString

            End With

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' KeyDown fires before the key changes the text, so the prices below use the IVA value as it
    ''' stood before this keystroke. No cost check is needed here because these formulas only
    ''' multiply.
    ''' </summary>
    Private Sub PorcentajeIVA_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles PorcentajeIVA.KeyDown
        Teclas(40, CShort(e.KeyCode))

        ' The VAT entry is validated before the prices are rebuilt.
        Res = vali.ValidaDbPos(PorcentajeIVA)

        If SinIVA.Checked = True Then
            If ModoEdicion And PorcentajeUtilidad.Text <> "" And Costo.Text <> "" Then
                PrecioFactura.Text = Format(((CDec(PorcentajeUtilidad.Text) / 100 + 1) * CDec(Costo.Text)), ("C" & InicioCarga.D))

            End If
        Else
            If IVASimple.Checked Then

                If ModoEdicion And PorcentajeUtilidad.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                    PrecioFactura.Text = Format(((CDec(PorcentajeUtilidad.Text) / 100 + CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), ("C" & InicioCarga.D))

                End If
            Else

                If IVACompuesto.Checked Then
                    If ModoEdicion And PorcentajeUtilidad.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                        PrecioFactura.Text = Format(((CDec(PorcentajeUtilidad.Text) / 100 + 1) * (CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), ("C" & InicioCarga.D))

                    End If

                End If

            End If

        End If



        ' The second price is rebuilt from its own margin, PorcentajeUtilidad2, using the same
        ' cost, VAT mode and formulas as the first price.
        If SinIVA.Checked = True Then
            If ModoEdicion And PorcentajeUtilidad2.Text <> "" And Costo.Text <> "" Then
                PrecioFactura2.Text = Format(((CDec(PorcentajeUtilidad2.Text) / 100 + 1) * (CDec(Costo.Text))), ("C" & InicioCarga.D))

            End If


        Else
            If IVASimple.Checked Then

                If ModoEdicion And PorcentajeUtilidad2.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                    PrecioFactura2.Text = Format(((CDec(PorcentajeUtilidad2.Text) / 100 + CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), ("C" & InicioCarga.D))

                End If
            Else

                If IVACompuesto.Checked Then
                    If ModoEdicion And PorcentajeUtilidad2.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                        PrecioFactura2.Text = Format(((CDec(PorcentajeUtilidad2.Text) / 100 + 1) * (CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), ("C" & InicioCarga.D))
                    End If
                End If
            End If
        End If

        ' The third price repeats the same scheme with PorcentajeUtilidad3 and writes to
        ' PrecioFactura3.
        If SinIVA.Checked = True Then
            If ModoEdicion And PorcentajeUtilidad3.Text <> "" And Costo.Text <> "" Then
                PrecioFactura3.Text = Format(((CDec(PorcentajeUtilidad3.Text) / 100 + 1) * CDec(Costo.Text)), ("C" & InicioCarga.D))
            End If
        Else
            If IVASimple.Checked Then

                If ModoEdicion And PorcentajeUtilidad3.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                    PrecioFactura3.Text = Format(((CDec(PorcentajeUtilidad3.Text) / 100 + CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), ("C" & InicioCarga.D))

                End If
            Else

                If IVACompuesto.Checked Then
                    If ModoEdicion And PorcentajeUtilidad3.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                        PrecioFactura3.Text = Format(((CDec(PorcentajeUtilidad3.Text) / 100 + 1) * (CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), ("C" & InicioCarga.D))

                    End If

                End If
            End If
        End If

    End Sub
End Class
