' Stand-in for FiscalPrinterLib, the HASAR fiscal printer OCX (class HASAR and its enums), which
' cannot be had here. No device is touched: each command is appended as one line to
' ImpresoraFiscal.log in the program's database folder (see RegistroFiscal.vb), every call
' succeeds, and CerrarComprobanteFiscal gives the next number from ImpresoraFiscal.nro there
' (logged as the closing's last field). Only the members and enum names the program uses.
Namespace FiscalPrinterLib

    ' Value 1 is Factura A to the callers (prices sent without IVA); 84 ("T") takes the ticket path.
    Public Enum DocumentosFiscales
        FACTURA_A = 1
        FACTURA_B = 2
        FACTURA_C = 3
        TICKET_C = 84
    End Enum

    ' The models in the order of ConfigTipoImpresora's list; saved by position, so 0..n-1.
    Public Enum ModelosDeImpresoras
        MODELO_NINGUNO
        MODELO_PJ20F
        MODELO_P320F
        MODELO_P321F
        MODELO_P322F
        MODELO_PL8F
        MODELO_PL1200F
        MODELO_P715F
        MODELO_PR4F
        MODELO_P930F
        MODELO_P951F
    End Enum

    Public Enum TiposDeResumenIVA
        RESUMEN_IVA_DIARIO
        RESUMEN_IVA_DOCUMENTO
    End Enum

    Public Enum TiposDeDocumento
        TIPO_CUIT
        tdCUIT = TIPO_CUIT
    End Enum

    Public Enum TiposDeResponsabilidades
        RESPONSABLE_INSCRIPTO
        trResponsableInscripto = RESPONSABLE_INSCRIPTO
    End Enum

    Public Class HASAR

        Public Property Modelo As ModelosDeImpresoras
        Public Property Puerto As Integer
        Public Property Baudios As Integer
        Public Property ResumenIVA As TiposDeResumenIVA

        Private Sub Comando(Nombre As String, ParamArray Argumentos() As Object)
            RegistroFiscal.Registrar("HASAR", Nombre, Argumentos)
        End Sub

        Public Sub AutodetectarModelo()
            Comando("AutodetectarModelo")
        End Sub

        Public Sub AutodetectarControlador()
            Comando("AutodetectarControlador")
        End Sub

        Public Sub Comenzar()
            Comando("Comenzar", Modelo, Puerto, Baudios)
        End Sub

        Public Sub Finalizar()
            Comando("Finalizar")
        End Sub

        Public Sub AbrirCajonDeDinero()
            Comando("AbrirCajonDeDinero")
        End Sub

        Public Sub DatosCliente(Nombre As String, Documento As String, TipoDocumento As TiposDeDocumento, Responsabilidad As TiposDeResponsabilidades, Domicilio As String)
            Comando("DatosCliente", Nombre, Documento, TipoDocumento, Responsabilidad, Domicilio)
        End Sub

        Public Sub AbrirComprobanteFiscal(Tipo As DocumentosFiscales)
            Comando("AbrirComprobanteFiscal", Tipo)
        End Sub

        Public Sub ImprimirItem(Descripcion As String, Cantidad As Double, PrecioUnitario As Double, IVA As Double, ImpuestosInternos As Double)
            Comando("ImprimirItem", Descripcion, Cantidad, PrecioUnitario, IVA, ImpuestosInternos)
        End Sub

        Public Sub DescuentoUltimoItem(Descripcion As String, Monto As Double, Descuento As Boolean)
            Comando("DescuentoUltimoItem", Descripcion, Monto, Descuento)
        End Sub

        Public Sub DescuentoGeneral(Descripcion As String, Monto As Double, Descuento As Boolean)
            Comando("DescuentoGeneral", Descripcion, Monto, Descuento)
        End Sub

        Public Sub ImprimirPago(Descripcion As String, Monto As Double)
            Comando("ImprimirPago", Descripcion, Monto)
        End Sub

        Public Sub CerrarComprobanteFiscal(Copias As Integer, ByRef Numero As Object)
            Numero = RegistroFiscal.SiguienteNumero()
            Comando("CerrarComprobanteFiscal", Copias, Numero)
        End Sub

        Public Sub ReporteX()
            Comando("ReporteX")
        End Sub

        Public Sub ReporteZ()
            Comando("ReporteZ")
        End Sub

        Public Sub ReporteZPorFechas(Desde As Date, Hasta As Date, Detallado As Boolean)
            Comando("ReporteZPorFechas", Desde.ToString("yyyy-MM-dd"), Hasta.ToString("yyyy-MM-dd"), Detallado)
        End Sub

        Public Sub ReporteZPorNumeros(Desde As Integer, Hasta As Integer, Detallado As Boolean)
            Comando("ReporteZPorNumeros", Desde, Hasta, Detallado)
        End Sub

        Public Sub ReporteZIndividualPorNumero(Numero As Integer)
            Comando("ReporteZIndividualPorNumero", Numero)
        End Sub

        Public Sub ReporteZIndividualPorFecha(Fecha As Date)
            Comando("ReporteZIndividualPorFecha", Fecha.ToString("yyyy-MM-dd"))
        End Sub

        Public Sub LeerMemoriaDeTrabajo()
            Comando("LeerMemoriaDeTrabajo")
        End Sub

        Public Sub CapacidadRestante()
            Comando("CapacidadRestante")
        End Sub

        Public Sub PedirPrimerIVA()
            Comando("PedirPrimerIVA", ResumenIVA)
        End Sub

        Public Sub PedirSiguienteIVA()
            Comando("PedirSiguienteIVA", ResumenIVA)
        End Sub

    End Class

    Namespace mTypes
    End Namespace

End Namespace
