' Builds EAN-8, EAN-13 or Code 39 barcodes on a form, shows them in imgEAN, prints them as a grid
' of labels, saves or copies the picture, and can add the printed quantity to an article's stock.
' For the EAN codes, sumacodigos joins a product code of up to 7 characters with a 6-digit price.
' BGenerar_Click then picks EAN-8 or EAN-13 from the length of the text, stores the result of
' formarCodBarras in codigoBarrasF, and has dibujarCodigoBarras draw it one module at a time
' through GuardBar and dibujarLinea. That drawing can go to the screen bitmap or to a printer
' page. Code 39 is drawn by ModuleBarcode.DrawBarcode39 instead. The save, print and preview
' handlers call BGenerar_Click first, then use the shared fields codigoBarrasF and
' logitudCodigoBarras and the label counter Cantidad.
#Region "Imports"

Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.IO

#End Region

#Region "GenerarCodigoEan"

''' <summary>
''' The last generated code stays in fields between events, so the save, print and preview handlers
''' reuse what BGenerar_Click built.
''' </summary>
Friend Class GenerarCodigoEan

#Region "Declaraciones"

#Region "Generales"

    'Declaraciones
    ReadOnly oPen As Pen
    ''' <summary>
    ''' The full EAN digit string that dibujarCodigoBarras reads one character at a time; it is also
    ''' used in the saved file name. It is set only in BGenerar_Click.
    ''' </summary>
    Dim codigoBarrasF As String
    ''' <summary>
    ''' Either 8 or 13 once an EAN code has been built, and 0 before that; nothing here sets it back
    ''' to 0. It chooses the EAN-8 or EAN-13 layout and lets save and print go ahead.
    ''' </summary>
    Private logitudCodigoBarras As Integer

#Region "Constantes"

    ''' <summary>
    ''' Pen width of each bar; each module also advances posX by 1, so one module is one unit wide.
    ''' </summary>
    ReadOnly Tamaño As Integer = 1
#End Region

    Private TextSize As SizeF = New SizeF
    ''' <summary>
    ''' Scratch position for the digits written under the bars.
    ''' </summary>
    Private CurrentX As Integer
    Private CurrentY As Integer
    ''' <summary>
    ''' Drawing target for the on-screen code, replaced by a Graphics over a new bitmap on every
    ''' generation.
    ''' </summary>
    Private Grafico As System.Drawing.Graphics
    Dim linea_actual As Integer = 0
    Dim pagina As Integer = 1
    ''' <summary>
    ''' Six price digits built by sumacodigos, e.g. 12.50 gives 012500.
    ''' </summary>
    Dim Precio As String
    ''' <summary>
    ''' Labels drawn so far in the current print job; it spans PrintPage calls and must be 0 when a
    ''' job starts.
    ''' </summary>
    Dim Cantidad As Integer = 0

#End Region
    ''' <summary>
    ''' Validator used by the key and text handlers of CodigoProd and PrecioTotal.
    ''' </summary>
    ReadOnly vali As New Validar
