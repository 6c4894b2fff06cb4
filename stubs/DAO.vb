' Stand-in for DAO.DBEngine.120 (the Access database engine's DAO library, COM), which
' AccessDatabase.CompactDataBase creates by ProgID to compact ventas.mdb. The databases are
' SQLite files here: compacting writes a vacuumed copy of the source file to the destination.
Imports System.IO
Imports System.Linq
Imports System.Runtime.InteropServices
Imports Mono.Data.Sqlite

Namespace DAO

    <ComVisible(True), ProgId("DAO.DBEngine.120")>
    Public Class DBEngine

        ''' <summary>Writes the compacted copy of SrcName to DstName (which must not exist yet).
        ''' Locale, options and passwords do not apply to SQLite files.</summary>
        Public Sub CompactDatabase(SrcName As String, DstName As String, Optional DstLocale As Object = Nothing, Optional Options As Object = Nothing, Optional SrcLocale As Object = Nothing)
            Using c As New SqliteConnection("Data Source=" & Ruta(SrcName) & ";Version=3;")
                c.Open()
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "VACUUM INTO @destino"
                    cmd.Parameters.Add(New SqliteParameter("@destino", CObj(Ruta(DstName))))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        ''' <summary>A path as the program writes it (Windows form) on this disk; the file name is
        ''' found without regard to case.</summary>
        Private Shared Function Ruta(nombre As String) As String
            Dim r = nombre.Replace("\"c, "/"c)
            If r.Length >= 2 AndAlso r(1) = ":"c Then r = r.Substring(2)
            r = Path.GetFullPath(r)
            Dim carpeta = Path.GetDirectoryName(r)
            If Not Directory.Exists(carpeta) Then Return r
            Dim nombres = Directory.GetFiles(carpeta)
            If nombres.Contains(r) Then Return r
            Return If(nombres.FirstOrDefault(Function(f) String.Equals(Path.GetFileName(f), Path.GetFileName(r), StringComparison.OrdinalIgnoreCase)), r)
        End Function
    End Class

End Namespace
