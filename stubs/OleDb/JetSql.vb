' Stand-in for the Jet 4.0 engine's SQL dialect (Microsoft.Jet.OLEDB.4.0): translates the Jet
' SQL the program sends into SQLite SQL, and maps Windows paths to the files on this disk.
' Only the Jet forms the program uses: #dates#, & and string +, DELETE * / DELETE T.* FROM,
' [file;Pwd=..].[Table] (through ATTACH) with its trailing IN [Table], INSERT INTO .. SELECT *
' (Jet appends by column name), ? and @name marks (by position), Format(x, 'Standard'), the
' ORDER BY of each part of a UNION and the types of its columns, and culture-formatted dates
' and decimals quoted inside INSERT and UPDATE.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql

        Private Enum Clase
            Espacio
            Palabra
            Corchete
            Cadena
            Numero
            Fecha
            Marca
            Operador
            Abre
            Cierra
            Coma
            Otro
        End Enum

        Private NotInheritable Class Pieza
            Public Clase As Clase
            Public Texto As String
            Public Hijos As List(Of Pieza)
        End Class

        ''' <summary>Words that end an operand: & and + are translated between them.</summary>
        Private Shared ReadOnly Limites As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "SELECT", "DISTINCT", "FROM", "WHERE", "AND", "OR", "NOT", "AS", "ON", "BY", "ORDER", "GROUP",
            "HAVING", "LIKE", "IN", "IS", "BETWEEN", "UNION", "ALL", "JOIN", "INNER", "LEFT", "RIGHT",
            "OUTER", "SET", "VALUES", "INTO", "INSERT", "UPDATE", "DELETE", "ASC", "DESC"}

        ''' <summary>SQLite text for the Jet text; marks counts the ? and @name marks, which become
        ''' @p0, @p1 ... in order.</summary>
        Friend Shared Function Traducir(sql As String, conexion As OleDbConnection, ByRef marcas As Integer) As String
            Dim p = Partir(sql)
            Dim primera = Siguiente(p, -1)
            ' DELETE * FROM T, DELETE T.* FROM T and DELETE T FROM T are DELETE FROM T.
            If primera >= 0 AndAlso Es(p(primera), "DELETE") Then
                Dim k = Siguiente(p, primera)
                Dim f = k
                While f >= 0 AndAlso f < p.Count AndAlso Not Es(p(f), "FROM")
                    f += 1
                End While
                If k >= 0 AndAlso f < p.Count Then p.RemoveRange(k, f - k)
            End If
            Unir(p)
            Dim escribe = primera >= 0 AndAlso (Es(p(primera), "INSERT") OrElse Es(p(primera), "UPDATE"))
            marcas = 0
            For i = 0 To p.Count - 1
                Dim x = p(i)
                Select Case x.Clase
                    Case Clase.Fecha
                        x.Texto = "'" & FechaJet(x.Texto) & "'"
                    Case Clase.Marca
                        x.Texto = "@p" & marcas
                        marcas += 1
                    Case Clase.Corchete
                        ' [C:\datos\ventas.mdb;Pwd=..] names a file: main or an attached one.
                        Dim dentro = x.Texto.Trim("["c, "]"c)
                        If dentro.IndexOfAny({";"c, "\"c, "/"c}) >= 0 Then x.Texto = conexion.Esquema(dentro.Split(";"c)(0))
                    Case Clase.Cadena
                        If escribe AndAlso x.Texto.Length > 1 Then x.Texto = LiteralRegional(x.Texto)
                    Case Clase.Palabra
                        Dim k = Siguiente(p, i)
                        If Es(x, "IN") AndAlso k > 0 AndAlso p(k).Clase = Clase.Corchete Then
                            ' FROM [file].[T] IN [T]: the IN part names the table again.
                            For m = i To k
                                p(m).Clase = Clase.Espacio
                                p(m).Texto = ""
                            Next
                        ElseIf Es(x, "Format") AndAlso k > 0 AndAlso p(k).Clase = Clase.Abre Then
                            x.Texto = "JetFormat"
                        End If
                End Select
            Next
            Dim indice = 0
            Dim texto = Concatenar(Arbol(p, indice, 0))
            Return Anexar(texto, conexion)
        End Function

        ''' <summary>SELECT .. ORDER BY a UNION SELECT .. ORDER BY a, as Jet runs it. Jet sorts the
        ''' whole union by the last part's ORDER BY and passes over the others: SQLite takes only
        ''' that one. Jet gives each column of a union a type that holds every part's values, where
        ''' SQLite takes the first part's column type and Mono.Data.Sqlite the first row's: a column
        ''' that some part gives as text ('Pago' beside a code) is text, and one that some part works
        ''' out (0 beside a balance) is a number with its fractions.</summary>
        Private Shared Sub Unir(p As List(Of Pieza))
            Dim nivel = 0, orden = -1, inicio = -1, como = -1
            Dim partes As New List(Of List(Of Integer()))
            For i = 0 To p.Count - 1
                If p(i).Clase = Clase.Abre Then nivel += 1
                If p(i).Clase = Clase.Cierra Then nivel -= 1
                If nivel > 0 Then Continue For
                If Es(p(i), "SELECT") Then
                    partes.Add(New List(Of Integer()))
                    inicio = i + 1
                ElseIf inicio >= 0 AndAlso (Es(p(i), "DISTINCT") OrElse Es(p(i), "ALL")) AndAlso Siguiente(p, inicio - 1) = i Then
                    inicio = i + 1
                ElseIf inicio >= 0 AndAlso Es(p(i), "AS") Then
                    como = i
                ElseIf inicio >= 0 AndAlso (p(i).Clase = Clase.Coma OrElse Es(p(i), "FROM")) Then
                    partes.Last().Add({inicio, If(como >= 0, como, i) - 1, como})
                    inicio = If(p(i).Clase = Clase.Coma, i + 1, -1)
                    como = -1
                ElseIf Es(p(i), "ORDER") Then
                    orden = i
                ElseIf Es(p(i), "UNION") AndAlso orden >= 0 Then
                    For m = orden To i - 1
                        p(m).Clase = Clase.Espacio
                        p(m).Texto = ""
                    Next
                    orden = -1
                End If
            Next
            If partes.Count < 2 Then Return
            Dim cambios As New List(Of KeyValuePair(Of Integer, Pieza()))
            For c = 0 To partes(0).Count - 1
                Dim columnas = partes.Where(Function(q) q.Count > c).Select(Function(q) q(c)).ToList()
                For Each r In columnas
                    While p(r(0)).Clase = Clase.Espacio : r(0) += 1 : End While
                    While p(r(1)).Clase = Clase.Espacio : r(1) -= 1 : End While
                Next
                Dim piezas = Function(r As Integer()) p.GetRange(r(0), r(1) - r(0) + 1)
                Dim simple = Function(r As Integer()) piezas(r).All(Function(x) x.Clase = Clase.Palabra OrElse x.Clase = Clase.Corchete OrElse x.Texto = ".")
                If columnas.All(simple) Then Continue For
                Dim tipo = If(columnas.Any(Function(r) piezas(r).Any(Function(x) x.Clase = Clase.Cadena OrElse x.Texto = "&")), "TEXT", "REAL")
                ' CAST(expression AS type), and the first part's plain column keeps its name.
                For Each r In columnas
                    Dim nombre = If(r Is columnas(0) AndAlso r(2) < 0 AndAlso simple(r), " AS " & p(r(1)).Texto, "")
                    cambios.Add(New KeyValuePair(Of Integer, Pieza())(r(1) + 1, {
                        New Pieza With {.Clase = Clase.Espacio, .Texto = " "}, New Pieza With {.Clase = Clase.Palabra, .Texto = "AS"},
                        New Pieza With {.Clase = Clase.Espacio, .Texto = " "}, New Pieza With {.Clase = Clase.Palabra, .Texto = tipo},
                        New Pieza With {.Clase = Clase.Cierra, .Texto = ")"}, New Pieza With {.Clase = Clase.Espacio, .Texto = nombre}}))
                    cambios.Add(New KeyValuePair(Of Integer, Pieza())(r(0), {New Pieza With {.Clase = Clase.Palabra, .Texto = "CAST"}, New Pieza With {.Clase = Clase.Abre, .Texto = "("}}))
                Next
            Next
            For Each k In cambios.OrderByDescending(Function(x) x.Key)
                p.InsertRange(k.Key, k.Value)
            Next
        End Sub

        ''' <summary>INSERT INTO A SELECT * FROM B: Jet matches the columns by name, so both lists
        ''' are written out; rows whose key is already there are skipped, as Jet's append does.</summary>
        Private Shared Function Anexar(texto As String, conexion As OleDbConnection) As String
            Dim m = Regex.Match(texto, "^\s*INSERT\s+INTO\s+((?:\w+\.)?\[?\w+\]?)\s+SELECT\s+\*\s+FROM\s+((?:\w+\.)?\[?\w+\]?)(\s.*)?$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not m.Success Then Return texto
            Dim destino = Columnas(conexion, m.Groups(1).Value)
            Dim origen = Columnas(conexion, m.Groups(2).Value)
            Dim lista = String.Join(", ", destino.Where(Function(c) origen.Contains(c, StringComparer.OrdinalIgnoreCase)).Select(Function(c) "[" & c & "]"))
            Return "INSERT OR IGNORE INTO " & m.Groups(1).Value & " (" & lista & ") SELECT " & lista & " FROM " & m.Groups(2).Value & m.Groups(3).Value
        End Function

        Private Shared Function Columnas(conexion As OleDbConnection, tabla As String) As List(Of String)
            Dim partes = tabla.Replace("[", "").Replace("]", "").Split("."c)
            Return Columnas(conexion, If(partes.Length > 1, partes(0), "main"), partes(partes.Length - 1))
        End Function

        ''' <summary>Column names of a table, in order.</summary>
        Friend Shared Function Columnas(conexion As OleDbConnection, esquema As String, tabla As String) As List(Of String)
            Dim lista As New List(Of String)
            Using c = conexion.Sqlite.CreateCommand()
                c.CommandText = "PRAGMA " & esquema & ".table_info([" & tabla & "])"
                Using r = c.ExecuteReader()
                    While r.Read()
                        lista.Add(CStr(r("name")))
                    End While
                End Using
            End Using
            Return lista
        End Function

        Private Shared Function Partir(sql As String) As List(Of Pieza)
            Dim p As New List(Of Pieza)
            Dim i = 0
            Dim n = sql.Length
            While i < n
                Dim c = sql(i)
                Dim j = i + 1
                Dim tipo = Clase.Otro
                If Char.IsWhiteSpace(c) Then
                    While j < n AndAlso Char.IsWhiteSpace(sql(j))
                        j += 1
                    End While
                    tipo = Clase.Espacio
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                        j += 1
                    End While
                    tipo = Clase.Palabra
                ElseIf Char.IsDigit(c) Then
                    While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c)
                        j += 1
                    End While
                    tipo = Clase.Numero
                ElseIf c = "["c Then
                    j = sql.IndexOf("]"c, i) + 1
                    If j = 0 Then j = n
                    tipo = Clase.Corchete
                ElseIf c = "'"c Then
                    Do
                        Dim k = sql.IndexOf("'"c, j)
                        If k < 0 Then
                            j = n
                            Exit Do
                        End If
                        j = k + 1
                        If j < n AndAlso sql(j) = "'"c Then j += 1 Else Exit Do
                    Loop
                    tipo = Clase.Cadena
                ElseIf c = "#"c AndAlso sql.IndexOf("#"c, j) > 0 Then
                    j = sql.IndexOf("#"c, j) + 1
                    tipo = Clase.Fecha
                ElseIf c = "?"c Then
                    tipo = Clase.Marca
                ElseIf c = "@"c Then
                    While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                        j += 1
                    End While
                    tipo = Clase.Marca
                ElseIf c = "("c Then
                    tipo = Clase.Abre
                ElseIf c = ")"c Then
                    tipo = Clase.Cierra
                ElseIf c = ","c Then
                    tipo = Clase.Coma
                ElseIf "<>=+-*/&".IndexOf(c) >= 0 Then
                    If (c = "<"c OrElse c = ">"c) AndAlso j < n AndAlso (sql(j) = "="c OrElse sql(j) = ">"c) Then j += 1
                    tipo = Clase.Operador
                End If
                p.Add(New Pieza With {.Clase = tipo, .Texto = sql.Substring(i, j - i)})
                i = j
            End While
            Return p
        End Function

        ''' <summary>Nests the pieces between parentheses under the opening one.</summary>
        Private Shared Function Arbol(p As List(Of Pieza), ByRef i As Integer, nivel As Integer) As List(Of Pieza)
            Dim lista As New List(Of Pieza)
            While i < p.Count
                Dim x = p(i)
                i += 1
                If x.Clase = Clase.Cierra AndAlso nivel > 0 Then Return lista
                If x.Clase = Clase.Abre Then x.Hijos = Arbol(p, i, nivel + 1)
                lista.Add(x)
            End While
            Return lista
        End Function

        ''' <summary>The text of a list, with Jet's & (Null taken as '') and the + of strings
        ''' (Null stays Null; binds tighter than &) turned into SQLite's ||.</summary>
        Private Shared Function Concatenar(lista As List(Of Pieza)) As String
            Dim sb As New StringBuilder
            Dim piezas As New List(Of Pieza)
            For Each x In lista
                If x.Clase = Clase.Coma OrElse (x.Clase = Clase.Operador AndAlso "+-*/&".IndexOf(x.Texto) < 0) OrElse
                   (x.Clase = Clase.Palabra AndAlso Limites.Contains(x.Texto)) Then
                    sb.Append(Tramo(piezas)).Append(x.Texto)
                    piezas.Clear()
                Else
                    piezas.Add(x)
                End If
            Next
            Return sb.Append(Tramo(piezas)).ToString()
        End Function

        Private Shared Function Tramo(piezas As List(Of Pieza)) As String
            Dim partes As New List(Of List(Of Pieza)) From {New List(Of Pieza)}
            For Each x In piezas
                If x.Clase = Clase.Operador AndAlso x.Texto = "&" Then partes.Add(New List(Of Pieza)) Else partes.Last().Add(x)
            Next
            If partes.Count = 1 Then Return Suma(partes(0))
            Return " (" & String.Join(" || ", partes.Select(Function(q) "IFNULL(" & Suma(q).Trim() & ", '')")) & ") "
        End Function

        Private Shared Function Suma(parte As List(Of Pieza)) As String
            Dim cadena = parte.Any(Function(x) x.Clase = Clase.Cadena OrElse (x.Clase = Clase.Palabra AndAlso x.Texto = "JetFormat"))
            Return String.Concat(parte.Select(Function(x) If(cadena AndAlso x.Clase = Clase.Operador AndAlso x.Texto = "+", "||",
                                                            If(x.Hijos IsNot Nothing, "(" & Concatenar(x.Hijos) & ")", x.Texto))))
        End Function

        Private Shared Function Siguiente(p As List(Of Pieza), i As Integer) As Integer
            For k = i + 1 To p.Count - 1
                If p(k).Clase <> Clase.Espacio Then Return k
            Next
            Return -1
        End Function

        Private Shared Function Es(x As Pieza, palabra As String) As Boolean
            Return x.Clase = Clase.Palabra AndAlso String.Equals(x.Texto, palabra, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>#MM/dd/yyyy[ HH:mm:ss]# (two-digit years too, any separators) as stored.</summary>
        Private Shared Function FechaJet(texto As String) As String
            Dim numeros = Regex.Matches(texto, "\d+").Cast(Of Match)().ToList()
            If numeros.Count < 3 Then Return texto.Trim("#"c)
            Dim v = numeros.Select(Function(m) CInt(m.Value)).ToArray()
            Dim mes = v(0), dia = v(1), anio = v(2)
            If numeros(0).Length = 4 Then
                anio = v(0) : mes = v(1) : dia = v(2)
            ElseIf numeros(2).Length <= 2 Then
                anio += If(anio < 30, 2000, 1900)
            End If
            If mes > 12 Then
                Dim t = mes : mes = dia : dia = t
            End If
            Dim hora = If(v.Length > 3, v(3), 0)
            If texto.ToUpperInvariant().Contains("PM") AndAlso hora < 12 Then hora += 12
            If texto.ToUpperInvariant().Contains("AM") AndAlso hora = 12 Then hora = 0
            Dim d = New Date(anio, mes, dia, hora, If(v.Length > 4, v(4), 0), If(v.Length > 5, v(5), 0))
            Return OleDbParameter.Fecha(d)
        End Function

        ''' <summary>A quoted date or decimal written with the current culture (a value spliced into
        ''' INSERT or UPDATE text), in the form SQLite stores; other text stays as it is.</summary>
        Private Shared Function LiteralRegional(cadena As String) As String
            Dim s = cadena.Substring(1, cadena.Length - 2)
            Dim cultura = CultureInfo.CurrentCulture
            Dim d As Date
            If s.Contains(cultura.DateTimeFormat.DateSeparator) AndAlso
               Date.TryParseExact(s, {"G", "g", "d"}, cultura, DateTimeStyles.None, d) Then Return "'" & OleDbParameter.Fecha(d) & "'"
            Dim coma = cultura.NumberFormat.NumberDecimalSeparator
            If coma <> "." AndAlso Regex.IsMatch(s, "^-?\d+" & Regex.Escape(coma) & "\d+$") Then Return "'" & s.Replace(coma, ".") & "'"
            Return cadena
        End Function

        ''' <summary>Keys (lower case) and values of a connection string; quoted values may hold ';'.</summary>
        Friend Shared Function Claves(cadena As String) As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)
            For Each m As Match In Regex.Matches(cadena, "\s*([^=;]+?)\s*=\s*('[^']*'|""[^""]*""|[^;]*)")
                d(m.Groups(1).Value.ToLowerInvariant()) = m.Groups(2).Value.Trim().Trim("'"c, """"c)
            Next
            Return d
        End Function

        ''' <summary>Folders already found with their exact names.</summary>
        Private Shared ReadOnly Carpetas As New HashSet(Of String)

        ''' <summary>The file on this disk for a path as the program writes it: '\' is '/', a
        ''' drive letter is dropped, and each part is found without regard to case.</summary>
        Friend Shared Function RutaReal(ruta As String) As String
            Dim r = ruta.Trim().Replace("\"c, "/"c)
            If r.Length >= 2 AndAlso r(1) = ":"c Then r = r.Substring(2)
            If r = "" Then Return r
            Dim partes = Path.GetFullPath(r).Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim actual = "/"
            For i = 0 To partes.Length - 1
                Dim hallado = Path.Combine(actual, partes(i))
                If (i = partes.Length - 1 OrElse Not Carpetas.Contains(hallado)) AndAlso Directory.Exists(actual) Then
                    Dim nombres = Directory.GetFileSystemEntries(actual)
                    If Not nombres.Contains(hallado) Then hallado = If(nombres.FirstOrDefault(Function(e) String.Equals(Path.GetFileName(e), partes(i), StringComparison.OrdinalIgnoreCase)), hallado)
                    If i < partes.Length - 1 AndAlso nombres.Contains(hallado) Then Carpetas.Add(hallado)
                End If
                actual = hallado
            Next
            Return actual
        End Function
    End Class

End Namespace
