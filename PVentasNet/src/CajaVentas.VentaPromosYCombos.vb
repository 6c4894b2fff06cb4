' Handles a sale entered at the cash register. It reads a barcode and looks the article up in the
' article table, and it prices it from the selected price list, the dollar rate and the zone
' percentage. It fills the on-screen item buffers and then commits the line through CargarVenta.
' Codes of 13 characters that start with the configured scale prefix are read as scale labels,
' with an embedded price or weight. An active combo makes Venta loop a second time for the linked
' product, with BuscarCombo driving the shared Primero/ultimo/Combo flags. BuscarPromo can then
' lower the percentage applied to the item.
Imports System.Data.OleDb
Imports JRBtnNets.Interfases
Imports JRBtnNets.JRBtnNet
Imports JRBtnNets.JRTxbxNet
Imports System.IO.Ports
Imports System.Drawing.Text
Imports System.Xml.XPath
Imports System.Drawing.Printing

Partial Friend Class CajaVentas
    Inherits System.Windows.Forms.Form

#Region "FUNCIONES"
    ''' <summary>
    ''' Runs one entry cycle, or two for a combo. Every early Exit Sub leaves the item in the
    ''' buffers with focus on the field the cashier must fill, so pressing Enter again resumes
    ''' through the first lines below.
    ''' </summary>
    Public Sub Venta()
        Try
            CambiarCursor()
            ' A buffered article with no barcode and zero price is looked up again by its own
            ' code, so a line that is not yet priced gets recomputed instead of committed.
            JrBtnNet16.Texto = "" : If BuffArticulo.Text <> "" And CodigoBarras.Text = "" And Val(BuffPrecio.Text.Replace(",", ".")) = 0 Then CodigoBarras.Text = BuffCodigo.Text
            ' A buffered article with an empty barcode that still gets here was already priced
            ' manually, so it is committed as is.
            If BuffArticulo.Text <> "" And CodigoBarras.Text = "" Then CargarVenta()
            ' Combo is reset before the loop; only BuscarCombo can set it True and make the loop
            ' run again.
            Combo = False
            Do
                ' On the second pass of a combo, the linked product code stored by BuscarCombo
                ' replaces the scanned code.
                If Combo = True Then CodigoBarras.Text = AuxCodigo : JrBtnNet16.Texto = "COMBO "
                If CodigoBarras.Text <> "" Then
                    ArticulosdbDatatable.Clear()
                    ' The whole article table is reloaded on each pass, and CodBarras is set as
                    ' primary key because Rows.Find only works on a keyed table.
                    ArticulosdbAdapter.Fill(ArticulosdbDatatable)
                    ' Set the Primary Key
                    Dim columns(1) As DataColumn
                    columns(0) = ArticulosdbDatatable.Columns("CodBarras")
                    ArticulosdbDatatable.PrimaryKey = columns
                    With ArticulosdbDatatable.Rows
                        ' A 13-character code is treated as EAN-style, and possibly a scale label,
                        ' unless SelModo forces manual mode. Any other length goes through Modo =
                        ' True, where the cashier confirms price and quantity.
                        If CodigoBarras.Text.Length = 13 And SelModo = False Then
                            ' The prefix is compared trimmed, but the lookup below uses the
                            ' untrimmed Digitos length.
                            If My.Settings.UsarBalanzaImpresora = True And CodigoBarras.Text.StartsWith(Trim(Digitos)) = True Then
                                LocalBalanza = True
                            End If
                            If LocalBalanza = True Then
                                If My.Settings.BalanzaPorPrecio = True Then
                                    ' Price-embedding labels keep the article key in the first 7
                                    ' characters. If no article has that key, the full
                                    ' 13-character code is tried.
                                    ArticulosdbDataRow = .Find(CodigoBarras.Text.Substring(0, 7))
                                    If IsNothing(ArticulosdbDataRow) Then ArticulosdbDataRow = .Find(CodigoBarras.Text)
                                Else
                                    ' Weight labels use a key of prefix plus PLU digits; for
                                    ' example, prefix "20" with PLU 5 looks up the first 7
                                    ' characters.
                                    ArticulosdbDataRow = .Find(CodigoBarras.Text.Substring(0, Digitos.Length + My.Settings.PLU))
                                End If
                            Else
                                ArticulosdbDataRow = .Find(CodigoBarras.Text)
                            End If
                            Modo = False
                        Else
                            ArticulosdbDataRow = .Find(CodigoBarras.Text)
                            Modo = True
                        End If
                    End With
                    If Not IsNothing(ArticulosdbDataRow) Then
                        With ArticulosdbDataRow
                            ' For scale labels the full scanned code is kept, so the line records
                            ' the exact label, embedded value included.
                            If LocalBalanza = True Then RegCodBarras = CodigoBarras.Text Else RegCodBarras = .Item("CodBarras").ToString
                            If .Item("Imagen") Is DBNull.Value Then ImagenPic.Image = Nothing Else ImagenPic.Image = BytesAImagen(CType(.Item("Imagen"), Byte()))
                            RegSeccion = .Item("CodSeccion").ToString
                            RegRubro = .Item("CodRubro").ToString
                            RegCodMarca = .Item("CodMarca")
                            RegDescripcion = .Item("Descripcion2").ToString
                            ' Descriptions are cut to 100 characters and trimmed.
                            RegDescripcion = Trim(Mid(RegDescripcion, 1, 100))
                            RegProducto = .Item("Descripcion").ToString
                            RegProducto = Trim(Mid(RegProducto, 1, 100))
                            RegCodUnidad = .Item("CodUnidad")
                            RegUnidad = .Item("Unidad").ToString
                            ' A null content-per-unit or cost becomes 0, and a null ArticuloActivo
                            ' becomes False.
                            RegContenido = IIf(IsDBNull(.Item("CantidadXUnidad")), 0, .Item("CantidadXUnidad"))
                            RegStock = .Item("Stock")
                            ' Porcentaje holds the percent of price to charge, so 100 gives 1.0
                            ' and 90 gives 0.9.
                            RegPorcentaje = (CSng(Porcentaje.Text) / 100)
                            RegCosto = IIf(IsDBNull(.Item("Costo")), 0, .Item("Costo"))
                            ' With prices kept in dollars, cost is converted with the configured
                            ' rate.
                            If My.Settings.PreciosEnDolares = True Then RegCosto = RegCosto * My.Settings.USADolares
                            RegActivo = IIf(IsDBNull(.Item("ArticuloActivo")), False, .Item("ArticuloActivo"))
                            ' PRECIOS EN LISTAS BIEN IMPORTANTE (!)
                            Select Case ListaPrecios.SelectedIndex
                                ' The selected list picks which price column is read, and a null
                                ' price becomes 0.
                                Case 0
                                    If Not IsDBNull(.Item("PrecioFactura")) Then RegPrecioLista = .Item("PrecioFactura") Else RegPrecioLista = 0
                                Case 1
                                    If Not IsDBNull(.Item("PrecioFactura2")) Then RegPrecioLista = .Item("PrecioFactura2") Else RegPrecioLista = 0
                                Case 2
                                    If Not IsDBNull(.Item("PrecioFactura3")) Then RegPrecioLista = .Item("PrecioFactura3") Else RegPrecioLista = 0
                                ' No selection (index -1) or any other index falls back to the
                                ' first list.
                                Case Else
                                    If Not IsDBNull(.Item("PrecioFactura")) Then RegPrecioLista = .Item("PrecioFactura") Else RegPrecioLista = 0
                            End Select
                            If LocalBalanza = True Then
                                If My.Settings.BalanzaPorPrecio = True Then
                                    ' Price-embedding label with a list price: the embedded amount
                                    ' is divided by the unit price to get the quantity. For
                                    ' example, embedded 045,50 with a unit price of 91 gives a
                                    ' quantity of 0.5.
                                    If CDec(Format(RegPrecioLista, "N" & D)) > 0 Then
                                        RegPrecioUnitario = CDec(Format(RegPrecioLista, "N" & D))
                                        If My.Settings.PreciosEnDolares = True Then RegPrecioUnitario = RegPrecioUnitario * My.Settings.USADolares
                                        ' PorcentajeZona has spaces turned into zeros and comma
                                        ' into dot for Val, so "10,5" gives a factor of 1.105.
                                        RegPrecioUnitario = RegPrecioUnitario * (1 + CDbl(Val(My.Settings.PorcentajeZona.Replace(" ", "0").Replace(",", "."))) / 100)
                                        ' The three integer digits at position 7 and two decimals
                                        ' at position 10 are joined with a comma. CDbl then relies
                                        ' on a culture whose decimal separator is a comma.
                                        RegCantidad = CDec(Format(CDbl(CodigoBarras.Text.Substring(7, 3) + "," + CodigoBarras.Text.Substring(10, 2)), "0.0##")) / RegPrecioUnitario
                                        BuffCantidad.Text = Format(RegCantidad, "0.0##")
                                    Else
                                        ' Without a list price, the embedded amount itself becomes
                                        ' the unit price.
                                        RegPrecioUnitario = CDec(Format(CDbl(CodigoBarras.Text.Substring(7, 3) + "," + CodigoBarras.Text.Substring(10, 2)), "N" & D))
                                        If My.Settings.PreciosEnDolares = True Then RegPrecioUnitario = RegPrecioUnitario * My.Settings.USADolares
                                        RegPrecioUnitario = RegPrecioUnitario * (1 + CDbl(Val(My.Settings.PorcentajeZona.Replace(" ", "0").Replace(",", "."))) / 100)
                                    End If
                                Else
                                    RegPrecioUnitario = CDec(Format(RegPrecioLista, "N" & D))
                                    If My.Settings.PreciosEnDolares = True Then RegPrecioUnitario = RegPrecioUnitario * My.Settings.USADolares
                                    RegPrecioUnitario = RegPrecioUnitario * (1 + CDbl(Val(My.Settings.PorcentajeZona.Replace(" ", "0").Replace(",", "."))) / 100)
                                    ' Weight label: CantEnteros integer digits and CantDecimales
                                    ' decimals follow the prefix and PLU. With prefix "20", PLU 5,
                                    ' 2 integers and 3 decimals, digits "01" and "250" give a
                                    ' quantity of 1.25.
                                    RegCantidad = CDec(Format(CDbl(CodigoBarras.Text.Substring(Digitos.Length + My.Settings.PLU, My.Settings.CantEnteros) + "," + CodigoBarras.Text.Substring(Digitos.Length + My.Settings.PLU + My.Settings.CantEnteros, My.Settings.CantDecimales)), "0.###"))
                                    BuffCantidad.Text = Format(RegCantidad, "0.###")
                                End If
                            Else
                                RegPrecioUnitario = CDec(Format(RegPrecioLista, "N" & D))
                                If My.Settings.PreciosEnDolares = True Then RegPrecioUnitario = RegPrecioUnitario * My.Settings.USADolares
                                RegPrecioUnitario = RegPrecioUnitario * (1 + CDbl(Val(My.Settings.PorcentajeZona.Replace(" ", "0").Replace(",", "."))) / 100)
                            End If
                            RegIVA = .Item("IVA")
                            If My.Settings.BalanzaPorPrecio = True Then
                                ' Both branches apply the Porcentaje percent to the unit price and
                                ' round to D decimals; 200 at 90% gives 180.
                                RegPrecioVenta = CDec(Format(CDbl(RegPrecioUnitario) * CDbl(Porcentaje.Text) / 100, "N" & D))
                            Else
                                RegPrecioVenta = CDec(Format(CDbl(RegPrecioUnitario) * CDbl(Porcentaje.Text) / 100, "N" & D))
                            End If
                            RegTipoFactura = TipoFacturaImpresionItem
                            ' The operation is stored as the first character of the selected item,
                            ' for example "+" from "+ SUMA ÍTEM".
                            RegCodOperacion = UCase(CodigoOperacion.SelectedItem.ToString.Substring(0, 1))
                            ' Manual mode shows the article and stops at the price fields. Expired
                            ' or unpriced articles exit before the rest of the checks.
                            If Modo = True Then
                                BuffArticulo.Text = .Item("Descripcion2")
                                BuffStock.Text = .Item("Stock")
                                BuffUnidad.Text = .Item("Unidad")
                                BuffContenido.Text = IIf(IsDBNull(.Item("CantidadXUnidad")), 0, .Item("CantidadXUnidad"))
                                ' The shown price per unit is the list price with the zone factor,
                                ' rounded, then times the dollar rate when prices are in dollars,
                                ' or times 1 otherwise.
                                BuffPrecioUnidad.Text = CDec(Format(CDbl(RegPrecioLista) * (1 + CDbl(Val(My.Settings.PorcentajeZona.Replace(" ", "0").Replace(",", "."))) / 100), "N" & D)) * CDec(IIf(My.Settings.PreciosEnDolares = True, My.Settings.USADolares, 1).ToString)
                                BuffPrecioUnidad.Text = Format(CDec(BuffPrecioUnidad.Text), "N" & D)
                                BuffPrecio.Text = Format(CDec(RegPrecioVenta), "N" & D)
                                BuffCodigo.Text = RegCodBarras
                                ' An article whose expiry date is today or earlier is not loaded;
                                ' the cycle ends with a warning and two beeps.
                                If Not IsDBNull(.Item("Fecha Caducidad")) Then
                                    If CDate(.Item("Fecha Caducidad")) <= Now Then
                                        JrBtnNet16.Texto = "¡Producto Vencido!"
                                        For i = 1 To 2
                                            Console.Beep(2765 + 315, 100)
                                        Next
                                        Exit Sub
                                    End If
                                End If
                                If RegPrecioUnitario = 0 Then
                                    BuffPrecioUnidad.Focus()
                                    JrBtnNet16.Texto = "¡Ingrese Precio X unidad y Cantidad!"
                                    For i = 1 To 2
                                        Console.Beep(1560 + 200, 100)
                                    Next
                                    Media.SystemSounds.Asterisk.Play()
                                    Exit Sub
                                End If
                                BuffPrecio.Focus()
                            Else
                                BuffArticulo.Text = .Item("Descripcion2")
                                BuffStock.Text = .Item("Stock")
                                BuffUnidad.Text = .Item("Unidad")
                                BuffContenido.Text = IIf(IsDBNull(.Item("CantidadXUnidad")), 0, .Item("CantidadXUnidad"))
                                ' For a scale label the unit field shows the sale price. Otherwise
                                ' the quantity typed in BuffCantidad multiplies the sale price.
                                If LocalBalanza = True Then
                                    BuffPrecioUnidad.Text = Format(RegPrecioVenta, "N" & D)
                                Else
                                    RegCantidad = BuffCantidad.Text : RegPrecioVenta = CDec(Format(RegPrecioVenta * RegCantidad, "N" & D)) : BuffPrecioUnidad.Text = Format(RegPrecioUnitario, "N" & D)
                                End If
                                If LocalBalanza = True Then
                                    If My.Settings.BalanzaPorPrecio = True Then
                                        ' A price-embedding label charges exactly the embedded
                                        ' amount, while a weight label charges unit price times
                                        ' the decoded weight.
                                        BuffPrecio.Text = CDec(Format(CDbl(CodigoBarras.Text.Substring(7, 3) + "," + CodigoBarras.Text.Substring(10, 2)), "N" & D))
                                        RegPrecioVenta = Format(CDbl(CodigoBarras.Text.Substring(7, 3) + "," + CodigoBarras.Text.Substring(10, 2)), "N" & D)
                                    Else
                                        BuffPrecio.Text = Format((CDec(RegPrecioUnitario) * RegCantidad), "N" & D)
                                        RegPrecioVenta = CDec(CDec(RegPrecioUnitario) * RegCantidad)
                                    End If
                                Else
                                    BuffPrecio.Text = Format(RegPrecioVenta, "N" & D)
                                End If
                                ' The scale flag is cleared here so the next scan starts without
                                ' it.
                                LocalBalanza = False
                                BuffCodigo.Text = RegCodBarras
                            End If
                            JrBtnNet16.Texto = ""
                            ' BuscarCombo may also overwrite CodigoBarras, RegCantidad and the Aux
                            ' values used just below.
                            If CombosActivo = True Then Combo = BuscarCombo(CodigoBarras.Text)
                            ' First product of a combo: it gets the combo quantity at
                            ' AuxPrecioxUnidad, which BuscarCombo sets to 0.
                            If Primero = True And Combo = True Then
                                BuffPrecioUnidad.Text = Format(AuxPrecioxUnidad, "N" & D)
                                RegPrecioUnitario = AuxPrecioxUnidad
                                BuffCantidad.Text = AuxCantidad
                                RegCantidad = AuxCantidad
                                JrBtnNet16.Texto = "COMBO "
                            End If
                            ' Linked product after a combo ends: it carries the whole combo price.
                            ' For example, a combo of 2 of A plus 1 of B at 150 gives A ×2 at 0
                            ' and B ×1 at 150. Both flags are then cleared.
                            If ultimo = True And Combo = False Then
                                BuffPrecioUnidad.Text = Format(AuxPrecioFinal, "N" & D)
                                RegPrecioUnitario = AuxPrecioFinal
                                BuffCantidad.Text = AuxCantidadAdi
                                RegCantidad = AuxCantidadAdi
                                JrBtnNet16.Texto = "COMBO "
                                ultimo = False : Primero = False
                            End If
                            ' A promotion changes Porcentaje and RegPorcentaje after the price
                            ' above was already computed.
                            If PromosActivo = True Then
                                If BuscarPromo(BuffCodigo.Text) = True Then JrBtnNet16.Texto &= "PROMO " & Descuento & "% de descuento "
                            End If
                            ' With PararEnPrecios checked, every article waits for the cashier to
                            ' type the price and quantity.
                            If PararEnPrecios.Checked = True Then
                                BuffPrecioUnidad.Focus()
                                JrBtnNet16.Texto &= "¡Agregar precio!, ingrese PxU , Cantidad y luego Enter"
                                For i = 1 To 3
                                    Console.Beep(1560 + 200, 100)
                                Next
                                Media.SystemSounds.Exclamation.Play()
                                Exit Sub
                            End If
                            ' A zero price stops the cycle, except for the first combo product,
                            ' which is meant to be 0.
                            If Primero = False And RegPrecioUnitario = 0 Then
                                BuffPrecioUnidad.Focus()
                                JrBtnNet16.Texto &= "¡Artículo sin precio en Lista " & ListaPrecios.SelectedIndex + 1 & "! para forzar, ingrese PxU , Cantidad y luego Enter"
                                For i = 1 To 3
                                    Console.Beep(1320, 100)
                                Next
                                Media.SystemSounds.Exclamation.Play()
                                Exit Sub
                            End If
                            ' When ArticuloActivo is set, the quantity comes from the scale
                            ' (network or serial), or from the cashier when no scale is in use. A
                            ' failed scale read leaves focus on the quantity field.
                            If RegActivo = True Then
                                If My.Settings.UsarBalanza = True Then
                                    If My.Settings.BalanzaPuertoRED Then
                                        If Not LeeBalanzaRED() Then
                                            BuffCantidad.Focus() : Exit Sub
                                        End If
                                    Else
                                        If Not LeeBalanzaSerie() Then
                                            BuffCantidad.Focus() : Exit Sub
                                        End If
                                    End If
                                    JrBtnNet16.Texto &= "Artículo a Granel Por Balanza"
                                Else
                                    BuffCantidad.Focus()
                                    JrBtnNet16.Texto &= "Artículo a Granel ¡Ingrese Cantidad!"
                                    For i = 1 To 2
                                        Console.Beep(1320, 100)
                                    Next
                                    Media.SystemSounds.Beep.Play()
                                    Exit Sub
                                End If
                            End If
                        End With
                        ' Commits the line built from the Reg* values and buffers.
                        CargarVenta()
                        If LocalBalanza = True Then
                            CodigoBarras.Text = ""
                            BuffArticulo.Text = ""
                            BuffStock.Text = ""
                            BuffPrecioUnidad.Text = ""
                            BuffPrecio.Text = ""
                            BuffUnidad.Text = ""
                            BuffContenido.Text = ""
                            BuffCodigo.Text = ""
                            Porcentaje.Text = 100
                            CodigoOperacion.Text = "+ SUMA ÍTEM"
                        End If
                    Else
                        ' Unknown code: the buffers and percentage are reset, and the article
                        ' search is opened so the cashier can pick one.
                        CodigoBarras.SelectAll()
                        BuffArticulo.Text = ""
                        BuffStock.Text = ""
                        BuffPrecioUnidad.Text = ""
                        BuffPrecio.Text = ""
                        BuffUnidad.Text = ""
                        BuffContenido.Text = ""
                        BuffCodigo.Text = ""
                        Porcentaje.Text = 100
                        CodigoOperacion.Text = "+ SUMA ÍTEM"
                        BotArticulos_Click(BotArticulos, New EventArgs)
                    End If
                End If
            Loop While Combo = True
            ' Called after the loop and also on an exception; the exception message is then shown.
            MOk()
        Catch exp As Exception
            MOk()
            MsgBox(exp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when a promotion for the code is valid today, taking the first matching row. It
    ''' sets Descuento, and a discount of 15 gives Porcentaje 85 and RegPorcentaje 0.85.
    ''' </summary>
    Public Function BuscarPromo(ByVal Codigo As String) As Boolean
        ' Today's date is embedded as an #MM/dd/yyyy# literal, while the product code is passed as
        ' the positional ? parameter. A null code is sent as an empty string.
        Dim dataAdapter As New OleDbDataAdapter("Select * from Promociones where [Fecha Desde]<=#" & Format(Now, "MM/dd/yyyy") & "# and [Fecha Hasta]>=#" & Format(Now, "MM/dd/yyyy") & "# and CodProducto=?", dbConnection)
        dataAdapter.SelectCommand.Parameters.AddWithValue("@CodProducto", If(Codigo, ""))
        Dim dataTable As New DataTable
        dataTable.Clear()
        dataAdapter.Fill(dataTable)
        If dataTable.Rows.Count > 0 Then
            BuscarPromo = True
            Descuento = dataTable.Rows(0).Item("Descuento")
            Porcentaje.Text = 100 - CDec(dataTable.Rows(0).Item("Descuento"))
            RegPorcentaje = 1 - (CSng(dataTable.Rows(0).Item("Descuento")) / 100)
        Else
            BuscarPromo = False
        End If
    End Function
    ''' <summary>
    ''' Works as a small state machine over Primero and ultimo. The first hit on a scanned product
    ''' starts a combo. A later miss ends it and sets ultimo so Venta prices the linked product. A
    ''' further hit while Primero is set chains into another combo.
    ''' </summary>
    Public Function BuscarCombo(ByVal Codigo As String) As Boolean
        Dim dataAdapter As New OleDbDataAdapter("Select * from Combos where [Fecha Desde]<=#" & Format(Now, "MM/dd/yyyy") & "# and [Fecha Hasta]>=#" & Format(Now, "MM/dd/yyyy") & "# and CodProducto=?", dbConnection)
        dataAdapter.SelectCommand.Parameters.AddWithValue("@CodProducto", If(Codigo, ""))
        Dim dataTable As New DataTable
        dataTable.Clear()
        dataAdapter.Fill(dataTable)
        ' A new combo starts only when no combo is in progress. The first row's linked product,
        ' quantities and final price are stored for the second pass.
        If dataTable.Rows.Count > 0 And Primero = False And ultimo = False Then
            Primero = True
            BuscarCombo = True
            CodigoBarras.Text = dataTable.Rows(0).Item("CodProducto")
            RegCantidad = dataTable.Rows(0).Item("CantProd")
            AuxPrecioxUnidad = 0
            AuxCodigo = dataTable.Rows(0).Item("CodProdAd")
            AuxCantidad = dataTable.Rows(0).Item("CantProd")
            AuxCantidadAdi = dataTable.Rows(0).Item("CantProdAd")
            ' The final price is read by column position 8, so it depends on the column order of
            ' Combos.
            AuxPrecioFinal = dataTable.Rows(0).Item(8)
        ElseIf dataTable.Rows.Count = 0 And Primero = True Then
            BuscarCombo = False : Primero = False : ultimo = True : Combo = False
        ElseIf Primero = True Then
            BuscarCombo = True
            CodigoBarras.Text = dataTable.Rows(0).Item("CodProducto")
            RegCantidad = dataTable.Rows(0).Item("CantProd")
            AuxPrecioxUnidad = 0
            AuxCodigo = dataTable.Rows(0).Item("CodProdAd")
            AuxCantidad = dataTable.Rows(0).Item("CantProd")
            AuxCantidadAdi = dataTable.Rows(0).Item("CantProdAd")
            AuxPrecioFinal = dataTable.Rows(0).Item(8)
        End If
    End Function
#End Region

#Region "PROCEDIMIENTOS"
    ''' <summary>
    ''' Selecting all on click lets a new percentage be typed over the old one.
    ''' </summary>
    Private Sub Porcentaje_MouseClick(sender As Object, e As MouseEventArgs) Handles Porcentaje.MouseClick
        Porcentaje.SelectAll()
    End Sub
#End Region

End Class
