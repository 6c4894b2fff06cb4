''' <summary>
''' Draws barcodes with GDI+ onto a late-bound target. The Code 39-style drawer turns each character
''' into runs of vertical lines from a pattern table. The EAN-style drawer draws 8 or 13 digits as
''' one-pixel modules picked through lookup helpers defined elsewhere. GenerarCode picks the drawer
''' from the text's length and content. DrawBarcode39 can also capture the drawn control from the
''' screen through CopiarPictureBox and put the image on the clipboard. GuardBar and DibujarLinea
''' take the EAN drawer's x position by reference, and GuardBar advances it. Paso is a separate
''' helper that turns Enter into Tab.
''' </summary>
Module ModuleBarcode


    ''' <summary>
    ''' Draws bc_string as a Code 39-style symbol starting at (x, y), with bars Alto tall and the
    ''' text centred underneath. obj is used late-bound as a Graphics, and Borrar clears it to white
    ''' first. Each pattern character becomes lines: ' ' is a 2 px white gap, '1' a narrow bar and
    ''' '2' a wide bar.
    ''' </summary>
    Public Sub DrawBarcode39(ByVal bc_string As String, ByRef obj As Object, ByVal Borrar As Boolean, ByVal x As Single, ByVal y As Single, ByVal Alto As Single, ByVal Imprimir As Boolean)
        Dim NarrowBarWidth_X As Byte ' in pixels
        ' to create a particular barcode's symbol's font, create a string array where:
        ' symbol_string(a) = n1, n2, ..., nm
        ' where a is the ASCII code for the character, and n1 - nn are the widths of the
        ' bars and spaces in modules where each bar is preceded by one space.
        Dim symbol_string(90) As String
        Dim c As String, ascii_value As Object, pen_black, pen_white, pen_black_wide, pen_white_wide As Pen
        Dim pixel As Short, gr As Graphics
        Dim H_Text As Single, i As Object, k As Object, Codigo As String
        ' Every x step below derives from this width, so changing it rescales all bars and gaps.
        NarrowBarWidth_X = 2
        pen_black = New Pen(Brushes.Black, NarrowBarWidth_X)
        pen_white = New Pen(Brushes.White, NarrowBarWidth_X)
        pen_black_wide = New Pen(Brushes.Black, NarrowBarWidth_X * 2)
        pen_white_wide = New Pen(Brushes.White, NarrowBarWidth_X * 2 - 1)
        Dim f As Font
        Dim sz As New SizeF
        f = New Font("Microsoft Sans Serif", 10)
        gr = obj
        ' Entries 1 and 2 are the start and stop patterns, reached through the Chr(1) and Chr(2)
        ' wrappers added around the text below.
        symbol_string(1) = Chr(49) & Chr(32) & Chr(49) & Chr(50) & Chr(50) & Chr(49) '"1 1221"
        symbol_string(2) = Chr(49) & Chr(32) & Chr(49) & Chr(50) & Chr(50) & Chr(49) '"1 1221"
        symbol_string(48) = Chr(49) & Chr(49) & Chr(32) & Chr(50) & Chr(50) & Chr(49) '"11 221"
        symbol_string(49) = Chr(50) & Chr(49) & Chr(32) & Chr(49) & Chr(49) & Chr(50) '"21 112"
        symbol_string(50) = Chr(49) & Chr(50) & Chr(32) & Chr(49) & Chr(49) & Chr(50) '"12 112"
        symbol_string(51) = Chr(50) & Chr(50) & Chr(32) & Chr(49) & Chr(49) & Chr(49) '"22 111"
        symbol_string(52) = Chr(49) & Chr(49) & Chr(32) & Chr(50) & Chr(49) & Chr(50) '"11 212"
        symbol_string(53) = Chr(50) & Chr(49) & Chr(32) & Chr(50) & Chr(49) & Chr(49) '"21 211"
        symbol_string(54) = Chr(49) & Chr(50) & Chr(32) & Chr(50) & Chr(49) & Chr(49) '"12 211"
        symbol_string(55) = Chr(49) & Chr(49) & Chr(32) & Chr(49) & Chr(50) & Chr(50) '"11 122"
        symbol_string(56) = Chr(50) & Chr(49) & Chr(32) & Chr(49) & Chr(50) & Chr(49) '"21 121"
        symbol_string(57) = Chr(49) & Chr(50) & Chr(32) & Chr(49) & Chr(50) & Chr(49) '"12 121"
        symbol_string(65) = Chr(50) & Chr(49) & Chr(49) & Chr(32) & Chr(49) & Chr(50) '"211 12"
        symbol_string(66) = Chr(49) & Chr(50) & Chr(49) & Chr(32) & Chr(49) & Chr(50) '"121 12"
        symbol_string(67) = Chr(50) & Chr(50) & Chr(49) & Chr(32) & Chr(49) & Chr(49) '"221 11"
        symbol_string(68) = Chr(49) & Chr(49) & Chr(50) & Chr(32) & Chr(49) & Chr(50) '"112 12"
        symbol_string(69) = Chr(50) & Chr(49) & Chr(50) & Chr(32) & Chr(49) & Chr(49) '"212 11"
        symbol_string(70) = Chr(49) & Chr(50) & Chr(50) & Chr(32) & Chr(49) & Chr(49) '"122 11"
        symbol_string(71) = Chr(49) & Chr(49) & Chr(49) & Chr(32) & Chr(50) & Chr(50) '"111 22"
        symbol_string(72) = Chr(50) & Chr(49) & Chr(49) & Chr(32) & Chr(50) & Chr(49) '"211 21"
        symbol_string(73) = Chr(49) & Chr(50) & Chr(49) & Chr(32) & Chr(50) & Chr(49) '"121 21"
        symbol_string(74) = Chr(49) & Chr(49) & Chr(50) & Chr(32) & Chr(50) & Chr(49) '"112 21"
        symbol_string(75) = Chr(50) & Chr(49) & Chr(49) & Chr(49) & Chr(32) & Chr(50) '"2111 2"
        symbol_string(76) = Chr(49) & Chr(50) & Chr(49) & Chr(49) & Chr(32) & Chr(50) '"1211 2"
        symbol_string(77) = Chr(50) & Chr(50) & Chr(49) & Chr(49) & Chr(32) & Chr(49) '"2211 1"
        symbol_string(78) = Chr(49) & Chr(49) & Chr(50) & Chr(49) & Chr(32) & Chr(50) '"1121 2"
        symbol_string(79) = Chr(50) & Chr(49) & Chr(50) & Chr(49) & Chr(32) & Chr(49) '"2121 1"
        symbol_string(80) = Chr(49) & Chr(50) & Chr(50) & Chr(49) & Chr(32) & Chr(49) '"1221 1"
        symbol_string(81) = Chr(49) & Chr(49) & Chr(49) & Chr(50) & Chr(32) & Chr(50) '"1112 2"
        symbol_string(82) = Chr(50) & Chr(49) & Chr(49) & Chr(50) & Chr(32) & Chr(49) '"2112 1"
        symbol_string(83) = Chr(49) & Chr(50) & Chr(49) & Chr(50) & Chr(32) & Chr(49) '"1212 1"
        symbol_string(84) = Chr(49) & Chr(49) & Chr(50) & Chr(50) & Chr(32) & Chr(49) '"1122 1"
        symbol_string(85) = Chr(50) & Chr(32) & Chr(49) & Chr(49) & Chr(49) & Chr(50) '"2 1112"
        symbol_string(86) = Chr(49) & Chr(32) & Chr(50) & Chr(49) & Chr(49) & Chr(50) '"1 2112"
        symbol_string(87) = Chr(50) & Chr(32) & Chr(50) & Chr(49) & Chr(49) & Chr(49) '"2 2111"
        symbol_string(88) = Chr(49) & Chr(32) & Chr(49) & Chr(50) & Chr(49) & Chr(50) '"1 1212"
        symbol_string(89) = Chr(50) & Chr(32) & Chr(49) & Chr(50) & Chr(49) & Chr(49) '"2 1211"
        symbol_string(90) = Chr(49) & Chr(32) & Chr(50) & Chr(50) & Chr(49) & Chr(49) '"1 2211"
        symbol_string(32) = Chr(49) & Chr(32) & Chr(50) & Chr(49) & Chr(50) & Chr(49) ' spc
        symbol_string(35) = Chr(49) & Chr(50) & Chr(49) & Chr(32) & Chr(49) & Chr(50) ' "#"
        symbol_string(36) = Chr(49) & Chr(32) & Chr(49) & Chr(32) & Chr(49) & Chr(32) & Chr(49) & Chr(49) ' $
        symbol_string(37) = Chr(49) & Chr(49) & Chr(32) & Chr(49) & Chr(32) & Chr(49) & Chr(32) & Chr(49) ' %
        symbol_string(43) = Chr(49) & Chr(32) & Chr(49) & Chr(49) & Chr(32) & Chr(49) & Chr(32) & Chr(49) ' +
        symbol_string(45) = Chr(49) & Chr(32) & Chr(49) & Chr(49) & Chr(50) & Chr(50) ' "-"
        symbol_string(47) = Chr(49) & Chr(32) & Chr(49) & Chr(32) & Chr(49) & Chr(49) & Chr(32) & Chr(49) ' / FALTA
        symbol_string(46) = Chr(50) & Chr(32) & Chr(49) & Chr(49) & Chr(50) & Chr(49) ' "."
        'Falta Retornos.
        symbol_string(64) = Chr(32) '@
        symbol_string(65) = Chr(50) & Chr(49) & Chr(49) & Chr(32) & Chr(49) & Chr(50)
        ' Upper-casing lets lowercase letters use the entries 65 to 90, and the upper-cased text
        ' is also what gets printed under the bars.
        bc_string = UCase(bc_string)
        ' Clear the PictureBox.
        If Borrar = True Then
            gr.Clear(Color.White)
        End If
        ' Read the human readable string.
        pixel = NarrowBarWidth_X
        If pixel < 1 Then pixel = 1
        ' Measured before drawing so the caption's height and width can place it below the bars
        ' and centre it.
        sz = gr.MeasureString(bc_string, f)
        H_Text = sz.Height

        ' The wrappers index symbol_string(1) and (2), so "AB" becomes four symbols: start, A, B,
        ' stop.
        Codigo = Chr(1) & bc_string & Chr(2)

        Dim bar_x, bar_y As Single, bartype As String

        bar_y = y
        bar_x = x
        Dim bar_y_end As Single
        bar_y_end = bar_y + Alto

        ' For each character...
        For i = 1 To Len(Codigo)
            ' See if this character is in the symbol set.
            ascii_value = Asc(Mid$(Codigo, i, 1))
            ' Codes above 90 go to entry 0, which is never set, and so do codes such as 33 that
            ' have no entry. Len of that Nothing is 0, so such characters draw nothing and add no
            ' width.
            If ascii_value > 90 Then ascii_value = 0
            c = symbol_string(ascii_value)
            For k = 1 To Len(c)
                bartype = Mid$(c, k, 1)
                If bartype = " " Then
                    ' A space. Draw it.
                    gr.DrawLine(pen_white, bar_x, bar_y, bar_x, bar_y_end)
                    bar_x = bar_x + pixel
                ElseIf bartype = "1" Then
                    ' A narrow bar. Draw it.
                    gr.DrawLine(pen_white, bar_x, bar_y, bar_x, bar_y_end)
                    ' A narrow module is a 2 px white line followed by a 2 px-wide black line,
                    ' advancing 4 px in all.
                    bar_x = bar_x + pixel
                    gr.DrawLine(pen_black, bar_x, bar_y, bar_x, bar_y_end)
                    bar_x = bar_x + pixel
                ElseIf bartype = "2" Then
                    ' A wide bar. Draw it.
                    gr.DrawLine(pen_white, bar_x, bar_y, bar_x, bar_y_end)
                    ' For a wide bar the step is 2 * pixel - 1 = 3 px on each side of the 4
                    ' px-wide black line, so a '2' advances 6 px against 4 px for a '1'.
                    bar_x = bar_x + pixel * 2 - 1
                    gr.DrawLine(pen_black_wide, bar_x, bar_y, bar_x, bar_y_end)
                    bar_x = bar_x + 2 * pixel - 1
                End If
            Next k
        Next i


        ' Draw the last bar.
        gr.DrawLine(pen_white, bar_x, bar_y, bar_x, bar_y_end)
        ' A trailing white gap closes the last symbol. After this step bar_x marks the right edge
        ' of the drawn code.
        bar_x = bar_x + pixel
        ' The caption starts a quarter of the text height below the bars.
        bar_y_end += +0.25 * H_Text

        ' The x is the midpoint of x and bar_x minus half the text width. With x = 10, bar_x = 210
        ' and a 60 px caption, it starts at 110 - 30 = 80.
        gr.DrawString(bc_string, f, Brushes.Black, x / 2 + bar_x / 2 - sz.Width / 2, bar_y_end)
        ' When not printing, the control is captured from the screen and its image is put on the
        ' clipboard as a DIB. GenerarCode always passes True, so this branch runs only for other
        ' callers.
        If Not Imprimir Then
            CopiarPictureBox(obj)
            Clipboard.Clear()
            Clipboard.SetData(DataFormats.Dib, obj.Image)
        End If
        pen_black.Dispose()
        pen_white.Dispose()
        pen_black_wide.Dispose()
        pen_white_wide.Dispose()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Sends a Tab keystroke when the key code equals Keys.Enter (13), so Enter moves focus like
    ''' Tab. Other keys are ignored, and KeyAscii itself is not changed.
    ''' </summary>
    Public Sub Paso(ByRef KeyAscii As Object)
        If KeyAscii = Keys.Enter Then System.Windows.Forms.SendKeys.Send("{TAB}")
    End Sub

    Public Sub CopiarPictureBox(ByRef obj As Object)

        ' Makes a bitmap the size of obj and fills it with the screen pixels at a spot built from
        ' Principal's location, obj's location counted twice, and fixed offsets of 19 and 89. The
        ' bitmap then becomes obj's Image. The result is whatever is visible there at that moment,
        ' so obj must be shown and uncovered.
        Dim g As Graphics = obj.CreateGraphics
        Dim sz As Size = obj.Size
        Dim bmp As New Bitmap(sz.Width, sz.Height, g)
        Dim Mapa As Graphics = Graphics.FromImage(bmp)

        'Y puedes usarla para escribir en el objeto

        Mapa.CopyFromScreen(Principal.Location.X + obj.Location.X + obj.Location.X + 19, Principal.Location.Y + obj.Location.Y + obj.Location.Y + 89 + IIf(obj.WindowState = FormWindowState.Maximized, 0, 0), 0, 0, sz)
        ' The drawing surfaces are released, but bmp stays alive as obj's image.
        Mapa.Dispose()
        g.Dispose()
        obj.Image = bmp

    End Sub


    ''' <summary>
    ''' Chooses a drawer by length. Texts of 1–12 characters and non-numeric 13-character texts go
    ''' to DrawBarcode39, and 13 numeric characters go to the EAN drawer. Empty or longer text draws
    ''' nothing. Both drawers get clearing off whatever Borrar holds, and errors show in a message
    ''' box instead of propagating.
    ''' </summary>
    Public Sub GenerarCode(ByVal TextCodigoBarras As String, ByVal Grafico As Object, ByVal Borrar As Boolean, ByVal x As Single, ByVal y As Single, ByVal Alto As Integer, ByVal Imprime As Boolean)
        Try
            ' IniciarAr runs before any drawing on every call.
            Call IniciarAr()
            Select Case Len(TextCodigoBarras)
                Case 1 To 12
                    Call DrawBarcode39(TextCodigoBarras, Grafico, False, x, y, Alto, True)
                    'Code39
                Case 13

                    ' An 8-character text falls in the 1–12 case, so the EAN drawer's 8-digit
                    ' handling is never reached from here.
                    If IsNumeric(TextCodigoBarras) Then
                        'Ean13
                        Call DibujarCodigoBarrasEAN(TextCodigoBarras, Grafico, CLng(x), CLng(y), False, Alto, 10, 0)
                    Else
                        Call DrawBarcode39(TextCodigoBarras, Grafico, False, x, y, Alto, True)
                    End If
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Draws 8 or 13 digits on Objeto, used late-bound as a Graphics, with one-pixel modules
    ''' starting at x + MargenIzq. Each digit's seven modules are tested through medIn on
    ''' Mdl(AnchoBarra)(t), and the digit is printed below them. Guard bars at the start, before
    ''' digit d and at the end are 6 px longer. Errors, such as CInt on a non-digit, end the drawing
    ''' with a message box.
    ''' </summary>
    Private Sub DibujarCodigoBarrasEAN(ByVal Codigo As String, ByRef Objeto As Object, ByVal x As Long, ByVal y As Long, ByVal Borrar As Boolean, ByVal Alto As Integer, ByVal MargenIzq As Integer, ByVal MargenSup As Integer)
        Dim t, AnchoBarrita, PosCar As Integer
        Dim i, k, AnchoBarra As Short
        Dim b, c As Long
        Dim d As Integer
        Dim fnt As New Font("Microsoft Sans Serif", 8)

        'Obtengo el codigo a imprimir
        Try
            ' d is the first digit after the centre guard: 5 for 8 digits and 8 for 13. Any other
            ' length also gets 8.
            d = IIf(Codigo.Length = 8, 5, 8)
            'DIBUJA

            If Borrar Then
                Objeto.Clear(Color.White)
            End If
            ' PosCar is the running x position, and GuardBar advances it by reference.
            PosCar = MargenIzq + x

            For i = 1 To CShort(Codigo.Length)
                t = CInt(Mid(Codigo, i, 1))
                ' With 13 digits, the first digit draws no modules. It is printed left of the
                ' start guard and kept in AnchoBarrita to pick the left half's patterns. With 8
                ' digits a "<" is printed there instead.
                If i = 1 Then ' OBTIENE LA BARRITA CAPICUA
                    GuardBar(PosCar, Objeto, y + MargenSup, Alto)
                    AnchoBarrita = t
                    ' The label x works out to x + MargenIzq - 9, left of the start guard.
                    b = 2 + x + MargenIzq - 11
                    c = Alto + y + MargenSup
                    Objeto.DrawString(IIf(Codigo.Length = 8, "<", AnchoBarrita), fnt, Brushes.Black, b, c)
                End If

                ' AnchoBarra picks the pattern set. Left-half digits use 0 for 8 digits, or a
                ' value from the first digit and position for 13. Right-half digits always use 2.
                ' For the first of 13 digits it is left unset, but no modules are drawn then.
                If (i <> 1) Or (Codigo.Length = 8) Then
                    If i < d Then
                        Select Case Codigo.Length
                            Case 8
                                AnchoBarra = 0
                            Case 13
                                ' The left-half set depends on the first digit and on the digit's
                                ' position i - 1, which runs from 1 to 6.
                                AnchoBarra = medIn(MdlLeft(AnchoBarrita), i - 1)
                        End Select
                    Else
                        AnchoBarra = 2
                    End If
                End If
                ' Centre guard: 1 px of gap, two bars 2 px apart (GuardBar advances 3), then 1
                ' more px.
                If i = d Then
                    PosCar = PosCar + 1
                    GuardBar(PosCar, Objeto, y + MargenSup, Alto)
                    PosCar = PosCar + 1
                End If
                If i <> 1 Then ' NO ES LA PRIMERA PUEDE FALTAR
                    ' Each digit takes 7 one-pixel modules. 13 digits span 3 + 42 + 5 + 42 + 3 px.
                    For k = 1 To 7
                        If medIn(Mdl(AnchoBarra)(t), k) = 1 Then
                            DibujarLinea(PosCar, 0, Objeto, y + MargenSup, Alto)
                        End If
                        PosCar = PosCar + 1
                    Next
                    ' After the seven modules, PosCar - 8 is 1 px left of the digit's first
                    ' module. Right-half labels shift one more px left.
                    b = PosCar - 8
                    c = Alto + y + MargenSup
                    If i >= d Then b -= 1
                    Objeto.DrawString(t, fnt, Brushes.Black, b, c)
                End If
            Next
            b = PosCar + 8
            c = Alto + y + MargenSup
            ' The end guard closes the symbol. For 8 digits the ">" lands at the guard's first
            ' line + 1, since GuardBar has already advanced PosCar by 3.
            GuardBar(PosCar, Objeto, y + MargenSup, Alto)
            If Codigo.Length = 8 Then
                b = PosCar - 2
                Objeto.DrawString(">", fnt, Brushes.Black, b, c)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a guard's two lines at posX and posX + 2, each extended 6 px further down, and moves
    ''' the caller's posX forward by 3.
    ''' </summary>
    Private Sub GuardBar(ByRef posX As Integer, ByRef Objeto As Object, ByVal y As Long, ByVal Alto As Integer)
        DibujarLinea(posX, 6, Objeto, y, Alto)
        DibujarLinea(posX + 2, 6, Objeto, y, Alto)
        posX = posX + 3
    End Sub
    ''' <summary>
    ''' Draws one 1 px black vertical line from y + 5 to y + Alto + bExten. Bars therefore start 5
    ''' px below y, and bExten lengthens only the bottom end. A new pen is created and released for
    ''' each line.
    ''' </summary>
    Private Sub DibujarLinea(ByRef posX As Integer, ByRef bExten As Integer, ByRef Objeto As Object, ByVal y As Long, ByVal Alto As Integer)
        Dim Lapiz As New Pen(Brushes.Black, 1)
        Objeto.DrawLine(Lapiz, posX, 5 + y, posX, Alto + bExten + y)
        Lapiz.Dispose()
    End Sub

End Module
