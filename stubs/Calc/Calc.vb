' Stand-in for Windows' calculator, Calc.exe, which Ventas > Calculadora starts with
' Shell("Calc.exe"): it opens the system's calculator, xcalc (Debian's x11-apps). The build puts
' it beside PVentasNet.exe; Mono's Shell finds a program given without a folder in the current
' folder (the program's own, as it is started) or on PATH.
Module Calc

    Sub Main()
        Process.Start("xcalc")
    End Sub

End Module
