' Stand-in for the Excel side of the Access Database Engine (Provider=Microsoft.ACE.OLEDB.12.0,
' Extended Properties 'Excel 12.0 Xml;HDR=Yes'): SELECT * FROM [Sheet$] reads that sheet of the
' .xls/.xlsx book with the ExcelDataReader package; the first row names the columns.
Imports System.IO
Imports System.Text.RegularExpressions
Imports ExcelDataReader

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class LibroExcel

        Friend Shared Function Leer(conexion As OleDbConnection, sql As String) As DataTable
            Dim m = Regex.Match(sql, "\[([^\]]+)\$\]")
            Dim hoja = If(m.Success, m.Groups(1).Value, "")
            Using s = File.Open(JetSql.RutaReal(conexion.DataSource), FileMode.Open, FileAccess.Read, FileShare.ReadWrite),
                  r = ExcelReaderFactory.CreateReader(s)
                Do
                    If String.Equals(r.Name, hoja, StringComparison.OrdinalIgnoreCase) Then Return Tabla(r)
                Loop While r.NextResult()
            End Using
            Throw New OleDbException("'" & hoja & "$' no es un nombre válido. Asegúrese de que no contiene caracteres o puntuación no válidos y de que no es demasiado largo.")
        End Function

        ''' <summary>The sheet's rows under the first row's names (F1, F2 ... where empty); a column
        ''' whose values are all of one type gets that type, any other is text.</summary>
        Private Shared Function Tabla(r As IExcelDataReader) As DataTable
            Dim filas As New List(Of Object())
            While r.Read()
                Dim v(r.FieldCount - 1) As Object
                For c = 0 To r.FieldCount - 1
                    v(c) = r.GetValue(c)
                Next
                If filas.Count = 0 OrElse v.Any(Function(x) x IsNot Nothing) Then filas.Add(v)
            End While
            Dim datos As New DataTable
            If filas.Count = 0 Then Return datos
            For c = 0 To filas(0).Length - 1
                Dim col = c
                Dim tipos = filas.Skip(1).Select(Function(f) f(col)).Where(Function(x) x IsNot Nothing).Select(Function(x) x.GetType()).Distinct().ToList()
                datos.Columns.Add(If(filas(0)(c) Is Nothing, "F" & (c + 1), filas(0)(c).ToString()), If(tipos.Count = 1, tipos(0), GetType(String)))
            Next
            For Each f In filas.Skip(1)
                datos.Rows.Add(f.Select(Function(x) If(x, DBNull.Value)).ToArray())
            Next
            Return datos
        End Function
    End Class

End Namespace
