' Part of the stand-ins for the fiscal printers (AxPelviZo.vb: the Epson OCX; FiscalPrinterLib.vb:
' the HASAR OCX). Both write here, in the program's database folder: the one registered as
' GetSetting("PVentasNet", "PV", "DIR") (the program's NOMBREPrograma and Sigla), or the
' executable's folder when none is registered, as the program itself does.
'   ImpresoraFiscal.log  one line per command: time, printer, command and its arguments, tab separated
'   ImpresoraFiscal.nro  the last document number given by a closing (a ticket or invoice)
Imports System.IO
Imports System.Globalization

Friend Module RegistroFiscal

    Private Function Carpeta() As String
        Dim Dir As String = GetSetting("PVentasNet", "PV", "DIR", "")
        If Dir = "" Then Dir = AppDomain.CurrentDomain.BaseDirectory
        Return Dir
    End Function

    Friend Function Registrar(Impresora As String, Comando As String, ParamArray Argumentos() As Object) As Boolean
        Dim Linea As String = Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & Impresora & vbTab & Comando
        For Each A As Object In Argumentos
            Linea &= vbTab & Convert.ToString(A, CultureInfo.InvariantCulture)
        Next
        File.AppendAllText(Path.Combine(Carpeta(), "ImpresoraFiscal.log"), Linea & vbLf)
        Return True
    End Function

    Friend Function SiguienteNumero() As Integer
        Dim Archivo As String = Path.Combine(Carpeta(), "ImpresoraFiscal.nro")
        Dim Numero As Integer = 0
        If File.Exists(Archivo) Then Integer.TryParse(File.ReadAllText(Archivo).Trim, Numero)
        Numero += 1
        File.WriteAllText(Archivo, Numero.ToString)
        Return Numero
    End Function

End Module
