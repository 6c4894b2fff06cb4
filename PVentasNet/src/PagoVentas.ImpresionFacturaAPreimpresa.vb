' Draws two copies of a sale invoice, one above the other, onto a single page of a preprinted form
' from a PrintPage handler. ImprimeFacturaAPreimpresa reloads the cash-register table and picks
' the item source: the history table for a budget, otherwise the CajaVentas grid paired row by row
' with the cash-register table. It then looks up the invoice letter in the document-type table.
' Each copy prints a header, an optional customer block, one line per item and the totals, summing
' into the shared TotalNeto and TotalIVA fields, which are zeroed after each copy. The second copy
' is placed relative to where the first ended, and its totals are pushed down by the row count in
' My.Settings.Renglones.
Imports System.Drawing.Printing
Imports System.Data.OleDb

Partial Public Class PagoVentas
    Inherits System.Windows.Forms.Form


#Region "ImprirmeFacturaAPreimpresa"

#End Region

#Region "Imprimir Factura RK"

    ''' <summary>
    ''' Receives the PrintPage event arguments and draws everything on e.Graphics with fixed X
    ''' columns: 30 code, 180 description, 500 quantity, 600 unit price, 700 amount. Exceptions
    ''' thrown before the first Try, such as from the adapter fills, reach the caller; later ones
    ''' are shown in a message box.
    ''' </summary>
    Public Sub ImprimeFacturaAPreimpresa(ByVal e As PrintPageEventArgs)
        Dim Direccion As String = ""
        Dim Renglones As Integer = 0
        ' Divides the page height below; it stays 1 unless the half-sheet setting applies and the
        ' item count is small enough.
        Dim MediaHoja As Integer = 1
        ' Number of item rows reserved on the form; only the second copy uses it, to place its
        ' totals.
        Dim Offset As Integer = 0

        ' SizeInPoints is a Single, so this assignment rounds to the nearest integer with banker's
        ' rounding; a 10.5 point setting becomes 10.
        Dim TamañoFuente As Integer = My.Settings.TamañoFuente.SizeInPoints
        Dim MenosEspacio = 15 ' espacio reservado para el pie de pagina
        Dim I As Integer
        ' Cleared before Fill so repeated prints do not append the rows again. It must be filled
        ' before the count is taken, because outside budget mode the count comes from this table.
        CajadbDatatable.Clear()
        CajadbAdapter.Fill(CajadbDatatable)
        ' In budget mode the item count comes from HistoricodbDatatable, which this method does
        ' not reload, so it must already hold the budget's rows.
        If InicioCarga.Presupuesto Then
            Renglones = HistoricodbDatatable.Rows.Count
        Else
            Renglones = CajadbDatatable.Rows.Count
        End If

        ' Offset is My.Settings.Renglones in every case. Only the half-sheet setting, with
        ' landscape off and few enough items, switches to two halves and 15 units of bottom space;
        ' every other case keeps 50.
        If My.Settings.Apaisada = True Then
            Offset = My.Settings.Renglones
            MenosEspacio = 50
        Else
            If My.Settings.MediaHoja Then
                ' The limit shrinks as the font grows: with TamañoFuente 10, up to 10 items count
                ' as a half sheet; with 12, up to 8.
                If Renglones <= 20 - TamañoFuente Then
                    MediaHoja = 2
                    Offset = My.Settings.Renglones
                    MenosEspacio = 15
                Else
                    Offset = My.Settings.Renglones
                    MenosEspacio = 50
                End If
            Else
                Offset = My.Settings.Renglones
                MenosEspacio = 50
            End If
        End If



        Dim renglon As Integer = 0

        Dim Width As Integer
        Dim Height As Integer

        ' Width is used only to place the footer text 150 units from the right edge.
        Width = e.PageSettings.Bounds.Width - 15
        ' With MediaHoja 2 the usable height is halved, e.g. a page 1100 high with 15 reserved
        ' gives 550 - 15 = 535.
        Height = (e.PageSettings.Bounds.Height / MediaHoja) - MenosEspacio
        Dim fuenteEncabezado As New Font("arial", 10, FontStyle.Bold)
        Dim pincelsolido As New SolidBrush(Color.Black)
        Dim fuenteRenglon As New Font("arial", 10, FontStyle.Regular)
        Dim fuente As New Font("arial", 7, FontStyle.Regular)
        Dim fuenteTitulos As New Font("arial", 9, FontStyle.Bold)
        Dim fuentetotal As New Font("arial", 10, FontStyle.Regular)

        Dim strFormat As New StringFormat()
        ' Every item line and every relative gap in the second copy uses the height of the 10
        ' point regular font, measured on this Graphics.
        Dim LineHeight As Single = fuenteRenglon.GetHeight(e.Graphics)
        ' MC, taken from settings, caps the number of description characters printed per item.
        MC = My.Settings.MC
        Dim F As Integer = fuenteRenglon.SizeInPoints / 2

        Dim Flag As Byte 'flag para decidir el formato y tipo de factura a imprimir
        ' TipoDocImpreso drives what follows: 1 splits tax-included prices into net and tax, 9
        ' negates quantities, and other values above 1 print prices as stored.
        Flag = InicioCarga.TipoDocImpreso


        'PRIMERO determino cual es el tipo de factura a imprimir
        DocumentosCajadbDataTable2.Clear()
        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataTable2)
        ' The filter is built by concatenation, e.g. Flag 1 gives "Codigo =1"; the first matching
        ' row supplies the invoice letter.
        DocRows = DocumentosCajadbDataTable2.Select("Codigo =" & Flag)

        If DocRows.Length > 0 Then
            Try

                ' The Char conversion keeps only the first character of TipoFactura. If the
                ' conversion throws, the Catch sets DocumentoF to a null character, as when no
                ' document row matches.
                DocumentoF = DocRows(0).Item("TipoFactura")

            Catch
                DocumentoF = vbNullChar
            End Try
        Else
            DocumentoF = vbNullChar
        End If

        ' Each copy has its own Try, so after a failure in the first copy the message is shown and
        ' the second copy is still attempted, starting from wherever posicion was left.
        Try
            Dim Localidad As String = ""
            Dim Telefono As String = ""
            Dim CUIT As String = ""
            Dim Provincia As String = ""
            Dim TipoDocumento As String = ""
            Dim Numero As String = ""
            Dim Iva As String = ""
            Dim Sexo As String = ""
            Dim Nacimiento As String = ""
            Dim Pais As String = ""
            Dim NDocumento As String = ""
            Dim Dias As String = ""
            Dim Comentario As String = ""
            Dim Mail As String = ""
            Dim X3 As String = ""
            Dim Documento As String = ""

            Dim Limite As Boolean = False
            Dim Contacto As Boolean = False
            Dim Saldo As String = ""
            Dim Email As String = ""


            ' The first copy uses absolute Y positions (17, 130, 150, 170, 260, 630) matched to
            ' the preprinted form, while the second copy moves relative to its last position.
            posicion = 17

            e.Graphics.DrawString("FACTURA : " & DocumentoF.ToString.ToUpper, fuentetotal, pincelsolido, 430, posicion)
            e.Graphics.DrawString(
                Format(
                    Now, "dd/MM/yyyy"), fuentetotal, pincelsolido, 650, posicion)


            ' The customer block prints only when a customer code is entered. The printed values
            ' are whatever the locals hold after BuscarCliente returns, so if it fills nothing,
            ' only the code and the labels appear.
            If CodigoCliente.Text <> "" Then
                BuscarCliente(
                    CodigoCliente.Text, Direccion, Localidad, Telefono, CUIT, Provincia, TipoDocumento, Sexo, Nacimiento,
                    Pais, Numero, NDocumento, Dias, Comentario, Mail, X3, Documento, Limite,
                    Contacto, Saldo, Email, Iva)


                posicion = 130
                e.Graphics.DrawString(
                    CodigoCliente.Text & " " & Direccion & " N°Documento: " & Documento, fuentetotal, pincelsolido, 80, posicion)
                posicion = 150
                e.Graphics.DrawString(
                    Localidad & "  Localidad: " & Telefono & " Provincia: " & CUIT, fuentetotal, pincelsolido, 80, posicion)

                posicion = 170

                e.Graphics.DrawString(My.Settings.IT & ": " & Nacimiento & "  Cond. " & My.Settings.IVA & ": " & Email, fuentetotal, pincelsolido, 80, posicion)

            End If
            Dim Codigo As String
            Dim Descripcion As String
            Dim Cantidad As Decimal
            Dim PrecioNeto As Decimal
            Dim PrecioBrutoIva As Decimal
            Dim PrecioNetoIva As Decimal

            Dim TipoOperacion As Char
            Dim IVA1 As Decimal
            Dim PNSIVA As Decimal

            '****************IMPRIMO LA PRIMER FACTURA****************


            posicion = 260 ' coloco un cursor en posicion del renglon YESTO ES UNA VARIABLE GLOBAL DEL MODULO
            ' Column headings; the amount column at 700 gets no heading.
            e.Graphics.DrawString("Codigo", fuenteTitulos, pincelsolido, 30, posicion)
            e.Graphics.DrawString("Descripcion", fuenteTitulos, pincelsolido, 180, posicion)
            e.Graphics.DrawString("Cantidad", fuenteTitulos, pincelsolido, 500, posicion)
            e.Graphics.DrawString("Precio/U", fuenteTitulos, pincelsolido, 600, posicion)

            PrecioNetoIva = 0
            Cantidad = 0
            PrecioNeto = 0
            PrecioBrutoIva = 0
            Codigo = ""
            Descripcion = ""
            PNSIVA = 0
            IVA1 = 0

            I = 0
            TipoOperacion = Nothing
            ' Items start two lines below the headings.
            posicion = posicion + LineHeight * 2

            ' One printed line per item with no check against the page height, so every item is
            ' drawn on this page whatever the count.
            For I = 0 To Renglones - 1 ' recorro la tabla hasta que sea fin de tabla lalala fondo lalala LALALA FONDO

                If InicioCarga.Presupuesto Then
                    ' In budget mode every field comes from the same history row, and the
                    ' operation type is the first character of codoperacion.
                    TipoOperacion = Mid(HistoricodbDatatable.Rows(I).Item("codoperacion").ToString, 1, 1)
                    Codigo = HistoricodbDatatable.Rows(I).Item("CodBarras").ToString
                    Descripcion = Mid(HistoricodbDatatable.Rows(I).Item("Descripcion").ToString.ToLower, 1, MC)
                    Cantidad = CDec(HistoricodbDatatable.Rows(I).Item("Unidades").ToString)
                    PNSIVA = HistoricodbDatatable.Rows(I).Item("PrecioUnitario")
                    IVA1 = HistoricodbDatatable.Rows(I).Item("IVA")
                Else
                ' Outside budget mode the text fields come from grid row I, while price and tax
                ' come from CajadbDatatable row I. The grid and the table must therefore list the
                ' same items in the same order, and the grid needs at least as many rows as the
                ' table.
                TipoOperacion = Mid(CajaVentas.DataGrid1.Rows(I).Cells("codprecio").Value.ToString(), 1, 1)


                Codigo = CajaVentas.DataGrid1.Rows(I).Cells("CodBarras").Value.ToString()


                Descripcion = Mid(CajaVentas.DataGrid1.Rows(I).Cells("Descripcion").Value.ToString().ToLower(), 1, MC)

                Cantidad = CDec(CajaVentas.DataGrid1.Rows(I).Cells("Cantidad").Value.ToString())


                PNSIVA = CajadbDatatable.Rows(I).Item("PrecioUnitario")
                'Ivas
                IVA1 = CajadbDatatable.Rows(I).Item("IVA")
                End If

                ' Type 1 treats PrecioUnitario as tax-included and splits it into a net part and a
                ' tax part.
                If InicioCarga.TipoDocImpreso = 1 Then
                    e.Graphics.DrawString(Codigo, fuenteRenglon, pincelsolido, 30, posicion)
                    e.Graphics.DrawString(Descripcion, fuenteRenglon, pincelsolido, 180, posicion)
                    e.Graphics.DrawString(Cantidad, fuenteRenglon, pincelsolido, 500, posicion)
                    ' The net unit price removes the tax rate: PNSIVA 121 with IVA 21 gives 121 /
                    ' 1.21 = 100.
                    PrecioNeto = CDec(PNSIVA / (CDec(1) + (IVA1 / (CDec(100)))))

                    ' "C" followed by InicioCarga.D is the currency format with D decimals, e.g. D
                    ' = 2 gives "C2".
                    e.Graphics.DrawString(Format(PrecioNeto, "C" & CStr(InicioCarga.D)), fuenteRenglon, pincelsolido, 600, posicion)

                    PrecioNetoIva = Cantidad * PrecioNeto
                    ' Operations "+" and "C" add the line and "-" and "B" subtract it; any other
                    ' operation character leaves the totals unchanged, although the line is still
                    ' printed.
                    Select Case TipoOperacion
                        Case "+"c
                            TotalNeto = TotalNeto + PrecioNetoIva
                        Case "-"c
                            TotalNeto = TotalNeto - PrecioNetoIva
                        Case "B"c
                            TotalNeto = TotalNeto - PrecioNetoIva
                        Case "C"c
                            TotalNeto = TotalNeto + PrecioNetoIva
                    End Select

                    ' Tax part of the line: with PNSIVA 121, IVA 21 and quantity 2, (121 - 100) *
                    ' 2 = 42.
                    PrecioBrutoIva = ((PNSIVA - (PNSIVA / (CDec(1) + (IVA1 / (CDec(100)))))) * Cantidad)
                    ' The amount column shows the tax-included line amount, 121 * 2 = 242 in the
                    ' same example, while the totals keep net and tax apart.
                    e.Graphics.DrawString(Format(PNSIVA * Cantidad, "C" & CStr(InicioCarga.D)), fuenteRenglon, pincelsolido, 700, posicion)

                    Select Case TipoOperacion
                        Case "+"c
                            TotalIVA = TotalIVA + PrecioBrutoIva
                        Case "-"c
                            TotalIVA = TotalIVA - PrecioBrutoIva
                        Case "B"c
                            TotalIVA = TotalIVA - PrecioBrutoIva
                        Case "C"c
                            TotalIVA = TotalIVA + PrecioBrutoIva
                    End Select


                ElseIf 1 < InicioCarga.TipoDocImpreso Then

                    ' Types above 1 print the stored price as the unit price, with two fixed
                    ' decimals and no currency symbol.
                    e.Graphics.DrawString(Codigo, fuenteRenglon, pincelsolido, 30, posicion)
                    e.Graphics.DrawString(Descripcion.ToString, fuenteRenglon, pincelsolido, 180, posicion)
                    e.Graphics.DrawString(Cantidad, fuenteRenglon, pincelsolido, 500, posicion)

                    PrecioNeto = PNSIVA

                    e.Graphics.DrawString(Format(PrecioNeto, "0.00"), fuenteRenglon, pincelsolido, 600, posicion)
                    ' Type 9 flips the sign after the quantity has been printed, so the quantity
                    ' column shows it positive while the amount and totals use it negative. For
                    ' example, quantity 2 at 50 with operation "+" prints 2 and -100.00, and
                    ' lowers TotalNeto by 100.
                    If InicioCarga.TipoDocImpreso = 9 Then
                        Cantidad = -Cantidad
                    End If

                    PrecioNetoIva = Cantidad * PrecioNeto

                    Select Case TipoOperacion
                        Case "+"c
                            TotalNeto = TotalNeto + PrecioNetoIva
                        Case "-"c
                            TotalNeto = TotalNeto - PrecioNetoIva
                        Case "B"c
                            TotalNeto = TotalNeto - PrecioNetoIva
                        Case "C"c
                            TotalNeto = TotalNeto + PrecioNetoIva
                    End Select

                    e.Graphics.DrawString(Format(PrecioNetoIva, "0.00"), fuenteRenglon, pincelsolido, 700, posicion)

                    ' The tax share is still added into TotalIVA for these types, although only
                    ' TotalNeto is printed for them below.
                    PrecioBrutoIva = ((PNSIVA - (PNSIVA / (CDec(1) + (IVA1 / (CDec(100)))))) * Cantidad)

                    Select Case TipoOperacion
                        Case "+"c
                            TotalIVA = TotalIVA + PrecioBrutoIva
                        Case "-"c
                            TotalIVA = TotalIVA - PrecioBrutoIva
                        Case "B"c
                            TotalIVA = TotalIVA - PrecioBrutoIva
                        Case "C"c
                            TotalIVA = TotalIVA + PrecioBrutoIva
                    End Select

                End If

                ' The cursor advances for every item, including when TipoDocImpreso is below 1; in
                ' that case neither branch draws and the line stays blank.
                posicion = posicion + LineHeight

            Next I 'fin renglon

            ' The totals row of the first copy sits at 630 plus one line, whatever the number of
            ' items printed.
            posicion = 630

            posicion = posicion + LineHeight ' variable posicion contiene coordnadapara imprimir el TOTAL

            'Imprimo el total de la factura
            '*******Primera Parte****************
            e.Graphics.DrawString(Format(TotalNeto, "C" & CStr(InicioCarga.D)), fuenteEncabezado, pincelsolido, 10, posicion)

            ' Type 1 prints net at 10, tax at 400 and net plus tax at 700; other types print the
            ' net total at both 10 and 700.
            If InicioCarga.TipoDocImpreso = 1 Then
                e.Graphics.DrawString(Format(TotalIVA, "C" & CStr(InicioCarga.D)), fuenteEncabezado, pincelsolido, 400, posicion)
                e.Graphics.DrawString(Format(TotalNeto + TotalIVA, "C" & CStr(InicioCarga.D)), fuenteEncabezado, pincelsolido, 700, posicion)
            Else
                e.Graphics.DrawString(Format(TotalNeto, "C" & CStr(InicioCarga.D)), fuenteEncabezado, pincelsolido, 700, posicion)
            End If

            ' The totals are shared fields, so they are zeroed here before the second copy sums
            ' the same items again; without this the second copy would show doubled totals.
            TotalNeto = 0
            TotalIVA = 0
            posicion = posicion + LineHeight * 2

            ' The footer text sits two lines below the totals, 150 units from the right edge.
            e.Graphics.DrawString("proveedor.example", fuente, pincelsolido, Width - 150, posicion)
            '*********Fin Primera Parte***********
        Catch ex As Exception
            ' On failure the totals are zeroed so the second copy does not start from a partial
            ' sum, and no further page is requested.
            TotalNeto = 0
            TotalIVA = 0
            e.HasMorePages = False
            MsgBox(ex.Message)
        End Try


