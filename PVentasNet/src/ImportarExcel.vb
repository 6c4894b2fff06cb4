Imports System.Data.OleDb

Partial Public Class ImportarExcel

    ''' <summary>
    ''' Counts articles inserted by Transferir_Click. Neither this nor Mn is reset in the shown
    ''' code, so both totals keep growing across repeated imports on the same form.
    ''' </summary>
    Dim N As Integer = 0
    ''' <summary>
    ''' Counts rows whose final article insert threw an exception. It is shown in the caption next
    ''' to N.
    ''' </summary>
    Dim Mn As Integer = 0

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    ''' <summary>
    ''' Walks the grid rows in order. For each row it builds the article fields, skips codes already
    ''' in Articulos, then resolves or creates its Seccion, Rubro and Marca rows so their codes
    ''' exist before the article insert. Progress and per-row status go to the form caption, and
    ''' DoEvents repaints it between steps. Mensaje holds the current row's status and is cleared at
    ''' the start of each row. Mensaje2 keeps the last insert summary across rows.
    ''' </summary>
    Private Sub Transferir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Transferir.Click
        CambiarCursor()
        Try
            Dim Mensaje As String = ""
            Dim Mensaje2 As String = ""
            Dim Descripcion As String = ""
            Dim CodigoBarra As String = ""
            Dim Seccion As String = ""
            Dim Rubro As String = ""
            Dim Marca As String = ""
            Dim CodRubro As Integer
            Dim CodMarca As Integer
            Dim Costo, PrecioUnitario As Decimal
            Dim CodSeccion As Integer

            Dim obs1 As String = ""
            Dim obs2 As String = ""

            Dim DbDataAdapter As OleDbDataAdapter
            Dim DbDataTable As DataTable

            ' Ensures an Envases row with Codigo 1 exists, because every article inserted below
            ' uses CodEnvase 1. If the insert throws, for example because that row is already
            ' there, the error is swallowed and the connection is closed, so the import still
            ' runs. The CodMarca computed here is always replaced at the marca step before any
            ' article insert uses it.
            Try
                Dim DbCommand As OleDbCommand
                DbCommand = New OleDbCommand
                DbCommand.CommandText = "INSERT INTO Envases (Codigo, Envase, Observaciones) VALUES (?, ?, ?)"
                CodMarca = Val(UltimoCodigoDeMarca())
                DbCommand.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = 1
                DbCommand.Parameters.Add("@Envase", OleDbType.WChar, 30).Value = "General"
                DbCommand.Parameters.Add("@Obs", OleDbType.WChar, 20).Value = DBNull.Value
                DbCommand.Connection = dbConnection
                dbConnection.Open()
                DbCommand.ExecuteNonQuery()
                dbConnection.Close()
            Catch ex As Exception
                dbConnection.Close()
            End Try


            ' The upper bound RowCount - 2 leaves out the grid's last row. With a 5-row grid, x
            ' runs 0 to 3, and the caption reads "0 de 3" while the first row is processed.
            For x As Integer = 0 To DataGridView1.RowCount - 2
                Me.Text = "importar Articulos desde Excel. Articulos Importados: " & x & " de " & DataGridView1.RowCount - 2 & Mensaje2 & Mensaje
                DoEvents()
                Mensaje = ""
                ' If the cell's Value is Nothing, ToString raises here, outside the per-row Try.
                ' The outer Catch then ends the whole import rather than just this row.
                If DataGridView1.Rows(x).Cells(0).Value.ToString <> "" Then
                    ' Any exception while reading or converting this row's cells marks it " Error
                    ' !" and skips to the next row; nothing is written for it. Mid keeps at most
                    ' 13, 60, 60 and 255 characters of each text before trimming.
                    Try
                        'Cod de Barra
                        CodigoBarra = Trim(Mid(DataGridView1.Rows(x).Cells(0).Value.ToString, 1, 13))
                        'Rubro
                        Rubro = Trim(Mid(DataGridView1.Rows(x).Cells(1).Value.ToString, 1, 60))
                        'Marca
                        Marca = Trim(Mid(DataGridView1.Rows(x).Cells(2).Value.ToString, 1, 60))
                        'Descripcion
                        Descripcion = Trim(Mid(DataGridView1.Rows(x).Cells(3).Value.ToString.Replace("'", """"), 1, 255))
                        ' The size and unit cells get a leading space so they can be appended
                        ' straight onto the description. Apostrophes are turned into double
                        ' quotes.
                        obs1 = " " & Trim(Mid(DataGridView1.Rows(x).Cells(4).Value.ToString.Replace("'", """"), 1, 255))
                        obs2 = " " & Trim(Mid(DataGridView1.Rows(x).Cells(5).Value.ToString.Replace("'", """"), 1, 255))
                        ' Val skips the leading space, so a size cell of 1 suppresses both extras.
                        ' "Codo 90°" with " 100" and " mm" becomes "Codo 90° 100 mm", but with "
                        ' 1" it stays "Codo 90°".
                        If Val(obs1) <> 1 Then
                            Descripcion += obs1 & obs2
                        End If

                        'Costo
                        Costo = DataGridView1.Rows(x).Cells(6).Value
                        'Precio
                        PrecioUnitario = DataGridView1.Rows(x).Cells(7).Value
                        ' A code cell holding only spaces passes the check above but trims to
                        ' empty. The code is then generated from the highest stored code, which
                        ' may ask the user questions.
                        If CodigoBarra = "" Then
                            CodigoBarra = UltimoCodigoDeArticulo()
                        End If
                        ' The section comes from the form's text boxes, not the sheet, so every
                        ' row gets the same section. Non-numeric text in CodigoSeccionExcel makes
                        ' this conversion throw, and the row is skipped.
                        CodSeccion = CodigoSeccionExcel.Text
                        Seccion = Trim(SeccionExcel.Text)
                    Catch ex As Exception
                        Mensaje = " Error !"
                        Me.Text = "importar Articulos desde Excel. Articulos Importados: " & x & " de " & DataGridView1.RowCount - 2 & Mensaje2 & Mensaje
                        DoEvents()
                        dbConnection.Close()
                        Continue For
                    End Try

                    ' A stored article with the same code and description counts as already
                    ' imported, and the row is left alone.
                    DbDataAdapter = New OleDbDataAdapter("Select * from Articulos  where CodBarras=? and  Descripcion=? order by CodBarras", dbConnection)
                    DbDataAdapter.SelectCommand.Parameters.AddWithValue("@CodBarras", CodigoBarra)
                    DbDataAdapter.SelectCommand.Parameters.AddWithValue("@Descripcion", Descripcion)
                    DbDataTable = New DataTable
                    DbDataAdapter.Fill(DbDataTable)
                    Mensaje = ""
                    If DbDataTable.Rows.Count > 0 Then
                        Mensaje = " el artículo ya existe!"
                        Me.Text = "importar Articulos desde Excel. Articulos Importados: " & x & " de " & DataGridView1.RowCount - 2 & Mensaje2 & Mensaje
                        DoEvents()
                    Else
                        ' The code is taken by an article with a different description. This
                        ' branch only reports it; no Seccion, Rubro, Marca or Articulos insert
                        ' runs for this row.
                        DbDataAdapter = New OleDbDataAdapter("Select * from Articulos  where CodBarras=?  order by CodBarras", dbConnection)
                        DbDataAdapter.SelectCommand.Parameters.AddWithValue("@CodBarras", CodigoBarra)
                        DbDataTable = New DataTable
                        DbDataAdapter.Fill(DbDataTable)
                        If DbDataTable.Rows.Count > 0 Then
                            Mensaje = " el Código ya existe!"
                            Me.Text = "importar Articulos desde Excel. Articulos Importados: " & x & " de " & DataGridView1.RowCount - 2 & Mensaje2 & Mensaje
                            DoEvents()
                            CodigoBarra = CodigoBarra & "B"
                        Else
                            ' A missing section is created using the code typed on the form; an
                            ' existing one supplies its stored Codigo. Unlike rubro and marca, a
                            ' failure here does not skip the row, so CodSeccion keeps the form
                            ' value.
                            Try
                                'Verificando la SeCCION 
                                DbDataAdapter = New OleDbDataAdapter("Select Codigo from Secciones  where Seccion=? order by Seccion", dbConnection)
                                DbDataAdapter.SelectCommand.Parameters.AddWithValue("@Seccion", Seccion)
                                DbDataTable = New DataTable
                                DbDataAdapter.Fill(DbDataTable)
                                If DbDataTable.Rows.Count = 0 Then
                                    Dim DbCommand As OleDbCommand
                                    DbCommand = New OleDbCommand
                                    DbCommand.CommandText = "INSERT INTO Secciones (Codigo, Seccion, Observaciones) VALUES (?, ?, ?)"
                                    With DbCommand.Parameters
                                        .Add("@Codigo", OleDbType.SmallInt).Value = Val(CodSeccion)
                                        .Add("@Seccion", OleDbType.WChar, 30).Value = Trim(Seccion)
                                        .Add("@Obs", OleDbType.WChar, 20).Value = DBNull.Value
                                    End With
                                    DbCommand.Connection = dbConnection
                                    dbConnection.Open()
                                    DbCommand.ExecuteNonQuery()
                                    dbConnection.Close()
                                    Mensaje = " Cargando Seccion"
                                    Me.Text = "importar Articulos desde Excel. Articulos Importados: " & x & " de " & DataGridView1.RowCount - 2 & Mensaje2 & Mensaje
                                    DoEvents()
                                Else
                                    ' When several sections share the name, the first returned
                                    ' row's Codigo is used.
                                    CodSeccion = DbDataTable.Rows(0)(0)
                                End If
                            Catch ex As Exception
                                Mensaje = " Error registro duplicado en secciones!"
                                Me.Text = "importar Articulos desde Excel. Articulos Importados: " & x & " de " & DataGridView1.RowCount - 2 & Mensaje2 & Mensaje
                                DoEvents()
                                dbConnection.Close()
                            End Try

                            ' A missing rubro is created with the next free code from
                            ' UltimoCodigoDeRubro. Any failure reports ex.Message and skips the
                            ' article, so it is never inserted with a stale CodRubro.
                            Try
                                'Verificando el Rubro
                                DbDataAdapter = New OleDbDataAdapter("Select * from Rubros  where Rubro=? order by Rubro", dbConnection)
                                DbDataAdapter.SelectCommand.Parameters.AddWithValue("@Rubro", Rubro)
                                DbDataTable = New DataTable
                                DbDataAdapter.Fill(DbDataTable)
                                If DbDataTable.Rows.Count = 0 Then
                                    Dim DbCommand As OleDbCommand
                                    DbCommand = New OleDbCommand
                                    DbCommand.CommandText = "INSERT INTO Rubros (Codigo, Rubro, Observaciones) VALUES (?, ?, ?)"
                                    ' The max-plus-one code is read and then inserted as two
                                    ' separate steps. Nothing reserves the number in between.
                                    CodRubro = Val(UltimoCodigoDeRubro())
                                    DbCommand.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(CodRubro)
                                    DbCommand.Parameters.Add("@Rubro", OleDbType.WChar, 60).Value = Rubro
                                    DbCommand.Parameters.Add("@Obs", OleDbType.WChar, 20).Value = DBNull.Value
                                    DbCommand.Connection = dbConnection
                                    dbConnection.Open()
                                    DbCommand.ExecuteNonQuery()
                                    dbConnection.Close()
                                    Mensaje = " Cargando Rubro"
                                    Me.Text = "importar Articulos desde Excel. Articulos Importados: " & x & " de " & DataGridView1.RowCount - 2 & Mensaje2 & Mensaje
                                    DoEvents()
                                Else
                                    CodRubro = DbDataTable.Rows(0)(0)
                                End If
                            Catch ex As Exception
                                Mensaje = " Error en rubros: " & ex.Message
                                Me.Text = "importar Articulos desde Excel. Articulos Importados: " & x & " de " & DataGridView1.RowCount - 2 & Mensaje2 & Mensaje
                                DoEvents()
                                dbConnection.Close()
                                Continue For
                            End Try

                            ' Same pattern as rubro: lookup by name, otherwise insert with the
                            ' next code from UltimoCodigoDeMarca. A failure skips the row.
                            Try

                                'Verificando la marca 
                                DbDataAdapter = New OleDbDataAdapter("Select Codigo from Marcas  where Marca=? order by Marca", dbConnection)
                                DbDataAdapter.SelectCommand.Parameters.AddWithValue("@Marca", Marca)
                                DbDataTable = New DataTable
                                DbDataAdapter.Fill(DbDataTable)
                                If DbDataTable.Rows.Count = 0 Then
                                    Dim DbCommand As OleDbCommand
                                    DbCommand = New OleDbCommand
                                    DbCommand.CommandText = "INSERT INTO Marcas (Codigo, Marca, Observaciones) VALUES (?, ?, ?)"
                                    CodMarca = Val(UltimoCodigoDeMarca())
                                    DbCommand.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = CodMarca
                                    DbCommand.Parameters.Add("@Marca", OleDbType.WChar, 60).Value = Marca
                                    DbCommand.Parameters.Add("@Obs", OleDbType.WChar, 20).Value = DBNull.Value
                                    DbCommand.Connection = dbConnection
                                    dbConnection.Open()
                                    DbCommand.ExecuteNonQuery()
                                    dbConnection.Close()
                                    Mensaje = " Cargando Marcas"
                                    Me.Text = "importar Articulos desde Excel. Articulos Importados: " & x & " de " & DataGridView1.RowCount - 2 & Mensaje2 & Mensaje
                                    DoEvents()
                                Else
                                    CodMarca = DbDataTable.Rows(0)(0)
                                End If
                            Catch ex As Exception
                                Mensaje = " Error registro duplicado en marcas!"
                                Me.Text = "importar Articulos desde Excel. Articulos Importados: " & x & " de " & DataGridView1.RowCount - 2 & Mensaje2 & Mensaje
                                DoEvents()
                                dbConnection.Close()
                                Continue For
                            End Try

                            ' Checks the code again just before inserting, so a row is only added
                            ' when no article with that CodBarras exists.
                            Try
                                DbDataAdapter = New OleDbDataAdapter("Select * from Articulos  where CodBarras=? order by CodBarras", dbConnection)
                                DbDataAdapter.SelectCommand.Parameters.AddWithValue("@CodBarras", CodigoBarra)
                                DbDataTable = New DataTable
                                DbDataAdapter.Fill(DbDataTable)
                                If DbDataTable.Rows.Count = 0 Then
                                    Dim DbCommand As OleDbCommand
                                    DbCommand = New OleDbCommand
                                    ' Only code and description are bound parameters; the rest are
                                    ' fixed defaults written into the SQL text: unit and envase 1,
                                    ' stock 0, minimum 1, pedido 0, IVA 21, inactive. Now, Costo
                                    ' and PrecioUnitario are concatenated as text, so their format
                                    ' follows the current culture. OleDb binds ? markers by
                                    ' position, not by name, so the two AddWithValue calls must
                                    ' stay in this order.
                                    DbCommand.CommandText = "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, StockMinimo, StockPedido, FechaPedido, Costo, CantidadXUnidad, Utilidades, PrecioFactura, IVA, CodProveedor, ArticuloActivo) VALUES (?,'" & Val(CodSeccion) & "','" & Val(CodRubro) & "','" & Val(CodMarca) & "',?,'" & Val(1) & "','" & Val(1) & "','" & 0D & "','" & 1D & "','" & 0D & "','" & Now & "','" & Costo & "','" & 1D & "','" & 1D & "','" & PrecioUnitario & "','" & 21D & "','" & 0D & "'," & False & " )"
                                    DbCommand.Parameters.AddWithValue("@CodBarras", CodigoBarra)
                                    DbCommand.Parameters.AddWithValue("@Descripcion", Descripcion)
                                    DbCommand.Connection = dbConnection
                                    dbConnection.Open()
                                    DbCommand.ExecuteNonQuery()
                                    dbConnection.Close()
                                    N = N + 1
                                    Mensaje2 = " Articulo cargado Cod:" & CodigoBarra & " Cantidad Total Cargado : " & N & " Errores : " & Mn
                                    Me.Text = "importar Articulos desde Excel. Articulos Importados: " & x & " de " & DataGridView1.RowCount - 2 & Mensaje2 & Mensaje
                                    DoEvents()
                                End If

                            Catch ex As Exception
                                ' Only a failure in the final insert step raises the error count.
                                ' Earlier skipped rows are reported in the caption but not
                                ' counted.
                                Mn += 1
                                Mensaje2 = " Articulo cargado Cod:" & CodigoBarra & " Cantidad Total Cargado : " & N & " Errores : " & Mn
                                Me.Text = "importar Articulos desde Excel. Articulos Importados: " & x & " de " & DataGridView1.RowCount - 2 & Mensaje2 & Mensaje
                                DoEvents()
                                dbConnection.Close()
                            End Try
                        End If
                    End If
                End If
            Next
            ' Reached after all rows, whatever happened to each one. MOk runs on both this path
            ' and the outer Catch.
            MOk()
            MsgBox("Listo")
        Catch ex As Exception
            dbConnection.Close()
            MOk()
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns one more than the largest Rubros Codigo; MAX yields NULL on an empty table, which
    ''' maps to 1. A stored maximum of 7 gives 8. Fill opens and closes the connection itself, so
    ''' this can be called while the connection is closed.
    ''' </summary>
    Public Function UltimoCodigoDeRubro() As Integer
        Dim DbDataAdapter As OleDbDataAdapter

        DbDataAdapter = New OleDbDataAdapter("Select max(Codigo) as Cod from Rubros", dbConnection)
        Dim DbDataTable As New DataTable()
        DbDataTable.Clear()
        DbDataAdapter.Fill(DbDataTable)
        Dim Codigo As Integer

        If IsDBNull(DbDataTable.Rows(0)("Cod")) Then
            Codigo = 1
        Else
            Codigo = Val(DbDataTable.Rows(0)("Cod")) + 1
        End If
        UltimoCodigoDeRubro = Codigo
    End Function

    ''' <summary>
    ''' Same computation over Marcas: an empty table gives 1, and a maximum of 12 gives 13.
    ''' </summary>
    Public Function UltimoCodigoDeMarca() As Integer
        Dim DbDataAdapter As OleDbDataAdapter

        'Verificando la marca 
        DbDataAdapter = New OleDbDataAdapter("Select max(Codigo) as Cod from Marcas", dbConnection)
        Dim DbDataTable As New DataTable()
        DbDataTable.Clear()
        DbDataAdapter.Fill(DbDataTable)
        Dim Codigo As Integer

        If IsDBNull(DbDataTable.Rows(0)("Cod")) Then
            Codigo = 1
        Else
            Codigo = Val(DbDataTable.Rows(0)("Cod")) + 1
        End If
        UltimoCodigoDeMarca = Codigo
    End Function

    ''' <summary>
    ''' Builds a new article code by taking the first CodBarras in descending order and appending
    ''' "0". It then loops while that code is taken, asking the user before adding each further
    ''' zero. Ordering is textual, so "9" sorts above "10". A top code "A12" gives "A120", then
    ''' "A1200" after a Yes. Answering No exits the loop and returns the code that already exists.
    ''' </summary>
    Public Function UltimoCodigoDeArticulo() As String
        Dim DbDataAdapter As OleDbDataAdapter
        Try
            Dim DbDataTable As New DataTable()
            Dim Codigo As String
            DbDataAdapter = New OleDbDataAdapter("Select CodBarras from Articulos order by CodBarras Desc", dbConnection)
            DbDataAdapter.Fill(DbDataTable)
            Codigo = DbDataTable.Rows(0).Item(0) & "0"
            Do
                DbDataAdapter = New OleDbDataAdapter("Select * from Articulos  where CodBarras=? order by CodBarras", dbConnection)
                DbDataAdapter.SelectCommand.Parameters.AddWithValue("@CodBarras", Codigo)
                DbDataTable = New DataTable
                DbDataAdapter.Fill(DbDataTable)

                If DbDataTable.Rows.Count > 0 Then
                    Dim MR As MsgBoxResult = MsgBox(DbDataTable.Rows(0).Item(0).ToString & " " & "Ya existe! Agregar Ceros detras?", MsgBoxStyle.YesNo)
                    If MR = MsgBoxResult.Yes Then
                        Codigo = Codigo & "0"
                    Else
                        Exit Do
                    End If
                End If
            Loop While DbDataTable.Rows.Count <> 0
            UltimoCodigoDeArticulo = Codigo

        Catch ex As Exception
            ' Any exception, including an empty Articulos table where Rows(0) does not exist,
            ' returns this fixed fallback code after showing the message.
            UltimoCodigoDeArticulo = "XXXXXX"
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills DataGridView1 from a spreadsheet through PVentasNet.Importar.ImportarExcelAGrilla.
    ''' Transferir then reads the grid by column position.
    ''' </summary>
    Private Sub Importar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Importar.Click

        PVentasNet.Importar.ImportarExcelAGrilla(DataGridView1)

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Shows the expected sheet layout as help text. Transferir_Click reads cells 0 to 7 in this
    ''' order: code, rubro, marca, description, size, unit, cost and price.
    ''' </summary>
    Private Sub JrBtnNet15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet15.Click
        Dim M1 As String = "Para importar artículos la planilla de excel debe estar compuesta de la siguiente forma:" & vbNewLine
        Dim M2 As String = "La Hoja1 debe llamarse ARTICULOS." & vbNewLine
        Dim M3 As String = "La columna A debe contener el 'Codigo' de artículo (Alfanumérico) o 'Codigo de Barra' del Artículo (EAN13)." & vbNewLine
        Dim M4 As String = "La columna B debe contener el 'Rubro'. Ejemplo: 'Cañerias'" & vbNewLine
        Dim M5 As String = "La columna C debe contener la 'Marca' EJemplo: 'Tal' ." & vbNewLine
        Dim M6 As String = "La columna D debe contener la 'Descripcion' del Artículo ej: 'Codo 90°' " & vbNewLine
        Dim M7 As String = "La columna D debe contener la 'Tamaño o cantidad' del Artículo ej: '100' " & vbNewLine
        Dim M8 As String = "La columna D debe contener la 'Unidad de medida' del Artículo ej: 'mm' " & vbNewLine
        Dim M9 As String = "La columna E debe contener el 'Costo' del Artículo ej: '10.50' " & vbNewLine
        Dim M10 As String = "La columna D debe contener el 'Precio' del artículo '15.99' " & vbNewLine
        MsgBox(M1 & M2 & M3 & M4 & M5 & M6 & M7 & M8 & M9 & M10, MsgBoxStyle.Information, "Ayuda Artículos")
    End Sub
End Class
