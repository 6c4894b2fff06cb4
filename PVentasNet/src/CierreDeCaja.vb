' Drives the closing of the cash register: clicking JRBtnNet4 picks the seller when several users
' are set up, then enables the confirm and cancel buttons, moves focus to Monto and calls
' CargarCierre. The seller choice comes back through shared state, not return values: the handler
' clears Fin, runs Principal.Vendedor, and then reads Fin, NroItem and DescripcionItem. The chosen
' number is stored in VendedorCierre before CargarCierre runs.
Partial Public Class CierreDeCaja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' cmdUpdate and cmdCancelar are Public, unlike the Friend controls below, so code outside this
    ''' assembly can reach them; the JRBtnNet4 handler is what enables both.
    ''' </summary>
    Public WithEvents cmdCancelar As System.Windows.Forms.Button
    Public WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Monto As System.Windows.Forms.TextBox
    Friend WithEvents JRBtnNet4 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet8 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet36 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet38 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet9 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet10 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet11 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet12 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet15 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet16 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet17 As JRBtnNets.JRBtnNet
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet18 As JRBtnNets.JRBtnNet
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet19 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet22 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet23 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet24 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet25 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet26 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet27 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet28 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet29 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet35 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet5 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet6 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet7 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet20 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet30 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet31 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet32 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet33 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet34 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet39 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet40 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet41 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet42 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet43 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet2 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet3 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet21 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet37 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet44 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet45 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet46 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet47 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet48 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet49 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet50 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet60 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet59 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet58 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet57 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet56 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet55 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet54 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet51 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet52 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet53 As JRBtnNets.JRBtnNet
    ''' <summary>
    ''' PrintDocument field declared WithEvents, so its printing events can be bound with Handles
    ''' clauses like the click handler below.
    ''' </summary>
    Friend WithEvents ImprimirInforme As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button

    ''' <summary>
    ''' Each click repeats the whole sequence, so a second click can pick another seller and reloads
    ''' the closing data.
    ''' </summary>
    Private Sub JRBtnNet4_Click(sender As System.Object, e As System.EventArgs) Handles JRBtnNet4.Click
        ' The seller is chosen with the main form's Vendedor (ItemSel and password). In single-user
        ' mode there is none, the closing is recorded with employee 0 and the totals cover the till.
        If My.Settings.MonoUsuario = False Then
            ' Fin is reset before the call because Vendedor reports back only through this shared
            ' flag; a True left over from an earlier run would otherwise end this handler at once.
            Fin = False
            My.Forms.Principal.Vendedor()
            ' A True Fin after the call stops here, so the buttons keep their state and
            ' CargarCierre does not run.
            If Fin Then Exit Sub
            ' NroItem is copied at once because it is shared state that a later selection would
            ' overwrite.
            VendedorCierre = NroItem
            ' CStr turns the number into text, so NroItem 3 with description "Caja" shows
            ' "(Cierre) Vendedor N°: 3 Caja".
            JRBtnNet4.Texto = "(Cierre) Vendedor N°: " & CStr(NroItem) & " " & DescripcionItem
        End If
        ' As in InicioCaja and ExtraccionDeCaja, the closing is possible only after this step.
        cmdUpdate.Enabled = True
        cmdCancelar.Enabled = True
        ' Focus goes to the amount box so the counted money can be typed without another click.
        Monto.Focus()
        ' Runs last, after VendedorCierre is set. In single-user mode this handler leaves
        ' VendedorCierre unchanged, so it keeps whatever value it already had.
        CargarCierre()
    End Sub
End Class