#End Region

    ''' <summary>
    ''' Errors here and in dibujarCodigoBarras, which it calls, jump to ManejoError, because VB
    ''' passes an unhandled error up to the caller's On Error handler.
    ''' </summary>
    Private Sub BGenerar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles bGenerar.Click
        Dim posic As Integer
        On Error GoTo ManejoError

        ' The bars are drawn on a picture that the PictureBox keeps, so a repaint shows them again.
        imgEAN.Image = New Bitmap(imgEAN.Width, imgEAN.Height)
        Grafico = Graphics.FromImage(imgEAN.Image)
        If CC39.Checked Then
            ModuleBarcode.DrawBarcode39(txtCodigoBarras.Text, Grafico, True, 10, 10, Alto.Value, True)
        Else

            ' Only moves focus; generation goes on with whatever is in the boxes.
            If CodigoProd.Text.Length < 7 Then
                CodigoProd.Focus()
            End If
            ' Rebuilds txtCodigoBarras from the product code and price whenever CodigoProd is not
            ' empty; otherwise the typed code is kept.
            Call sumacodigos()

            ' The length chooses the type. For example, product 2001234 with price 12.50 gives
            ' 2001234012500, which is 13 characters, so the first 12 go to formarCodBarras.
            ' Lengths 7 to 11 use only the first 7 characters for EAN-8. A text longer than 20
            ' characters matches no case.
            Select Case Len(txtCodigoBarras.Text)
                Case 0, 1, 2, 3, 4, 5, 6
                    Call msgAviso("Introduzca 8 o 13 caracteres numéricos.")
                    Exit Sub
                    'Código Normal EAN 8
                Case 7, 8, 9, 10, 11
                    posic = 7
                    logitudCodigoBarras = 8
                    'Código Normal EAN 13
                Case 12
                    ' A 12-character text gets a 0 appended so that it falls under the same
                    ' 13-character rule.
                    txtCodigoBarras.Text = (txtCodigoBarras.Text & "0")
                    posic = 12
                    logitudCodigoBarras = 13
                Case 13, 14, 15, 16, 17, 18, 19, 20
                    posic = 12
                    logitudCodigoBarras = 13
            End Select
            codigoBarrasF = formarCodBarras(txtCodigoBarras.Text.Substring(0, posic))
            txtCodigoBarras.Text = codigoBarrasF
            ' Borrar True clears the bitmap to white first, with a 15-unit left margin and no top
            ' margin.
            dibujarCodigoBarras(Grafico, 0, 0, True, Alto.Value, 15, 0)
            If CConf.Checked = True Then
                ' Shows only the quantity being added, Copias × PrecioTotal / PrecioItem, without
                ' the current stock; e.g. 10 copies, total 3.00 and item price 1.50 give 20.000.
                Label8.Text = "Nuevo Stock : " & Format(CDbl(Copias.Value) * IIf(PrecioTotal.Text = "", 0, PrecioTotal.Text) / IIf(InicioCarga.PrecioItem = 0, 1, InicioCarga.PrecioItem), "0.000")
            Else
                Label8.Text = "Nuevo Stock : " & Format(CDbl(Copias.Value), "0.000")
            End If
        End If
        ' Saving and copying capture the picture from the screen, so it is painted at once.
        imgEAN.Refresh()
        Exit Sub

