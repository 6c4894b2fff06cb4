''' <summary>
''' Checks and corrects the text of Windows Forms text boxes as the user types. It covers signed and
''' unsigned decimals, whole numbers, day/month/year dates, and separate year and month fields, and
''' it also splits the gap between two dates into days, hours and minutes. When the text stops being
''' an acceptable number, the numeric checks drop its last character and put the caret at the end.
''' When the text ends in the decimal separator that is not in use, they swap in the one held in
''' SeparadorDecimales or SeparadorDecimalesPesos. ValidaDb, ValidaDbPesos, ValidaDb2, ValidaDbPos
''' and ValidaEn return True only when they left the text unchanged.
''' </summary>
Friend Class Validar
#Region "Validar"
    ''Valida que la cadena no comience con espacio ni + i ademas que siga el valor numérico teniendo

    Public Function ValidaDb(ByRef Txt As System.Windows.Forms.TextBox) As Boolean
        ' Starts as True and becomes False on any correction. Text that is not numeric, or that
        ' holds a space, a plus sign or the Divisa symbol, loses its last character.
        ValidaDb = True
        'que estar separado por , o .

        If Txt.Text <> "" Then
            If Not IsNumeric(Txt.Text) Or InStr(Txt.Text, " ") > 0 Or InStr(Txt.Text, "+") > 0 Or InStr(Txt.Text, Divisa) > 0 Then
                ' A text that is only "-" is let through so a negative number can be started. The
                ' text is passed in parentheses, so TieneLetra works on a copy and the box is not
                ' altered.
                If Not ((Len(Txt.Text) = 1) And (Left(Txt.Text, 1) = "-") And TieneLetra((Txt.Text), "-") = 1) Then
                    ValidaDb = False
                    ' Removes only the final character, which is the one just typed. The caret
                    ' goes back to the end so typing continues there.
                    Txt.Text = Left(Txt.Text, Len(Txt.Text) - 1)
                    Txt.SelectionStart = Len(Txt.Text)
                End If
            End If
            ' Fires when the text ends in "." while the separator in use is ",". Every "." is then
            ' replaced, so typing "12." gives "12,".
            If SeparadorDecimales = "," AndAlso (Right(Txt.Text, 3) = "." Or Right(Txt.Text, 2) = "." Or Right(Txt.Text, 1) = ".") Then
                Txt.Text = Txt.Text.Replace(".", ",")
                ValidaDb = False
                Txt.SelectionStart = Len(Txt.Text)
            End If
            If SeparadorDecimales = "." AndAlso (Right(Txt.Text, 3) = "," Or Right(Txt.Text, 2) = "," Or Right(Txt.Text, 1) = ",") Then
                Txt.Text = Txt.Text.Replace(",", ".")
                ValidaDb = False
                Txt.SelectionStart = Len(Txt.Text)
            End If
        End If
    End Function
    ''' <summary>
    ''' Works like ValidaDb but follows SeparadorDecimalesPesos. It does not reject spaces or the
    ''' Divisa symbol.
    ''' </summary>
    Public Function ValidaDbPesos(ByRef Txt As System.Windows.Forms.TextBox) As Boolean
        ValidaDbPesos = True
        'que estar separado por , o .
        If Txt.Text <> "" Then
            If Not IsNumeric(Txt.Text) Or InStr(Txt.Text, "+") > 0 Then
                If Not ((Len(Txt.Text) = 1) And (Left(Txt.Text, 1) = "-") And TieneLetra((Txt.Text), "-") = 1) Then
                    ValidaDbPesos = False
                    Txt.Text = Left(Txt.Text, Len(Txt.Text) - 1)
                    Txt.SelectionStart = Len(Txt.Text)
                End If
            End If
            If SeparadorDecimalesPesos = "," AndAlso (Right(Txt.Text, 3) = "." Or Right(Txt.Text, 2) = "." Or Right(Txt.Text, 1) = ".") Then
                Txt.Text = Txt.Text.Replace(".", ",")
                ValidaDbPesos = False
                Txt.SelectionStart = Len(Txt.Text)
            End If
            If SeparadorDecimalesPesos = "." AndAlso (Right(Txt.Text, 3) = "," Or Right(Txt.Text, 2) = "," Or Right(Txt.Text, 1) = ",") Then
                Txt.Text = Txt.Text.Replace(",", ".")
                ValidaDbPesos = False
                Txt.SelectionStart = Len(Txt.Text)
            End If
        End If
    End Function

    ''Valida que la cadena no comience con espacio ni +

    Public Function ValidaDb2(ByRef Txt As System.Windows.Forms.TextBox) As Boolean
        ValidaDb2 = True
        'que estar separado por , o .

        If Txt.Text <> "" Then
            ' Also rejects "-" and "$", so only non-negative amounts survive. A lone "-" is
            ' removed here, unlike in ValidaDb.
            If Not IsNumeric(Txt.Text) Or InStr(Txt.Text, " ") > 0 Or InStr(Txt.Text, "+") > 0 Or InStr(Txt.Text, "$") > 0 Or InStr(Txt.Text, "-") > 0 Then
                ValidaDb2 = False
                Txt.Text = Left(Txt.Text, Len(Txt.Text) - 1)
                Txt.SelectionStart = Len(Txt.Text)
            End If
            If SeparadorDecimales = "," AndAlso (Right(Txt.Text, 3) = "." Or Right(Txt.Text, 2) = "." Or Right(Txt.Text, 1) = ".") Then
                Txt.Text = Txt.Text.Replace(".", ",")
                ValidaDb2 = False
                Txt.SelectionStart = Len(Txt.Text)
            End If
            If SeparadorDecimales = "." AndAlso (Right(Txt.Text, 3) = "," Or Right(Txt.Text, 2) = "," Or Right(Txt.Text, 1) = ",") Then
                Txt.Text = Txt.Text.Replace(",", ".")
                ValidaDb2 = False
                Txt.SelectionStart = Len(Txt.Text)
            End If
        End If
    End Function
    ''Valida que la cadena no comience con espacio ni +

    Public Function ValidaEn(ByRef Txt As System.Windows.Forms.TextBox) As Boolean
        ValidaEn = True
        If Txt.Text <> "" Then
            ' Whole numbers only: text that is not numeric, or that holds a plus sign, "$", "-" or
            ' a space, loses its last character.
            If Not IsNumeric(Txt.Text) Or InStr(Txt.Text, "+") Or InStr(Txt.Text, "$") Or InStr(Txt.Text, "-") Or InStr(Txt.Text, " ") Then
                ValidaEn = False
                Txt.Text = Left(Txt.Text, Len(Txt.Text) - 1)
                Txt.SelectionStart = Len(Txt.Text)
            End If
            ' Any decimal separator cuts the text just before it, so "12.5" or "12," becomes "12".
            If InStr(Txt.Text, ".") <> 0 Or InStr(Txt.Text, ",") <> 0 Then
                ValidaEn = False
                Dim s As Short
                s = InStr(Txt.Text, ".") Or InStr(Txt.Text, ",")
                Txt.Text = Left(Txt.Text, s - 1)
                Txt.SelectionStart = s
                Txt.SelectionLength = 0
            End If
        End If
    End Function

    'Funcion para calcular la diferencia en Días ,Horas,minutos

    Public Function DifDia(ByVal Dia1 As Date, ByVal Dia2 As Date, ByVal Modo_1a3_DHM As Byte) As Integer
        'El Modo_1a3_DHM es para elegir la devolución de los valores
        'Devuelve Dias, Horas y Minutos   

        Dim FDIa1, Fdia2 As Double, nDias, nHoras, nMinutos As Integer
        ' Gives 0 when Dia1 is not earlier than Dia2, or when the mode is not 1 to 3, because the
        ' function result is never assigned in those cases.
        If Not IsDate(Dia1) Or Not IsDate(Dia2) Then
            MsgBox("Error en Fechas")
        Else
            If Dia1 < Dia2 Then
                FDIa1 = Dia1.ToOADate()
                Fdia2 = Dia2.ToOADate()
                ' Works on OLE Automation dates, whose whole part is the day count and whose
                ' fraction is the part of a day. For example, from day d at 06:00 to day d+2 at
                ' 18:00 the difference is 2.5, so nDias = 2, varaux = 0.5, nHoras = 12 and
                ' nMinutos = 0.
                nDias = Int(Fdia2 - FDIa1)
                Dim varaux As Double
                varaux = Fdia2 - FDIa1 - Int(Fdia2 - FDIa1)
                nHoras = Int(varaux * 24)
                nMinutos = Int((((varaux * 24) - Int(varaux * 24)) * 60))
                ' Each mode returns one component, not a total. In the example, mode 2 returns 12,
                ' not 60.
                Select Case Modo_1a3_DHM
                    Case 1 : DifDia = nDias
                    Case 2 : DifDia = nHoras
                    Case 3 : DifDia = nMinutos
                    Case Else
                        MsgBox("Modo Incorrecto")
                End Select
            Else
                DifDia = 0
            End If
        End If
    End Function
    Public Function ValidaFe(ByRef Txt As System.Windows.Forms.TextBox) As Boolean
        Dim bis As Short
        Dim cadena, Dia, Mes, Año, Pos As String
        Dim pri, seg As Short
        Dim D As Object
        ' Longest possible day for each month, with February at 29. The leap-year check further
        ' down narrows February to 28.
        D = New Object() {31, 29, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
        ValidaFe = False
        If Txt.Text <> "" Then
            If InStr(Txt.Text, "+") Or InStr(Txt.Text, "$") Or InStr(Txt.Text, " ") Then
                Txt.Text = Left(Txt.Text, Len(Txt.Text) - 1)
                Txt.SelectionStart = Len(Txt.Text)
            End If
            ' A typed "-" or "." is taken as a date separator: "12-" becomes "12/".
            If InStr(Txt.Text, "-") <> 0 Or InStr(Txt.Text, ".") <> 0 Then
                Dim s As Short
                s = InStr(Txt.Text, "-") Or InStr(Txt.Text, ".")
                Txt.Text = Left(Txt.Text, s - 1)
                Txt.Text += "/"
                Txt.SelectionStart = Len(Txt.Text)
            End If
        End If
        ' Splits the text into day, month and year at the first two slashes. Until a slash is
        ' typed, the whole text lands in Año, so only the year-length check applies. "31/04" gives
        ' Dia 31 and Mes 4, and D(3) = 30 rejects it.
        cadena = Txt.Text
        pri = InStr(cadena, "/")
        Dia = Left(cadena, IIf(pri = 0, 0, pri - 1))
        Pos = Right(cadena, IIf(pri = Len(cadena), 0, Len(cadena) - pri))
        seg = InStr(Pos, "/")
        Mes = Left(Pos, IIf(seg = 0, 0, seg - 1))
        Año = Right(Pos, IIf(seg = Len(Pos), 0, Len(Pos) - seg))
        If Dia <> "" Then
            If Val(Dia) > 31 Or Val(Dia) < 1 Then
                MsgBox("Error en fecha (Dia)")
                Txt.SelectionStart = 0
                Txt.SelectionLength = Len(Txt.Text)
                Exit Function
            End If
        End If
        If Mes <> "" Then
            If Val(Mes) > 12 Or Val(Mes) < 1 Then
                MsgBox("Error en fecha (Mes)")
                ' On each error, the faulty part of the text is selected so the next keystroke
                ' replaces it.
                Txt.SelectionStart = pri
                Txt.SelectionLength = Len(Txt.Text)
                Exit Function
            End If
            If Val(Dia) > D(Val(Mes) - 1) Then
                MsgBox("Error en fecha (Dia)")
                Txt.SelectionStart = 0
                Txt.SelectionLength = Len(Txt.Text)
                Exit Function
            End If
        End If
        If Len(Año) > 4 Then
            MsgBox("Error en fecha (Año)")
            ' pri + seg is the zero-based position just after the second slash. For "12/05/19999",
            ' pri = 3 and seg = 3, so the selection starts at 6, at the year.
            Txt.SelectionStart = pri + seg
            Txt.SelectionLength = Len(Txt.Text)
            Exit Function
        End If
        ' Only a four-digit year in 1970 to 2040 can make the result True, so a partly typed date
        ' returns False.
        If Año <> "" And Len(Año) = 4 Then
            Select Case Val(Año)
                Case 1970 To 2040
                    ' Every year divisible by 4 counts as a leap year. 2024 allows 29 February,
                    ' while 2023 (2023 Mod 4 = 3) stops at 28.
                    bis = Val(Año) Mod 4
                    If Val(Mes) = 2 Then
                        If bis = 0 Then
                            If Val(Dia) > 29 Then
                                MsgBox("Error en fecha (Dia)")
                                Txt.SelectionStart = 0
                                Txt.SelectionLength = Len(Txt.Text)
                                Exit Function
                            End If
                        Else
                            If Val(Dia) > 28 Then
                                MsgBox("Error en fecha (Dia)")
                                Txt.SelectionStart = 0
                                Txt.SelectionLength = Len(Txt.Text)
                                Exit Function
                            End If
                        End If
                    End If
                Case Else
                    MsgBox("Error en fecha (Año)")
                    Txt.SelectionStart = pri + seg
                    Txt.SelectionLength = Len(Txt.Text)
                    Exit Function
            End Select
            ValidaFe = True
        End If
    End Function
    ''' <summary>
    ''' Counts the occurrences of Letra by cutting each one out of Cadena until none remain. Because
    ''' Cadena is ByRef, a variable passed in comes back without those characters. For example,
    ''' "1-2-3" with "-" gives 2.
    ''' </summary>
    Public Function TieneLetra(ByRef Cadena As String, ByRef Letra As String) As Short
        Dim Cad1, cad2 As String
        Dim Contador As Short = 0
        Dim pos As Short
        Do
            pos = InStr(Cadena, Letra)
            If InStr(Cadena, Letra) Then
                Cad1 = Left(Cadena, pos - 1)
                cad2 = Right(Cadena, Len(Cadena) - pos)
                Cadena = Cad1 + cad2
                Contador += 1
            End If
        Loop Until pos = 0
        TieneLetra = Contador
    End Function
    ''' <summary>
    ''' The range check waits until at least four characters are typed, so shorter input returns
    ''' False without a message. The accepted range, 1960 to 2050, is wider than the one in
    ''' ValidaFe.
    ''' </summary>
    Public Function ValidaAño(ByRef Txt As TextBox) As Boolean
        ValidaAño = False
        If Txt.Text <> "" Then
            If Not IsNumeric(Txt.Text) Then
                MsgBox("Error en fecha (Mes)")
                Txt.SelectionStart = 0
                Txt.SelectionLength = Len(Txt.Text)
            Else
                ' Cuts the text at a decimal separator, as in ValidaEn, before the range check.
                If InStr(Txt.Text, ".") <> 0 Or InStr(Txt.Text, ",") <> 0 Then
                    ValidaAño = False
                    Dim s As Short
                    s = InStr(Txt.Text, ".") Or InStr(Txt.Text, ",")
                    Txt.Text = Left(Txt.Text, s - 1)
                    Txt.SelectionStart = s
                    Txt.SelectionLength = 0
                End If
                If Len(Txt.Text) >= 4 Then
                    If Val(Txt.Text) > 2050 Or Val(Txt.Text) < 1960 Then
                        MsgBox("Error en fecha (Año)")
                        Txt.SelectionStart = 0
                        Txt.SelectionLength = Len(Txt.Text)
                    Else
                        ValidaAño = True
                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Accepts a numeric month from 1 to 12. An error selects the whole text so the next keystroke
    ''' replaces it.
    ''' </summary>
    Public Function ValidaMes(ByRef Txt As TextBox) As Boolean
        ValidaMes = False
        If Txt.Text <> "" Then
            If Not IsNumeric(Txt.Text) Then
                MsgBox("Error en fecha (Mes)")
                Txt.SelectionStart = 0
                Txt.SelectionLength = Len(Txt.Text)
            ElseIf Val(Txt.Text) > 12 Or Val(Txt.Text) < 1 Then
                MsgBox("Error en fecha (Mes)")
                Txt.SelectionStart = 0
                Txt.SelectionLength = Len(Txt.Text)
            Else
                ValidaMes = True
            End If
        End If
    End Function
    ''Valida que la cadena no comience con espacio ni +

    Public Function ValidaDbPos(ByRef Txt As System.Windows.Forms.TextBox) As Boolean
        ValidaDbPos = True
        'que estar separado por , o .

        If Txt.Text <> "" Then
            ' Same checks as ValidaDb2: non-numeric text, a space, a plus sign, "$" or "-" loses
            ' its last character, so only non-negative decimals remain.
            If Not IsNumeric(Txt.Text) Or InStr(Txt.Text, " ") > 0 Or InStr(Txt.Text, "+") > 0 Or InStr(Txt.Text, "$") > 0 Or InStr(Txt.Text, "-") > 0 Then
                ValidaDbPos = False
                Txt.Text = Left(Txt.Text, Len(Txt.Text) - 1)
                Txt.SelectionStart = Len(Txt.Text)
            End If
            ' The separator check matches only when the text ends in the separator not in use.
            If SeparadorDecimales = "," AndAlso (Right(Txt.Text, 3) = "." Or Right(Txt.Text, 2) = "." Or Right(Txt.Text, 1) = ".") Then
                Txt.Text = Txt.Text.Replace(".", ",")
                ValidaDbPos = False
                Txt.SelectionStart = Len(Txt.Text)
            End If
            If SeparadorDecimales = "." AndAlso (Right(Txt.Text, 3) = "," Or Right(Txt.Text, 2) = "," Or Right(Txt.Text, 1) = ",") Then
                Txt.Text = Txt.Text.Replace(",", ".")
                ValidaDbPos = False
                Txt.SelectionStart = Len(Txt.Text)
            End If
        End If
    End Function

#End Region
End Class