#Region "SEGUNDO DOCUMENTO"
        '**********************Inicio Segunda Parte**************

        Try
            Dim Localidad As String = ""
            Dim Telefono As String = ""
            Dim CUIT As String = ""
            Dim Provincia As String = ""
            Dim TipoDocumento As String = ""
            Dim Numero As String = ""
            Dim Iva As String = ""
            Dim Sexo As String = ""
            Dim Nacimiento As String = ""
            Dim Pais As String = ""
            Dim NDocumento As String = ""
            Dim Dias As String = ""
            Dim Comentario As String = ""
            Dim Mail As String = ""
            Dim X3 As String = ""
            Dim Documento As String = ""
            Dim Limite As Boolean = False
            Dim Contacto As Boolean = False
            Dim Saldo As String = ""
            Dim Email As String = ""


            ' The second copy starts twelve lines below the first copy's footer; all its positions
            ' are relative, so it moves with wherever the first copy ended.
            posicion = posicion + LineHeight * 12



            ' Same header as the first copy, with the label letters spaced out.
            e.Graphics.DrawString("F A C T U R A : " & DocumentoF.ToString.ToUpper, fuentetotal, pincelsolido, 430, posicion)
            e.Graphics.DrawString(
                Format(
                Now, "dd/MM/yyyy"), fuentetotal, pincelsolido, 650, posicion)

            ' Direccion is declared at method level and is filled again here; the other customer
            ' locals are new for this copy.
            If CodigoCliente.Text <> "" Then
                BuscarCliente(
                    CodigoCliente.Text, _
                    Direccion, _
                    Localidad, _
                    Telefono, _
                    CUIT, _
                    Provincia, _
                    TipoDocumento, _
                    Sexo, _
                    Nacimiento, _
                    Pais, _
                    Numero, _
                    NDocumento, _
                    Dias, _
                    Comentario, _
                    Mail, _
                    X3, _
                    Documento, _
                    Limite, _
                    Contacto, _
                    Saldo, Email, Iva)
                ' Without a customer code the block and its seven-line gap are skipped, so this
                ' copy's item table starts nine lines higher than when a customer is printed.
                posicion = posicion + LineHeight * 7
                e.Graphics.DrawString(
                    CodigoCliente.Text & " " & Direccion & " N°Documento: " & Documento, fuentetotal, pincelsolido, 80, posicion)
                posicion = posicion + LineHeight

                e.Graphics.DrawString(
                    Localidad & "  Localidad: " & Telefono & " Provincia: " & CUIT, fuentetotal, pincelsolido, 80, posicion)

                posicion = posicion + LineHeight
                e.Graphics.DrawString(My.Settings.IT & ": " & Nacimiento & "  Cond. " & My.Settings.IVA & ": " & Email, fuentetotal, pincelsolido, 80, posicion)

            End If

            Dim Codigo As String
            Dim Descripcion As String
            Dim Cantidad As Decimal
            Dim PrecioNeto As Decimal
            Dim PrecioBrutoIva As Decimal
            Dim PrecioNetoIva As Decimal

            Dim TipoOperacion As Char
            Dim IVA1 As Decimal
            Dim PNSIVA As Decimal


            ' The headings go six lines below the last customer line.
            posicion = posicion + LineHeight * 6 ' coloco un cursor en posicion del renglon YESTO ES UNA VARIABLE GLOBAL DEL MODULO
            e.Graphics.DrawString("Codigo", fuenteTitulos, pincelsolido, 30, posicion)
            e.Graphics.DrawString("Descripcion", fuenteTitulos, pincelsolido, 180, posicion)
            e.Graphics.DrawString("Cantidad", fuenteTitulos, pincelsolido, 500, posicion)
            e.Graphics.DrawString("Precio/U", fuenteTitulos, pincelsolido, 600, posicion)

            PrecioNetoIva = 0
            Cantidad = 0
            PrecioNeto = 0
            PrecioBrutoIva = 0
            Codigo = ""
            Descripcion = ""
            PNSIVA = 0
            IVA1 = 0

            I = 0
            TipoOperacion = Nothing
            posicion = posicion + LineHeight * 2
            ' linea is a shared field reset here and used as the loop start, so this loop covers
            ' every item from the first.
            linea = 0

            For I = linea To Renglones - 1 ' recorro la tabla hasta que sea fin de tabla lalala fondo lalala LALALA FONDO


                If InicioCarga.Presupuesto Then
                    TipoOperacion = Mid(HistoricodbDatatable.Rows(I).Item("codoperacion").ToString, 1, 1)
                    Codigo = HistoricodbDatatable.Rows(I).Item("CodBarras").ToString
                    ' Both branches truncate the description the same way, so the type has no
                    ' effect on it.
                    If InicioCarga.TipoDocImpreso = 1 Then
                        Descripcion = Mid(HistoricodbDatatable.Rows(I).Item("Descripcion").ToString.ToLower, 1, MC)
                    Else
                        Descripcion = Mid(HistoricodbDatatable.Rows(I).Item("Descripcion").ToString.ToLower, 1, MC)
                    End If

                    Cantidad = CDec(HistoricodbDatatable.Rows(I).Item("Unidades").ToString)

                    PNSIVA = HistoricodbDatatable.Rows(I).Item("PrecioUnitario")

                    IVA1 = HistoricodbDatatable.Rows(I).Item("IVA")
                Else
                    TipoOperacion = Mid(CajaVentas.DataGrid1.Rows(I).Cells("codprecio").Value.ToString(), 1, 1)

                    Codigo = CajaVentas.DataGrid1.Rows(I).Cells("CodBarras").Value.ToString()
                    If InicioCarga.TipoDocImpreso = 1 Then
                        Descripcion = Mid(CajaVentas.DataGrid1.Rows(I).Cells("Descripcion").Value.ToString().ToLower(), 1, MC)
                    Else
                        Descripcion = Mid(CajaVentas.DataGrid1.Rows(I).Cells("Descripcion").Value.ToString().ToLower(), 1, MC)
                    End If

                    Cantidad = CDec(CajaVentas.DataGrid1.Rows(I).Cells("Cantidad").Value.ToString())

                    PNSIVA = CajadbDatatable.Rows(I).Item("PrecioUnitario")

                    'Ivas
                    IVA1 = CajadbDatatable.Rows(I).Item("IVA")
                End If

                ' Same calculation as the type 1 branch of the first copy, so both copies show
                ' equal totals for the same data.
                If InicioCarga.TipoDocImpreso = 1 Then

                    e.Graphics.DrawString(Codigo, fuenteRenglon, pincelsolido, 30, posicion)
                    e.Graphics.DrawString(Descripcion, fuenteRenglon, pincelsolido, 180, posicion)
                    e.Graphics.DrawString(Cantidad, fuenteRenglon, pincelsolido, 500, posicion)
                    PrecioNeto = CDec(PNSIVA / (CDec(1) + (IVA1 / (CDec(100)))))

                    e.Graphics.DrawString(Format(PrecioNeto, "C" & CStr(InicioCarga.D)), fuenteRenglon, pincelsolido, 600, posicion)
                    PrecioNetoIva = Cantidad * PrecioNeto

                    Select Case TipoOperacion
                        Case "+"c
                            TotalNeto = TotalNeto + PrecioNetoIva
                        Case "-"c
                            TotalNeto = TotalNeto - PrecioNetoIva
                        Case "B"c
                            TotalNeto = TotalNeto - PrecioNetoIva
                        Case "C"c
                            TotalNeto = TotalNeto + PrecioNetoIva
                    End Select

                    PrecioBrutoIva = ((PNSIVA - (PNSIVA / (CDec(1) + (IVA1 / (CDec(100)))))) * Cantidad)
                    e.Graphics.DrawString(Format(PNSIVA * Cantidad, "C" & CStr(InicioCarga.D)), fuenteRenglon, pincelsolido, 700, posicion)

                    Select Case TipoOperacion
                        Case "+"c
                            TotalIVA = TotalIVA + PrecioBrutoIva
                        Case "-"c
                            TotalIVA = TotalIVA - PrecioBrutoIva
                        Case "B"c
                            TotalIVA = TotalIVA - PrecioBrutoIva
                        Case "C"c
                            TotalIVA = TotalIVA + PrecioBrutoIva
                    End Select

                    ' linea and renglon count the printed items; after a complete loop both equal
                    ' Renglones.
                    linea += 1
                    renglon += 1

                    posicion = posicion + LineHeight

                Else

                    ' Unlike the first copy, this branch handles every type other than 1,
                    ' including 0, so no item line stays blank here.
                    e.Graphics.DrawString(Codigo, fuenteRenglon, pincelsolido, 30, posicion)
                    e.Graphics.DrawString(Descripcion.ToString, fuenteRenglon, pincelsolido, 180, posicion)
                    e.Graphics.DrawString(Cantidad, fuenteRenglon, pincelsolido, 500, posicion)
                    If InicioCarga.TipoDocImpreso = 1 Then


                        PrecioNeto = CDec(PNSIVA / (CDec(1) + (IVA1 / (CDec(100)))))
                    Else
                        PrecioNeto = PNSIVA
                    End If
                    e.Graphics.DrawString(Format(PrecioNeto, "0.00"), fuenteRenglon, pincelsolido, 600, posicion)
                    ' As in the first copy, type 9 negates the quantity after it is printed, so
                    ' the amount column and the totals carry the negative sign.
                    If InicioCarga.TipoDocImpreso = 9 Then
                        Cantidad = -Cantidad
                    End If
                    PrecioNetoIva = Cantidad * PrecioNeto
                    Select Case TipoOperacion
                        Case "+"c
                            TotalNeto = TotalNeto + PrecioNetoIva
                        Case "-"c
                            TotalNeto = TotalNeto - PrecioNetoIva
                        Case "B"c
                            TotalNeto = TotalNeto - PrecioNetoIva
                        Case "C"c
                            TotalNeto = TotalNeto + PrecioNetoIva
                    End Select

                    e.Graphics.DrawString(Format(PrecioNetoIva, "0.00"), fuenteRenglon, pincelsolido, 700, posicion)

                    PrecioBrutoIva = ((PNSIVA - (PNSIVA / (CDec(1) + (IVA1 / (CDec(100)))))) * Cantidad)

                    Select Case TipoOperacion
                        Case "+"c
                            TotalIVA = TotalIVA + PrecioBrutoIva
                        Case "-"c
                            TotalIVA = TotalIVA - PrecioBrutoIva
                        Case "B"c
                            TotalIVA = TotalIVA - PrecioBrutoIva
                        Case "C"c
                            TotalIVA = TotalIVA + PrecioBrutoIva
                    End Select

                    linea += 1
                    renglon += 1

                    posicion = posicion + LineHeight

                End If

            Next I 'fin renglon

            ' Pads the remaining reserved rows so the totals land a fixed distance below the first
            ' item. With Offset 15 and 4 items, the loop moved 4 lines, this adds 13 and the next
            ' line adds 5: 22 lines in all, which is Offset + 7 for any item count.
            posicion = posicion + LineHeight * (Offset - Renglones + 2)
            posicion = posicion + LineHeight * 5 ' variable posicion contiene coordnadapara imprimir el TOTAL

            'Imprimo el total de la factura
            e.Graphics.DrawString(Format(TotalNeto, "C" & CStr(InicioCarga.D)), fuenteEncabezado, pincelsolido, 10, posicion)
            If InicioCarga.TipoDocImpreso = 1 Then
                e.Graphics.DrawString(Format(TotalIVA, "C" & CStr(InicioCarga.D)), fuenteEncabezado, pincelsolido, 400, posicion)
                e.Graphics.DrawString(Format(TotalNeto + TotalIVA, "C" & CStr(InicioCarga.D)), fuenteEncabezado, pincelsolido, 700, posicion)
            Else
                e.Graphics.DrawString(Format(TotalNeto, "C" & CStr(InicioCarga.D)), fuenteEncabezado, pincelsolido, 700, posicion)
            End If


            ' Zeroed so the next call, which sums into the same fields, starts from nothing.
            TotalNeto = 0
            TotalIVA = 0


            posicion = posicion + LineHeight * 2

            e.Graphics.DrawString("proveedor.example", fuente, pincelsolido, Width - 150, posicion)

        Catch ex As Exception
            ' Same handling as for the first copy; because this Catch does not rethrow, the fonts
            ' and brush below are still disposed.
            TotalNeto = 0
            TotalIVA = 0
            e.HasMorePages = False
            MsgBox(ex.Message)
        End Try
        ' The drawing objects are created once per call and released here after both copies;
        ' exceptions caught in either Try still reach this point.
        fuenteEncabezado.Dispose()
        pincelsolido.Dispose()
        fuenteRenglon.Dispose()
        fuente.Dispose()
        fuenteTitulos.Dispose()
        fuentetotal.Dispose()
        strFormat.Dispose()
        'Fin Segunda Parte 


#End Region


    End Sub
#End Region

End Class
