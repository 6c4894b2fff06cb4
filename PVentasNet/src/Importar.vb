' Lets the user pick an Excel workbook, reads its ARTICULOS sheet into a DataSet through the ACE
' OLE DB provider, and binds that table to the given grid, taking the first row as column headers.
Imports System.Data.OleDb
Imports System.IO

Module Importar
    Public Sub ImportarExcelAGrilla(ByVal TablaDEGrilla As DataGridView)
Dim archivox As New OpenFileDialog
Dim hojadeExcel As String = ""
With archivox
      .Filter = "Excel Files |*.xls;*.xlsx"
      .Title = "Open File"
      .ShowDialog()
End With
' A cancelled dialog leaves FileName empty, so nothing is opened or bound.
If archivox.FileName.ToString <> "" Then
Dim rutax As String
rutax = archivox.FileName.ToString()
Dim rutaImportada() = Split(archivox.FileName, "\")

Dim miConexion As System.Data.OleDb.OleDbConnection
Dim miComando As System.Data.OleDb.OleDbDataAdapter

Dim dataset As New System.Data.DataSet

hojadeExcel = "ARTICULOS"
miConexion = New System.Data.OleDb.OleDbConnection _
    ("Provider=Microsoft.ACE.OLEDB.12.0;" & _
    "data source=" & rutax & "; Extended Properties='Excel 12.0 Xml;HDR=Yes'")
Try
' The "$" suffix names a worksheet; if no ARTICULOS sheet exists, Fill throws and the catch asks
' for that name.
miComando = New System.Data.OleDb.OleDbDataAdapter _
    ("SELECT * FROM  [" & hojadeExcel & "$]", miConexion)

miConexion.Open()
miComando.Fill(dataset, "MiTabla")

TablaDEGrilla.DataSource = dataset
TablaDEGrilla.DataMember = "MiTabla"

Catch ex As Exception
MsgBox(ex.Message)
MsgBox("Inserte un Nombre valido para la Hoja1 que desea importar, debe ser 'ARTICULOS'", vbInformation, "Informacion")

Finally
miConexion.Close()
End Try
        End If ''archivox
    End Sub
End Module
