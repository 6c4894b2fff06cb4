' Stand-in for AxPelviZo.AxPrinterFiscal, the Windows Forms wrapper of the Epson fiscal printer
' OCX (PelviZo), which cannot be had here. No device is touched: each command is appended as one
' line to ImpresoraFiscal.log in the program's database folder (see RegistroFiscal.vb), every call
' answers success (True), and CloseTicket/CloseInvoice take the next number from
' ImpresoraFiscal.nro there, logged as the closing's last field and answered by AnswerField_3.
Namespace AxPelviZo

    ''' <summary>
    ''' Derives from Component, not from AxHost as a Windows Forms wrapper of an OCX does, so it is
    ''' no control and has no window or OcxState.
    ''' </summary>
    Public Class AxPrinterFiscal
        Inherits System.ComponentModel.Component

        Public Property PortNumber As Short
        Public Property BaudRate As Integer
        Public Property MessagesOn As Boolean
        Public ReadOnly Property AnswerField_3 As String = ""

        Private Function Comando(Nombre As String, ParamArray Argumentos() As Object) As Boolean
            Return RegistroFiscal.Registrar("Epson", Nombre, Argumentos)
        End Function

        Private Function Cierre(Nombre As String, ParamArray Argumentos() As Object) As Boolean
            ' AnswerField_3 stays "" until the first closing and keeps the last closing's number
            ' through the commands that follow.
            _AnswerField_3 = RegistroFiscal.SiguienteNumero().ToString
            Dim Campos As New List(Of Object)(Argumentos)
            Campos.Add(_AnswerField_3)
            Return Comando(Nombre, Campos.ToArray)
        End Function

        Public Function OpenTicket() As Boolean
            Return Comando("OpenTicket")
        End Function

        Public Function SendTicketItem(Descripcion As String, Cantidad As String, Precio As String, IVA As String, Calificador As String, Bultos As String, ImpuestosInternos As String, Reservado As String) As Boolean
            Return Comando("SendTicketItem", Descripcion, Cantidad, Precio, IVA, Calificador, Bultos, ImpuestosInternos, Reservado)
        End Function

        Public Function SendTicketPayment(Texto As String, Monto As String, Calificador As String) As Boolean
            Return Comando("SendTicketPayment", Texto, Monto, Calificador)
        End Function

        Public Function CloseTicket() As Boolean
            Return Cierre("CloseTicket")
        End Function

        Public Function OpenInvoice(ParamArray Campos() As String) As Boolean
            Return Comando("OpenInvoice", Campos)
        End Function

        Public Function SendInvoiceItem(ParamArray Campos() As String) As Boolean
            Return Comando("SendInvoiceItem", Campos)
        End Function

        Public Function SendInvoicePayment(Texto As String, Monto As String, Calificador As String) As Boolean
            Return Comando("SendInvoicePayment", Texto, Monto, Calificador)
        End Function

        Public Function CloseInvoice(Tipo As String, Letra As String, Texto As String) As Boolean
            Return Cierre("CloseInvoice", Tipo, Letra, Texto)
        End Function

        Public Function CloseJournal(Tipo As String, Impresion As String) As Boolean
            Return Comando("CloseJournal", Tipo, Impresion)
        End Function

        Public Function Audit(Tipo As String, Detalle As String, Desde As String, Hasta As String) As Boolean
            Return Comando("Audit", Tipo, Detalle, Desde, Hasta)
        End Function

        Public Function OpenCashDrawer(Cajon As String) As Boolean
            Return Comando("OpenCashDrawer", Cajon)
        End Function

        Public Function SetPaperSize(Ancho As String, Alto As String) As Boolean
            Return Comando("SetPaperSize", Ancho, Alto)
        End Function

        Public Function SetPreference(Tipo As String, Preferencia As String, Valor As String) As Boolean
            Return Comando("SetPreference", Tipo, Preferencia, Valor)
        End Function

        Public Function SetZone(Zona As String, X1 As String, Y1 As String, X2 As String, Y2 As String) As Boolean
            Return Comando("SetZone", Zona, X1, Y1, X2, Y2)
        End Function

        Public Function SetGetHeaderTrailer(Operacion As String, Linea As String, Texto As String) As Boolean
            Return Comando("SetGetHeaderTrailer", Operacion, Linea, Texto)
        End Function

    End Class

End Namespace
