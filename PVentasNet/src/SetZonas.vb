' Configures a fiscal printer control for invoice printing by sending it one fixed sequence of
' settings: paper size, preferences, numbered zones, then numbered header and trailer lines. Each
' call returns a Boolean, and the calls are chained so the first failure skips the rest and is
' reported to the caller. The module keeps no state of its own.
Imports AxPelviZo
Module SetZonas
    ''' <summary>
    ''' Returns True only if every call succeeded. On False, settings sent before the failing call
    ''' stay applied, since nothing is undone. The control is passed ByRef but never reassigned.
    ''' </summary>
    Public Function SeteoFactura(ByRef PrinterOCX As AxPelviZo.AxPrinterFiscal) As Boolean
        Dim FuncOK As Boolean
        ' FuncOK carries the result forward, and each later line runs only while it is True. For
        ' example, a False here skips every remaining call.
        FuncOK = PrinterOCX.SetPaperSize(90, 72)
        If FuncOK Then FuncOK = PrinterOCX.SetPreference("P", "D", "M")
        If FuncOK Then FuncOK = PrinterOCX.SetPreference("P", "P", "R")
        ' Each zone call passes a zone number and four more numbers. Across all calls the fourth
        ' argument is at most 87 and the fifth at most 63, within the 90 and 72 given to
        ' SetPaperSize.
        If FuncOK Then FuncOK = PrinterOCX.SetZone(10, 43, 4, 44, 4)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(22, 1, 4, 40, 4)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(24, 1, 5, 40, 7)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(26, 1, 9, 40, 14)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(34, 49, 5, 87, 7)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(36, 45, 9, 87, 14)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(42, 1, 16, 40, 20)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(44, 1, 21, 40, 22)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(52, 45, 16, 87, 20)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(54, 45, 21, 87, 22)
        ' Zone 60 spans 1 to 87 with 23 and 42. Zones 61 to 66 reuse 23 and 42 and split 1 to 87
        ' into pieces with one-unit gaps: 1-12, 14-34, 36-48 and so on.
        If FuncOK Then FuncOK = PrinterOCX.SetZone(60, 1, 23, 87, 42)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(61, 1, 23, 12, 42)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(62, 14, 23, 34, 42)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(63, 36, 23, 48, 42)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(64, 50, 23, 59, 42)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(65, 61, 23, 70, 42)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(66, 72, 23, 87, 42)
        ' Sent after zones 10 to 66 and before zones 70 to 144, so new zones should be inserted
        ' with that position in mind.
        If FuncOK Then FuncOK = PrinterOCX.SetPreference("P", "C", "O")
        If FuncOK Then FuncOK = PrinterOCX.SetZone(70, 1, 23, 87, 42)
        ' Zones 81 and 83 get identical arguments, as do 82 and 84.
        If FuncOK Then FuncOK = PrinterOCX.SetZone(81, 33, 23, 41, 49)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(82, 43, 23, 54, 49)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(83, 33, 23, 41, 49)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(84, 43, 23, 54, 49)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(85, 56, 23, 62, 49)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(86, 64, 23, 75, 49)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(90, 1, 23, 87, 49)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(91, 1, 23, 10, 49)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(92, 12, 23, 17, 49)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(93, 19, 23, 31, 49)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(94, 33, 23, 54, 49)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(95, 56, 23, 75, 49)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(97, 77, 23, 87, 49)
        ' The third and fifth arguments here (50, 51-55, 56-58, 59-63) continue from where the
        ' 23-49 range used above ends.
        If FuncOK Then FuncOK = PrinterOCX.SetZone(100, 1, 50, 87, 50)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(101, 1, 50, 55, 50)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(102, 56, 50, 87, 50)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(110, 1, 51, 87, 55)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(111, 1, 51, 39, 55)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(112, 41, 51, 87, 55)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(120, 1, 56, 87, 58)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(142, 1, 59, 40, 63)
        If FuncOK Then FuncOK = PrinterOCX.SetZone(144, 45, 59, 87, 63)

        ' Every line is written with mode "S". Lines without text still get Chr(127), so each
        ' listed line number is set explicitly.
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 1, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 2, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 3, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 4, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 5, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 11, "Gracias por su compra")
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 12, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 13, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 14, Chr(127))
        ' Line numbers 50 to 65 are all set except 56, which is left untouched.
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 50, "Dato fijo")
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 51, "Capital Federal")
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 52, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 53, "Calle Falsa 123")
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 54, "Capital Federal")
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 55, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 57, "Ingresos Brutos")
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 58, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 59, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 60, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 61, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 62, "Inicio de actividades 01/01/2000")
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 63, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 64, Chr(127))
        If FuncOK Then FuncOK = PrinterOCX.SetGetHeaderTrailer("S", 65, Chr(127))

        ' FuncOK is False here if any call above failed.
        SeteoFactura = FuncOK
    End Function
End Module
