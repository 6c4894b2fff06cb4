''' <summary>
''' Holds constants and kernel32 declarations for reading regional settings. GetSystemDefaultLCID
''' returns the system locale identifier. GetLocaleInfo, the ANSI variant, fills a caller-sized
''' string buffer of cchData characters with the setting chosen by a LOCALE_ code. Other constants
''' name a settings-change message and a broadcast handle.
''' </summary>
Module Decimales
    Public Const SMTO_ABORTIFHUNG As Short = &H2
    Public Const LOCALE_SDECIMAL As Short = &HE
    Public Const LOCALE_SSHORTDATE As Short = &H1F
    Public Const LOCALE_SEPLISTAS As Short = &HC
    Public Const LOCALE_SEPMILES As Short = &HF
    Public Const LOCALE_SEPFECHAS As Short = &H1D
    Public Const LOCALE_SEPHORAS As Short = &H1E
    Public Const LOCALE_FHORA As Short = &H1003
    Public Const WM_SETTINGCHANGE As Short = &H1A
    Public Const HWND_BROADCAST As Integer = &HFFFF&
    Public Const LOCALE_SMONDECIMALSEPA As Short = 22
    Declare Function GetSystemDefaultLCID Lib "kernel32" () As Integer
    Declare Function GetLocaleInfo Lib "kernel32" Alias "GetLocaleInfoA" (ByVal Locale As Integer, ByVal LCType As Integer, ByVal lpLCData As String, ByVal cchData As Integer) As Integer
End Module