ManejoError:
        ' Error 13 is the VB type-mismatch error, raised here when a non-digit reaches an Integer
        ' conversion, such as cod = Mid(...) in dibujarCodigoBarras.
        Select Case Err.Number

            Case 13 ' Solo dígitos
                Call msgAviso("Introduzca sólo números.")

            Case Else

                Call msgAviso("Se ha producido un error al intentar generar el código de barras: " & Err.Number & " " & Err.Description)

        End Select
    End Sub

    Private Sub GenerarCodigoEan_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        CodigoProd.Focus()
    End Sub

    Private Sub GenerarCodigoEan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F8 Then
            Command2_Click(Command2, New System.EventArgs())
        End If
    End Sub

    Private Sub GenerarCodigoEan_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' This Graphics is used only until the first generation, which swaps it for one over a new
        ' bitmap.
        Grafico = imgEAN.CreateGraphics()
        IniciarAr()
    End Sub

    Private Sub txtCodigoBarras_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoBarras.KeyPress
        ' Only typed characters pass through this filter: Enter generates, digits and Backspace
        ' (8) pass, and any other key becomes Chr(0) and is marked handled so that it is dropped.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Select Case KeyAscii
            Case 13 'Enter
                Copias.Focus()
                ' Focus moves to Copias before generating, so the number of labels is the next
                ' field edited.
                Call BGenerar_Click(bGenerar, New System.EventArgs())
                If CConf.Checked = True Then
                    Label8.Text = "Nuevo Stock : " & Format(CDbl(Copias.Value) * IIf(PrecioTotal.Text = "", 0, PrecioTotal.Text) / IIf(InicioCarga.PrecioItem = 0, 1, InicioCarga.PrecioItem), "0.000")
                Else
                    Label8.Text = "Nuevo Stock : " & Format(CDbl(Copias.Value), "0.000")
                End If
            Case 8, 48 To 57
                'numeros y borrar.
            Case Else
                KeyAscii = 0
        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Public Sub zEan_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
    End Sub
   
    ''' <summary>
    ''' Fills one page with a Filas × Columnas grid, counting labels in Cantidad until Copias are
    ''' drawn. With the defaults from restaurar (5 × 16, Copias 80), the first page holds exactly 80
    ''' labels. With Copias 100, the first page ends at Cantidad 80, asks for another page, and the
    ''' second page stops after 20.
    ''' </summary>
    Private Sub ImprimirCodigo_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirCodigo.PrintPage


        Dim TextoFont As Font = New Font("arial", 10, FontStyle.Regular)
        Dim CharHeight As Integer = CInt(TextoFont.GetHeight(e.Graphics))
        e.HasMorePages = False

        Dim fila As Long
        Dim columna As Long

        For fila = 0 To CLng(Filas.Value - 1)
            For columna = 0 To CLng(Columnas.Value - 1)

                If CC39.Checked Then
                    ' Code 39 cells are 380 + Horizontal wide and 60 + Vertical tall, offset by
                    ' the left and top margins.
                    ModuleBarcode.DrawBarcode39(txtCodigoBarras.Text, e.Graphics, False, columna * (380 + Horizontal.Value) + izquierdo.Value, fila * (60 + Vertical.Value) + Superior.Value, Alto.Value, True)
                Else
                    ' EAN cells are 110 + Horizontal by 40 + Vertical; with Horizontal 30 and
                    ' Vertical 23 the pitch is 140 × 63 and the margins are added inside
                    ' dibujarCodigoBarras. Borrar False keeps earlier labels on the page.
                    dibujarCodigoBarras(e.Graphics, CLng(columna * (110 + Horizontal.Value)), CLng(fila * (40 + Vertical.Value)), False, Alto.Value, izquierdo.Value, Superior.Value)

                End If
                Cantidad += 1

                ' Cantidad is not reset per page, so it carries across PrintPage calls and stops
                ' drawing once Copias labels exist. It goes back to 0 after the last page, so a
                ' print started from the preview draws them all again.
                If (Cantidad) > (Int(Copias.Value) - 1) Then
                    e.HasMorePages = False
                    Exit For
                End If

            Next columna
            If (Cantidad) > (Int(Copias.Value) - 1) Then
                e.HasMorePages = False
                Exit For
            End If
        Next fila
        ' A count still below Copias means labels remain, so another page is requested; otherwise
        ' the counter is reset for the next job.
        If Cantidad <= (Int(Copias.Value) - 1) Then
            pagina += 1
            linea_actual = 0
            e.HasMorePages = True
        Else
            Cantidad = 0
        End If

    End Sub

    ''' <summary>
    ''' Objeto is Object, so Clear, DrawString and DrawLine are resolved at run time, and the same
    ''' code draws on a bitmap or a printer page. An EAN-13 takes 3 + 6×7 + 5 + 6×7 + 3 = 95 modules
    ''' and an EAN-8 takes 3 + 4×7 + 5 + 4×7 + 3 = 67. From a left edge of 15, the EAN-13 bars run
    ''' from 15 to 109.
    ''' </summary>
    Private Sub dibujarCodigoBarras(ByRef Objeto As Object, ByVal x As Long, ByVal y As Long, ByVal Borrar As Boolean, ByVal Alto As Integer, ByVal MargenIzq As Integer, ByVal MargenSup As Integer)

        Dim primerosTres As Integer
        Dim i As Short
        Dim auxIz As Integer
        Dim auxDr As Short
        Dim aux As Short
        Dim cod As Integer
        Dim TextoFont As Font = New Font("Microsoft Sans Serif", 8)

        ' The digit index where the middle guard goes and the right half begins: digit 5 of 8, or
        ' digit 8 of 13.
        primerosTres = IIf(logitudCodigoBarras = 8, 5, 8)
        If Borrar Then
            Call Objeto.Clear(Color.White)
        End If
        Dim posXControl As Integer

        'Primeramente dibujamos los 3 primeros 0 1 1
        posXControl = MargenIzq + x
        For aux = 1 To logitudCodigoBarras
            ' Converting the one-character string to Integer raises error 13 for a non-digit,
            ' which the caller reports.
            cod = Mid(codigoBarrasF, aux, 1)
            If aux = 1 Then
                GuardBar(posXControl, Objeto, y + MargenSup, Alto)
                ' The first digit is kept because, for EAN-13, it is shown only as text and drives
                ' the choice of pattern rows for the left half.
                auxIz = cod
                ' Puts the text 9 units left of the code: the first digit for EAN-13, or "<" for
                ' EAN-8.
                CurrentX = CInt(2 + x + MargenIzq - 11)
                CurrentY = Alto + y + MargenSup
                Objeto.DrawString(IIf(logitudCodigoBarras = 8, "<", auxIz), TextoFont, Brushes.Black, CurrentX, CurrentY)
            End If
            If (aux = 1 And Not logitudCodigoBarras = 8) Then
                '  NO DIBUJAMOS EL 1 EN COD BARRAS DE 13 DIGITOS  '
            Else
                If aux < primerosTres Then
                    Select Case logitudCodigoBarras
                        Case 8
                            auxDr = 0
                            'cuando los codigos de barra son 13 , lo primeros 3 son los de la izquierda
                        Case 13
                            ' The row of Mdl for this left-half digit comes from the first digit,
                            ' read at position aux - 1 with medIn; EAN-8 left digits always use
                            ' row 0 and every right-half digit uses row 2.
                            auxDr = medIn(MdlLeft(auxIz), aux - 1)
                    End Select
                Else
                    'es el lado derecho
                    auxDr = 2
                End If
            End If
            ' Middle guard advances posXControl by 5 units in all: 1 before, 3 inside GuardBar and
            ' 1 after.
            If aux = primerosTres Then
                'Línea separadora "0 1 0 1 0".
                posXControl = posXControl + 1
                GuardBar(posXControl, Objeto, y + MargenSup, Alto)
                posXControl = posXControl + 1
            End If
            If aux <> 1 Or logitudCodigoBarras = 8 Then
                ' Each digit is 7 modules; position i of its Mdl pattern is read with medIn, and a
                ' 1 draws a bar, while posXControl moves one unit either way.
                For i = 1 To 7
                    If medIn(Mdl(auxDr)(cod), i) = 1 Then
                        dibujarLinea(posXControl, 0, Objeto, y + MargenSup, Alto)
                    End If
                    posXControl = posXControl + 1
                Next
                'Codigo exterior
                CurrentX = posXControl - 8
                CurrentY = Alto + y + MargenSup
                If aux >= primerosTres Then
                    CurrentX = CurrentX - 1
                End If
                Objeto.DrawString(cod, TextoFont, Brushes.Black, CurrentX, CurrentY)
            End If
        Next
        'dibujar último 101 conservo la variable posXControl para no perder la coordenada.
        CurrentX = posXControl + 8
        CurrentY = Alto + y + MargenSup
        ' The end guard draws its two bars after the last digit; for EAN-8 a ">" is written near
        ' it to close the "<" at the start.
        Call GuardBar(posXControl, Objeto, y + MargenSup, Alto)
        If logitudCodigoBarras = 8 Then
            CurrentX = posXControl - 2
            Objeto.DrawString(">", TextoFont, Brushes.Black, CurrentX, CurrentY)
        End If

    End Sub

    ''' <summary>
    ''' Draws two bars at posX and posX + 2 with a space between them, and advances the caller's
    ''' posX by 3 through ByRef. They extend 6 units below the data bars.
    ''' </summary>
    Private Sub GuardBar(ByRef posX As Integer, ByRef Objeto As Object, ByVal y As Long, ByVal Alto As Integer)

        dibujarLinea(posX, 6, Objeto, y, Alto)
        dibujarLinea(posX + 2, 6, Objeto, y, Alto)
        posX = posX + 3

    End Sub

    ''' <summary>
    ''' Draws one vertical bar from y + 5 down to y + Alto + bExten, so a data bar (bExten 0) is
    ''' Alto − 5 units tall. A new pen is made on each call.
    ''' </summary>
    Private Sub dibujarLinea(ByRef posX As Integer, ByRef bExten As Integer, ByRef Objeto As Object, ByVal y As Long, ByVal Alto As Integer)
        Dim oPen As Pen

        oPen = New Pen(Brushes.Black, Tamaño)
        Objeto.DrawLine(oPen, posX, 5 + y, posX, Alto + bExten + y)

    End Sub

    Private Sub imgEAN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgEAN.Click

    End Sub

    ''' <summary>
    ''' Captures a screen area the size of imgEAN, taken from the form's outer top-left corner
    ''' rather than from the picture box, and makes it the picture.
    ''' </summary>
    Sub copiarVentana()
        Dim g As Graphics
        Dim bm As Bitmap
        g = Me.CreateGraphics
        bm = New Bitmap(CInt(imgEAN.Size.Width), CInt(imgEAN.Size.Height), g)
        Dim memoryimage As Graphics
        memoryimage = Graphics.FromImage(bm)
        memoryimage.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, imgEAN.Size)
        Me.imgEAN.Image = bm
    End Sub

    ''' <summary>
    ''' Captures the whole primary screen into a bitmap and puts it in imgEAN.
    ''' </summary>
    Sub CopiarPantalla()
        Dim g As Graphics
        Dim bm As Bitmap
        g = Me.CreateGraphics
        bm = New Bitmap(CInt(Screen.PrimaryScreen.Bounds.Size.Width), CInt(Screen.PrimaryScreen.Bounds.Size.Height), g)
        Dim memoryimage As Graphics
        memoryimage = Graphics.FromImage(bm)
        memoryimage.CopyFromScreen(0, 0, 0, 0, Screen.PrimaryScreen.Bounds.Size())

        Me.imgEAN.Image = bm
    End Sub

    ''' <summary>
    ''' Picks the format from the lower-cased extension; other extensions such as ".jpeg" or ".tiff"
    ''' fall to the Case Else save without a format.
    ''' </summary>
    Sub GuardarImagen(ByVal TxtNombre As String)
        Dim extension As String

        If String.IsNullOrEmpty(TxtNombre) Then
            MessageBox.Show("Debes indicar el Nombre del fichero", "Guardar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            extension = Path.GetExtension(TxtNombre).ToLower
            Select Case (extension)
                Case ".jpg"
                    Me.imgEAN.Image.Save(TxtNombre, Imaging.ImageFormat.Jpeg)
                Case ".png"
                    Me.imgEAN.Image.Save(TxtNombre, Imaging.ImageFormat.Png)
                Case ".gif"
                    Me.imgEAN.Image.Save(TxtNombre, Imaging.ImageFormat.Gif)
                Case ".bmp"
                    Me.imgEAN.Image.Save(TxtNombre, Imaging.ImageFormat.Bmp)
                Case ".tif"
                    Me.imgEAN.Image.Save(TxtNombre, Imaging.ImageFormat.Tiff)
                Case Else
                    Me.imgEAN.Image.Save(TxtNombre)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Copies exactly what imgEAN shows on screen, so anything over it at that moment is captured
    ''' too. The capture replaces imgEAN.Image and also goes to the clipboard.
    ''' </summary>
    Sub CopiarPictureBox()
        Dim g As Graphics
        Dim bm As Bitmap
        g = Me.CreateGraphics
        bm = New Bitmap(CInt(imgEAN.Size.Width), CInt(imgEAN.Size.Height), g)
        Dim memoryimage As Graphics
        memoryimage = Graphics.FromImage(bm)
        memoryimage.CopyFromScreen(imgEAN.PointToScreen(Point.Empty), Point.Empty, imgEAN.Size)
        Me.imgEAN.Image = bm
        Clipboard.SetDataObject(imgEAN.Image)
    End Sub


    ''' <summary>
    ''' Saves into the application folder as a .bmp, deleting an existing file of the same name
    ''' first; this also replaces the clipboard contents through CopiarPictureBox.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call BGenerar_Click(bGenerar, New System.EventArgs())
        If CC39.Checked Then
            Dim Fichero As String = My.Application.Info.DirectoryPath & "/" & "C39-" & txtCodigoBarras.Text & ".bmp"
            If Dir(Fichero) <> "" Then Kill(Fichero)
            ' The capture replaces imgEAN.Image, and GuardarImagen saves that Image.
            Call CopiarPictureBox()
            Call GuardarImagen(Fichero)
            MsgBox("Código de barras C39 guardado: " & Chr(34) & Fichero & Chr(34))
        Else
            If logitudCodigoBarras <> 0 Then
                Dim Fichero As String = My.Application.Info.DirectoryPath & "/" & "EAN-" & codigoBarrasF & ".bmp"
                If Dir(Fichero) <> "" Then Kill(Fichero)
                Call CopiarPictureBox()
                Call GuardarImagen(Fichero)
                MsgBox("Código de barras EAN guardado: " & Chr(34) & Fichero & Chr(34))
            Else
                Call mdFunciones.msgAviso("No hay código de barras EAN para guardar.")
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' With Resume Next a failing step is skipped and the next one runs, so the connection is
        ' still closed if the update fails, and no error is shown.
        On Error Resume Next
        Call BGenerar_Click(bGenerar, New System.EventArgs())
        ' logitudCodigoBarras stays non-zero after any earlier EAN generation, so this test passes
        ' for later codes as well.
        If logitudCodigoBarras <> 0 Or CC39.Checked Then

            Me.PrintDialog1.AllowSomePages = True
            Me.PrintDialog1.ShowHelp = True
            'Establecer la propiedad ¨Document proporcionándole el nombre utilizado anteriormente...
            Me.PrintDialog1.Document = Me.ImprimirCodigo
            Me.ImprimirCodigo.PrinterSettings.PrinterName = My.Settings.Impresora
            'Establecer la propiedad PrinterSettings del cuadro de diálogo...
            Me.PrintDialog1.PrinterSettings = Me.ImprimirCodigo.PrinterSettings
            '..y mostrar el cuadro de diálogo
            Dim result As DialogResult = PrintDialog1.ShowDialog()

            If (result = System.Windows.Forms.DialogResult.OK) Then
                ' Reset before Print, because PrintPage counts labels across pages in this field.
                Cantidad = 0

                '---- Establecer la propiedad PrinterSettings del documento de impresión con el valor ---ganado en el cuadro de  diálogo antes de invocar al método ¨Print.
                ' ' .. mediante esta expresión permitimos al usuario elegir las páginas a imprimir.
                Me.ImprimirCodigo.PrinterSettings = PrintDialog1.PrinterSettings
                Me.ImprimirCodigo.Print()

                Dim comando = New OleDb.OleDbCommand

                comando.CommandType = CommandType.Text

                If CheckBox2.Checked = True Then

                    ' Adds Copias × PrecioTotal / PrecioItem to the stock. For example, stock 10,
                    ' 80 copies, total 2.50 and item price 5.00 gives 50.000. As in the Nuevo Stock
                    ' label, an empty total adds nothing and a PrecioItem of 0 divides by 1.
                    Dim vnew As Decimal = CDec(InicioCarga.StockItem) + Val(Copias.Value) * IIf(PrecioTotal.Text = "", 0, PrecioTotal.Text) / IIf(InicioCarga.PrecioItem = 0, 1, InicioCarga.PrecioItem)
                    ' OleDb binds ? parameters by position, not by name, so Stock must be added
                    ' before CodBarras.
                    comando.CommandText = "UPDATE Articulos SET Stock= ? WHERE CodBarras = ?"
                    comando.Parameters.AddWithValue("@Stock", Format(vnew, "0.000"))
                    ' The article is matched on the product code box, not on the full barcode.
                    comando.Parameters.AddWithValue("@CodBarras", CodigoProd.Text)

                    comando.Connection = dbConnection
                    dbConnection.Open()
                    comando.ExecuteNonQuery()
                    dbConnection.Close()

                End If
            End If
        Else
            Call mdFunciones.msgAviso("No ha generado código de barras para imprimir.")
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Turns PrecioTotal into six digits: 12.5 is formatted as 012.50 (or 012,50), the separator is
    ''' dropped to give 01250, and a 0 is appended to give 012500. Prices over 999.99 are refused
    ''' and leave txtCodigoBarras unchanged.
    ''' </summary>
    Sub sumacodigos()

        Dim intversos As Integer
        ' Six slots, one for each character of the "000.00" format, all starting at "0".
        Dim PrecVta(5) As Char
        'Mostramos los casilleros en forma Vacia.
        PrecVta(0) = "0"
        PrecVta(1) = "0"
        PrecVta(2) = "0"
        PrecVta(3) = "0"
        PrecVta(4) = "0"
        PrecVta(5) = "0"

        Dim PrecioUnit As Decimal
        PrecioUnit = IIf(PrecioTotal.Text = "", 0, PrecioTotal.Text)


        If PrecioUnit > 999.99 Then
            Call mdFunciones.msgAviso("El Precio no puede ser superior a 999,99")
            PrecioTotal.Focus()
        Else
            Dim PuntoOco As String

            PuntoOco = Format(PrecioUnit, "000.00")

            ' separamos caracteres.
            Dim DecValor As Char() = PuntoOco.ToCharArray()
            'dimensionamos dos vectores y los recorremos simultaneamente.
            For intversos = 0 To DecValor.Length - 1
                PrecVta(intversos) = DecValor(intversos)
            Next

            'rearmamos la palabra.
            Precio = ""
            For intversos = 0 To PrecVta.Length - 1
                If Not (PrecVta(intversos) = "." Or PrecVta(intversos) = ",") Then
                    If PrecVta(intversos) = " " Then
                        PrecVta(intversos) = "0"
                    End If
                    Precio = Precio & CStr(PrecVta(intversos))
                End If
            Next
            Precio += "0"
            ' With a 7-character product code this gives 13 characters, which BGenerar_Click
            ' treats as EAN-13 and cuts to 12 before forming the code.
            If Not CodigoProd.Text = "" Then txtCodigoBarras.Text = CodigoProd.Text & Precio
        End If

    End Sub
    Private Sub MaskedTextBox2_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs)

    End Sub

    ''' <summary>
    ''' Sel tells the selection dialog which list to show, 16 in CConf mode and 1 otherwise; Salida
    ''' and the item values are read after it closes.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        If CConf.Checked = True Then
            Sel = 16
        Else
            Sel = 1
        End If
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            If CConf.Checked = True Then
                borrartodo()
                ' In CConf mode the selected value becomes the product code, cut to 7 characters
                ' by CodigoProd_TextChanged; in standard mode it goes straight into the barcode
                ' box.
                CodigoProd.Text = DescripcionItem
                Label5.Text = "Producto : " & DescripcionItem2
                Label6.Text = "Precio : " & PrecioItem.ToString()
                Label7.Text = "Stock : " & StockItem.ToString()
                PrecioTotal.Text = PrecioItem
                Label8.Text = "Nuevo Stock : " & Format(CDbl(Copias.Value) * IIf(PrecioTotal.Text = "", 0, PrecioTotal.Text) / IIf(InicioCarga.PrecioItem = 0, 1, InicioCarga.PrecioItem), "0.000")
            Else
                Label5.Text = "Producto : " & DescripcionItem2
                Label6.Text = "Precio : " & PrecioItem.ToString()
                Label7.Text = "Stock : " & StockItem.ToString()
                txtCodigoBarras.Text = DescripcionItem
                Label8.Text = "Nuevo Stock : " & Format(CDbl(Copias.Value), "0.000")
            End If

        Else
            CodigoProd.Text = ""
            Label5.Text = "Producto : "
            Label6.Text = "Precio : "
            Label7.Text = "Stock : "
            PrecioTotal.Text = ""
            txtCodigoBarras.Text = ""
        End If
        CodigoProd.Focus()
    End Sub
    ''' <summary>
    ''' KeyDown fires before the key's character is added, so sumacodigos and the label use the text
    ''' as it was before this key.
    ''' </summary>
    Private Sub PrecioTotal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PrecioTotal.KeyDown
        Res = vali.ValidaDbPos(PrecioTotal)
        If e.KeyCode = Keys.Enter Then txtCodigoBarras.Focus()
        sumacodigos()
        Label8.Text = "Nuevo Stock : " & Format(CDbl(Copias.Value) * IIf(PrecioTotal.Text = "", 0, PrecioTotal.Text) / IIf(InicioCarga.PrecioItem = 0, 1, InicioCarga.PrecioItem), "0.000")

    End Sub
    ''' <summary>
    ''' As with the price box, the code is rebuilt from the text before this key takes effect.
    ''' </summary>
    Private Sub CodigoProd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CodigoProd.KeyDown
        Res = vali.ValidaEn(CodigoProd)
        sumacodigos()
        If e.KeyCode = Keys.Enter Then PrecioTotal.Focus()

    End Sub
    Private Sub Copias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub CodigoProd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CodigoProd.TextChanged

        ' se toman los siete primeros caracteres.

        On Error Resume Next

        ' Text longer than 7 characters is cut to its first 7, and setting Text fires this handler
        ' again; for shorter text Remove raises an error, which Resume Next skips, leaving the
        ' text as typed.
        CodigoProd.Text = CodigoProd.Text.Remove(7)

        ' se dispone del carácter "ocho" que se usará como verificador.

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Call borrartodo()
        Call restaurar()
    End Sub
    ''' <summary>
    ''' Clears only the inputs and the picture; codigoBarrasF and logitudCodigoBarras keep their
    ''' values.
    ''' </summary>
    Public Sub borrartodo()
        Label5.Text = "Producto : "
        Label6.Text = "Precio : "
        Label7.Text = "Stock : "
        Label8.Text = "Nuevo Stock : "
        CodigoProd.Text = ""
        PrecioTotal.Text = ""
        txtCodigoBarras.Text = ""
        imgEAN.Image = Nothing

    End Sub

    Private Sub txtCodigoBarras_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoBarras.TextChanged

    End Sub

    Private Sub Copias_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Alto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alto.ValueChanged

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try

            Call BGenerar_Click(bGenerar, New System.EventArgs())
            If CC39.Checked Then
                PrintPreviewDialog1.Document = ImprimirCodigo
                ' The preview renders its pages through PrintPage, so the counter must start at 0.
                Cantidad = 0
                Me.ImprimirCodigo.PrinterSettings.PrinterName = My.Settings.Impresora
                PrintPreviewDialog1.ShowDialog()
            ElseIf logitudCodigoBarras <> 0 Then
                PrintPreviewDialog1.Document = ImprimirCodigo
                Cantidad = 0
                Me.ImprimirCodigo.PrinterSettings.PrinterName = My.Settings.Impresora
                PrintPreviewDialog1.ShowDialog()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PrintPreviewControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Copias_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copias.ValueChanged
        If CConf.Checked = True Then
            Label8.Text = "Nuevo Stock : " & Format(CDbl(Copias.Value) * IIf(PrecioTotal.Text = "", 0, PrecioTotal.Text) / IIf(InicioCarga.PrecioItem = 0, 1, InicioCarga.PrecioItem), "0.000")
        Else
            Label8.Text = "Nuevo Stock : " & Format(CDbl(Copias.Value), "0.000")
        End If

    End Sub

    Private Sub PrecioTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrecioTotal.TextChanged
        Res = vali.ValidaDbPesos(PrecioTotal)
    End Sub

    ''' <summary>
    ''' This does not look at CConf.Checked, so it runs the same when the box is checked or
    ''' unchecked. The 5 × 16 grid matches the 80 copies set by restaurar.
    ''' </summary>
    Private Sub CConf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CConf.CheckedChanged
        'Si estamos en codigo de barras Conformado
        Label15.Visible = True
        Label1.Visible = True
        Label3.Visible = True
        CodigoProd.Visible = True
        PrecioTotal.Visible = True
        Columnas.Value = 5
        Filas.Value = 16
        Alto.Value = 40
        izquierdo.Value = 70
        Label21.Visible = True
    End Sub

   
    ''' <summary>
    ''' Same grid as CConf, but the product code and price boxes are hidden, so sumacodigos leaves
    ''' the typed code alone.
    ''' </summary>
    Private Sub CEst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CEst.CheckedChanged
        'Si estamos en codigo de barras estandar
        Label15.Visible = False
        Label1.Visible = False
        Label3.Visible = False
        CodigoProd.Visible = False
        PrecioTotal.Visible = False
        Columnas.Value = 5
        Filas.Value = 16
        Alto.Value = 40
        izquierdo.Value = 70
        Label21.Visible = True
    End Sub

    ''' <summary>
    ''' Restores 80 copies and an EAN grid of 5 columns by 16 rows, which is exactly one page.
    ''' Checking CEst fires its handler only if it was not already checked.
    ''' </summary>
    Sub restaurar()
        'recupera la configuración de Márgenes en la primera impresión. 
        Copias.Value = 80
        Alto.Value = 40
        Superior.Value = 25
        izquierdo.Value = 70
        Horizontal.Value = 30
        Vertical.Value = 23
        Columnas.Value = 5
        Filas.Value = 16
        CEst.Checked = True
        Label21.Visible = True
    End Sub

    ''' <summary>
    ''' Code 39 labels are much wider (380 + Horizontal), so only 2 columns by 13 rows are used,
    ''' giving 26 labels per page.
    ''' </summary>
    Private Sub CC39_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CC39.CheckedChanged
        'Si estamos en codigo Code 39
        Label15.Visible = False
        Label1.Visible = False
        Label3.Visible = False
        CodigoProd.Visible = False
        PrecioTotal.Visible = False
        Columnas.Value = 2
        Filas.Value = 13
        Alto.Value = 50
        izquierdo.Value = 25
        Label21.Visible = False
    End Sub

    ''' <summary>
    ''' Copies the picture as it is currently shown, without generating a new code first.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        CopiarPictureBox()
    End Sub
End Class
#End Region
