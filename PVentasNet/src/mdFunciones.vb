''' <summary>
''' General helpers: the notice box and the EAN-8/EAN-13 tables and check digit used by
''' GenerarCodigoEan.
''' </summary>
Module mdFunciones

    ' Mdl(0) left-hand odd (A), Mdl(1) left-hand even (B), Mdl(2) right-hand (C) patterns of
    ' each digit, 7 modules each, 1 = bar.
    Public Mdl(2)() As String
    ' For EAN-13, the first digit picks the table of each of the next six digits: 0 = A, 1 = B.
    Public MdlLeft(9) As String

    Public Sub msgAviso(ByVal Mensaje As String)
        MsgBox(Mensaje, MsgBoxStyle.Information, NOMBREPrograma)
    End Sub

    Public Sub IniciarAr()
        Mdl(0) = New String() {"0001101", "0011001", "0010011", "0111101", "0100011", "0110001", "0101111", "0111011", "0110111", "0001011"}
        Mdl(1) = New String() {"0100111", "0110011", "0011011", "0100001", "0011101", "0111001", "0000101", "0010001", "0001001", "0010111"}
        Mdl(2) = New String() {"1110010", "1100110", "1101100", "1000010", "1011100", "1001110", "1010000", "1000100", "1001000", "1110100"}
        MdlLeft = New String() {"000000", "001011", "001101", "001110", "010011", "011001", "011100", "010101", "010110", "011010"}
    End Sub

    ''' <summary>
    ''' Digit at position Posicion (from 1) of a pattern.
    ''' </summary>
    Public Function medIn(ByVal Patron As String, ByVal Posicion As Integer) As Integer
        Return Val(Mid(Patron, Posicion, 1))
    End Function

    ''' <summary>
    ''' The 7 or 12 digits of an EAN-8 or EAN-13 code followed by their check digit.
    ''' </summary>
    Public Function formarCodBarras(ByVal Digitos As String) As String
        Dim Suma As Integer = 0
        Dim Peso As Integer = 3
        For i As Integer = Len(Digitos) To 1 Step -1
            Suma += CInt(Mid(Digitos, i, 1)) * Peso
            Peso = 4 - Peso
        Next
        Return Digitos & CStr((10 - Suma Mod 10) Mod 10)
    End Function

End Module
