Partial Friend Class Principal
    Inherits System.Windows.Forms.Form

    Public Sub Bkup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Bkup.Click
        Back.ShowDialog()
    End Sub

    ''' <summary>
    ''' The first click in multi-user mode requires a vendor login through Vendedor before the cash
    ''' screen is shown. Later clicks only bring the open screen forward.
    ''' </summary>
    Public Sub Caja_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Caja.Click

        CambiarCursor()

        ' A Tag of True marks the form as already shown. An unset Tag converts to False, so the
        ' first click takes the Else branch.
        If CajaVentas.Tag Then

            CajaVentas.BringToFront()
            CajaVentas.WindowState = FormWindowState.Maximized

        Else

            'Busca Vendedor si se tiene definido que es con Vendedor o no (Mono o multiusuarios)
            If My.Settings.MonoUsuario = False Then
                ' Fin is cleared first because Vendedor only ever sets it to True, on each path
                ' that abandons the login.
                Fin = False
                Vendedor()
                If Fin Then
                    Exit Sub
                End If
                Fin = False
            End If

            CambiarCursor()

            CajaVentas.MdiParent = Me
            CambiarCursor()
            CajaVentas.Show()
            CambiarCursor()
            ' Tag is set only after Show, so a cancelled or failed login leaves it unset and the
            ' next click asks again.
            CajaVentas.Tag = True

            MOk()

        End If

    End Sub

    ''' <summary>
    ''' Picks a vendor in ItemSel and checks the password typed into LoginForm against that vendor's
    ''' row. It then records the vendor for register NroCaja in ConfiguracionCaja. An unexpected
    ''' error offers a retry that restarts from ABM.
    ''' </summary>
    Public Sub Vendedor()

        Dim Retry As Boolean = False

ABM:
        Try
            'Creo la caja
            Sel = 2
            NroItem = 0
            ' These are cleared here and read after the dialog as the chosen vendor's code and
            ' name.
            DescripcionItem = ""

            ItemSel.ShowDialog()
            ItemSel.Dispose()

            'Si se sale, entonces salgo y doy por terminada la carga 
            If Salida = False Then
                Fin = True
                Exit Sub
            End If


            If Salida = True Then

                CambiarCursor()

                VendedoresdbDatatable.Clear()
                VendedoresdbAdapter.SelectCommand.CommandText = "Select * from Vendedores Where Codigo=? "
                VendedoresdbAdapter.SelectCommand.Parameters.Clear()
                ' OLE DB binds ? by position, so this single parameter fills the Codigo
                ' placeholder.
                VendedoresdbAdapter.SelectCommand.Parameters.Add("@Codigo", OleDb.OleDbType.Integer).Value = NroItem
                VendedoresdbAdapter.Fill(VendedoresdbDatatable)

                'Cargo Controles
                MOk()

                Try
                    ' Rows(0) throws when no vendor has this code, and the catch reports that as a
                    ' missing vendor. Column 1 serves as the user name and column 8 as the
                    ' password, by position.
                    LoginForm.UsernameTextBox.Text = VendedoresdbDatatable.Rows(0)(1).ToString
                Catch ex As Exception
                    MsgBox("¡Agregue un Vendedor!")
                    Fin = True
                    Exit Sub
                End Try

                'Solicito Usuario
                Termina = False

                LoginForm.ShowDialog()

                ' Termina was set False before the dialog, so True here means the login form was
                ' left without logging in.
                If Termina Then
                    Fin = True
                    LoginForm.Dispose()
                    Exit Sub
                End If

                'Verifico Password
                If LoginForm.PasswordTextBox.Text <> VendedoresdbDatatable.Rows(0)(8).ToString Then
                    MsgBox("¡Contraseña Erronea intente de nuevo!")
                    Fin = True
                    LoginForm.Dispose()
                    Exit Sub
                End If

                LoginForm.Dispose()

                CambiarCursor()

                'Grabo el Vendedor a la configuracion de Caja
                NroCodVendedor = NroItem

                'Verifico si esta caja esta Registrado, busco caja en DB
                ConfiguracionCajadbDataTable.Clear()
                ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                Dim pk(1) As DataColumn
                pk(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ' Rows.Find needs a primary key, so NroCaja is made the key first. Find returns
                ' Nothing when this register has no row yet.
                ConfiguracionCajadbDataTable.PrimaryKey = pk
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With

                If IsNothing(ConfiguracionCajadbDataRow) Then
                    'Caja Nueva
                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    ' Parameters are added in placeholder order: register, vendor code, vendor
                    ' name.
                    cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, NroVendedor, NomVendedor) VALUES (?, ?, ?)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                    cmd.Parameters.Add("@NroVendedor", OleDb.OleDbType.SmallInt).Value = NroItem
                    cmd.Parameters.Add("@NomVendedor", OleDb.OleDbType.WChar, 50).Value = DescripcionItem

                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                Else
                    'Caja Existente
                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    ' Here the register comes last, matching its placeholder in the WHERE clause.
                    cmd.CommandText = "UPDATE ConfiguracionCaja SET NroVendedor= ?, NomVendedor= ? where NroCaja=?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@NroVendedor", OleDb.OleDbType.SmallInt).Value = NroItem
                    cmd.Parameters.Add("@NomVendedor", OleDb.OleDbType.WChar, 50).Value = DescripcionItem
                    cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                End If

            End If

            ' Retry True means the pass finished, so the jump below is skipped.
            Retry = True

        Catch ex As Exception
            Retry = False
            ' Closing here keeps the Open on a retry from failing on a connection left open.
            dbConnection.Close()
            MOk()
            MsgBox(ex.Message)
            If MsgBox("Error al Cargar Vendedor, ¿Reintentar?", vbYesNo) = vbNo Then Fin = True : Exit Sub
        End Try

        ' Only an error answered with Yes reaches this jump, which repeats the whole selection and
        ' login.
        If Retry = False Then GoTo ABM

    End Sub

    Public Sub Clientes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Clientes.Click

        CambiarCursor()

        If ABMClientes.Tag Then

            ABMClientes.BringToFront()
            ABMClientes.WindowState = FormWindowState.Maximized

        Else

            ABMClientes.MdiParent = Me

            ABMClientes.Show()
            ABMClientes.Tag = True

        End If

        MOk()

    End Sub


    Public Sub Compactar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Compactar.Click

        CambiarCursor()

        ' ReparadorBD renumbers sales and purchases first. It may ask for confirmation and return
        ' early, and the compaction dialog opens either way.
        ReparadorBD()

        MOk()

        Compact.ShowDialog()

        MOk()

    End Sub


End Class
