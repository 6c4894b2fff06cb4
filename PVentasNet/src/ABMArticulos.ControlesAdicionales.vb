' Declares extra controls for the ABMArticulos form (buttons, text boxes and labels) and forwards
' key presses on cmdAdd to Teclas. Every control field is declared WithEvents, so handlers
' anywhere in the partial class can bind to it through a Handles clause. Option Strict Off lets
' the Keys value be narrowed to Short without an explicit conversion.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Partial Friend Class ABMArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A WithEvents field attaches its Handles methods whenever a control is assigned to it, so
    ''' those handlers fire only after assignment and move to any control that replaces it.
    ''' </summary>
    Public WithEvents AddDescripcion As System.Windows.Forms.Button
    Public WithEvents StockMinimo As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents StockPedido As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents AgregarImagen As System.Windows.Forms.Button
    Public WithEvents BorrarImagen As System.Windows.Forms.Button
    Public WithEvents ImagenDeInternet As System.Windows.Forms.Button
    Public WithEvents AddSeccion As System.Windows.Forms.Button
    Public WithEvents CodigoSeccion As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents PorcentajeIVA As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents FechaStock As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents StockNuevo As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents FechaCaducidad As System.Windows.Forms.TextBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Observaciones As System.Windows.Forms.TextBox
    Public WithEvents lblLabels23 As System.Windows.Forms.Label
    Public WithEvents EditSeccion As System.Windows.Forms.Button
    Public WithEvents EditEnvase As System.Windows.Forms.Button
    Public WithEvents EditUnidad As System.Windows.Forms.Button
    Public WithEvents EditMarca As System.Windows.Forms.Button
    Public WithEvents EditRubro As System.Windows.Forms.Button
    Public WithEvents EditProveedor As System.Windows.Forms.Button
    Public WithEvents Importar As System.Windows.Forms.Button
    Public WithEvents PrecioFactura2 As System.Windows.Forms.TextBox
    Public WithEvents PorcentajeUtilidad2 As System.Windows.Forms.TextBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Util02 As System.Windows.Forms.Label
    Public WithEvents PrecioFactura3 As System.Windows.Forms.TextBox
    Public WithEvents PorcentajeUtilidad3 As System.Windows.Forms.TextBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Util03 As System.Windows.Forms.Label

    ''' <summary>
    ''' KeyEventArgs.KeyCode holds the key without modifier flags, so Shift+F2 still yields Keys.F2
    ''' (113), which fits in a Short. The key is passed to Teclas with a fixed first argument of 0,
    ''' and e.Handled is left unchanged.
    ''' </summary>
    Private Sub CmdAdd_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmdAdd.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Teclas(0, KeyCode)
    End Sub

End Class
