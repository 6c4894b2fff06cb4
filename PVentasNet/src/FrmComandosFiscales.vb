' Form behind a menu of fiscal-printer commands: each click sends one report, audit, IVA query or
' cash-drawer command and shows any exception in a message box. Two printer families are driven
' differently. The Epson handlers reuse one shared AxPrinterFiscal control: on every call they
' reset its port, baud rate and messages flag from InicioCarga, then store the command's return
' value in InicioCarga.Respuesta. The Hasar handlers build a new HASAR object per click from the
' same InicioCarga settings and close it through CerrarSesion on error. Range reports first show
' the shared NumeroZ or Fechas dialog and go on only when InicioCarga.Aceptar comes back True.
Imports FiscalPrinterLib

Friend Class FrmComandosFiscales

    ''' <summary>
    ''' Maps the setting InicioCarga.Velocidad, used as an index, to a baud rate: index 9 gives 9600
    ''' and index 14 gives 115200. Index 0 maps to 0. An index outside 0 to 14 throws
    ''' IndexOutOfRangeException, which every handler's Catch turns into a message box before any
    ''' printer command runs.
    ''' </summary>
    Dim ReadOnly Velocidades() As Integer = {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}
    ''' <summary>
    ''' One control instance serves every Epson handler for the life of the form. Its port and baud
    ''' rate are written again before each command, so a change to InicioCarga's settings takes
    ''' effect on the next click without rebuilding the control.
    ''' </summary>
    ReadOnly AxPrinterFiscal1 As New AxPelviZo.AxPrinterFiscal

#Region "EPSON"

    ''' <summary>
    ''' Epson X closing with "P" as the second CloseJournal argument. XToolStripMenuItem sends the
    ''' same command with "N", and ReporteXToolStripMenuItem sends the same arguments as this
    ''' handler.
    ''' </summary>
    Private Sub CierreXToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CierreXToolStripMenuItem.Click
        Try
            Call InicioCarga.CambiarCursor()

            ' Port and baud rate must be set before CloseJournal, because the control is shared
            ' and may still hold values from an earlier call.
            AxPrinterFiscal1.PortNumber = InicioCarga.Puerto
            AxPrinterFiscal1.BaudRate = Velocidades(InicioCarga.Velocidad)
            AxPrinterFiscal1.MessagesOn = True

            ' The result is kept in InicioCarga.Respuesta rather than in a local, so code outside
            ' this form can read the outcome of the last command.
            InicioCarga.Respuesta = AxPrinterFiscal1.CloseJournal("X", "P")

            Call InicioCarga.MOk()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hasar Z report with no range or parameters. The session runs without the cursor change and
    ''' MOk calls that the Epson handlers make.
    ''' </summary>
    Private Sub ReporteZToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteZToolStripMenuItem1.Click
        ' Declared outside the Try so the Catch can pass it to CerrarSesion. If the exception
        ' happens before the assignment to Printer1, for example on a bad Velocidad index, it is
        ' still Nothing when it reaches CerrarSesion.
        Dim Printer1 As HASAR
        Try
            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)
            Printer1 = A1

            ' Every Hasar command follows the same order: autodetect, Comenzar, the command, then
            ' Finalizar. Finalizar is inside the Try; when anything before it throws, the Catch
            ' closes the session through CerrarSesion.
            Printer1.AutodetectarModelo()
            Printer1.Comenzar()
            'Ahora el comando
            Printer1.ReporteZ()

            Printer1.Finalizar()

        Catch ex As Exception
            ' CerrarSesion runs before the message box, so the printer session is closed before
            ' the user is shown the error.
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the Hasar Z handler above; only the command between Comenzar and Finalizar
    ''' differs.
    ''' </summary>
    Private Sub ReporteXToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteXToolStripMenuItem1.Click
        Dim Printer1 As HASAR
        Try
            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)
            Printer1 = A1

            Printer1.AutodetectarModelo()
            Printer1.Comenzar()
            'Ahora el comando
            Printer1.ReporteX()

            Printer1.Finalizar()

        Catch ex As Exception
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends CloseJournal("Z", "P"). ReporteZToolStripMenuItem sends exactly the same call, so both
    ''' menu items have the same effect.
    ''' </summary>
    Private Sub CierreZToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CierreZToolStripMenuItem.Click
        Try
            Call InicioCarga.CambiarCursor()

            AxPrinterFiscal1.PortNumber = InicioCarga.Puerto
            AxPrinterFiscal1.BaudRate = Velocidades(InicioCarga.Velocidad)
            AxPrinterFiscal1.MessagesOn = True

            InicioCarga.Respuesta = AxPrinterFiscal1.CloseJournal("Z", "P")

            Call InicioCarga.MOk()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Identical to CierreZToolStripMenuItem_Click; the printer receives the same CloseJournal
    ''' arguments.
    ''' </summary>
    Private Sub ReporteZToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteZToolStripMenuItem.Click
        Try
            Call InicioCarga.CambiarCursor()

            AxPrinterFiscal1.PortNumber = InicioCarga.Puerto
            AxPrinterFiscal1.BaudRate = Velocidades(InicioCarga.Velocidad)
            AxPrinterFiscal1.MessagesOn = True

            InicioCarga.Respuesta = AxPrinterFiscal1.CloseJournal("Z", "P") 'Imprime el reporte Z

            Call InicioCarga.MOk()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Identical to CierreXToolStripMenuItem_Click: CloseJournal("X", "P").
    ''' </summary>
    Private Sub ReporteXToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteXToolStripMenuItem.Click
        Try
            Call InicioCarga.CambiarCursor()

            AxPrinterFiscal1.PortNumber = InicioCarga.Puerto
            AxPrinterFiscal1.BaudRate = Velocidades(InicioCarga.Velocidad)
            AxPrinterFiscal1.MessagesOn = True

            InicioCarga.Respuesta = AxPrinterFiscal1.CloseJournal("X", "P") 'Imprime el reporte X

            Call InicioCarga.MOk()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Z closing with "N" as the second argument. This is the only difference from the "P" Z
    ''' handlers above.
    ''' </summary>
    Private Sub ZToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZToolStripMenuItem.Click
        Try
            Call InicioCarga.CambiarCursor()

            AxPrinterFiscal1.PortNumber = InicioCarga.Puerto
            AxPrinterFiscal1.BaudRate = Velocidades(InicioCarga.Velocidad)
            AxPrinterFiscal1.MessagesOn = True

            InicioCarga.Respuesta = AxPrinterFiscal1.CloseJournal("Z", "N")

            Call InicioCarga.MOk()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' X closing with "N" as the second argument. This is the only difference from the "P" X
    ''' handlers.
    ''' </summary>
    Private Sub XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem.Click

        Try
            Call InicioCarga.CambiarCursor()

            AxPrinterFiscal1.PortNumber = InicioCarga.Puerto
            AxPrinterFiscal1.BaudRate = Velocidades(InicioCarga.Velocidad)
            AxPrinterFiscal1.MessagesOn = True

            InicioCarga.Respuesta = AxPrinterFiscal1.CloseJournal("X", "N")

            Call InicioCarga.MOk()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Hasar working-memory query, sent inside the usual Comenzar/Finalizar session.
    ''' </summary>
    Private Sub ConsultaDeMemoriaDeTrabajoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConsultaDeMemoriaDeTrabajoToolStripMenuItem.Click
        Dim Printer1 As HASAR
        Try
            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)
            Printer1 = A1

            Printer1.AutodetectarModelo()
            Printer1.Comenzar()

            ' The handler neither reads nor displays any result of this call; the library call
            ' itself is all this method performs.
            Printer1.LeerMemoriaDeTrabajo()

            Printer1.Finalizar()

        Catch ex As Exception
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hasar remaining-capacity query. It follows the same session order and error path as the
    ''' other parameterless Hasar commands.
    ''' </summary>
    Private Sub CapacidadRestanteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CapacidadRestanteToolStripMenuItem.Click
        Dim Printer1 As HASAR
        Try
            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)
            Printer1 = A1

            Printer1.AutodetectarModelo()
            Printer1.Comenzar()

            Printer1.CapacidadRestante()

            Printer1.Finalizar()

        Catch ex As Exception
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Epson audit by Z number, total variant. The range comes from NumeroZ.MaskedTextBox1 (start)
    ''' and MaskedTextBox2 (end).
    ''' </summary>
    Private Sub ReporteTotalGeneralToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteTotalGeneralToolStripMenuItem1.Click
        Try

            NumeroZ.JrBtnNet10.Texto = "Reporte Total General por Número Z"

            ' Aceptar is cleared before the dialog opens, so a True left over from an earlier
            ' dialog cannot let this report run. Only the dialog setting it to True lets execution
            ' continue.
            InicioCarga.Aceptar = False
            NumeroZ.ShowDialog()
            ' Cancelling leaves the Try through Exit Sub before any printer contact, and
            ' CambiarCursor is never called.
            If Not InicioCarga.Aceptar Then Exit Sub

            Call InicioCarga.CambiarCursor()

            AxPrinterFiscal1.PortNumber = InicioCarga.Puerto
            AxPrinterFiscal1.BaudRate = Velocidades(InicioCarga.Velocidad)
            AxPrinterFiscal1.MessagesOn = True
            ' The first argument "Z" selects a range by Z number and "T" the total variant. The
            ' masked-box text is passed unchanged, with no numeric check in this method.
            InicioCarga.Respuesta = AxPrinterFiscal1.Audit("Z", "T", NumeroZ.MaskedTextBox1.Text, NumeroZ.MaskedTextBox2.Text)

            Call InicioCarga.MOk()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same as the total audit by Z number, except that the Audit call uses "D" in place of "T".
    ''' </summary>
    Private Sub ReporteDetalladoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteDetalladoToolStripMenuItem1.Click
        Try
            NumeroZ.JrBtnNet10.Texto = "Reporte Detallado por Número Z"

            InicioCarga.Aceptar = False
            NumeroZ.ShowDialog()
            If Not InicioCarga.Aceptar Then Exit Sub

            Call InicioCarga.CambiarCursor()

            AxPrinterFiscal1.PortNumber = InicioCarga.Puerto
            AxPrinterFiscal1.BaudRate = Velocidades(InicioCarga.Velocidad)
            AxPrinterFiscal1.MessagesOn = True
            ' The second argument "D" is what separates this call from the total report. The Z
            ' range is read from the dialog after ShowDialog returns.
            InicioCarga.Respuesta = AxPrinterFiscal1.Audit("Z", "D", NumeroZ.MaskedTextBox1.Text, NumeroZ.MaskedTextBox2.Text)

            Call InicioCarga.MOk()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ReporteTotalGeneralConRedondeoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            NumeroZ.JrBtnNet10.Texto = "Reporte Total General Con Redondeo por Número Z"

            InicioCarga.Aceptar = False
            NumeroZ.ShowDialog()
            If Not InicioCarga.Aceptar Then Exit Sub

            Call InicioCarga.CambiarCursor()

            AxPrinterFiscal1.PortNumber = InicioCarga.Puerto
            AxPrinterFiscal1.BaudRate = Velocidades(InicioCarga.Velocidad)
            AxPrinterFiscal1.MessagesOn = True
            InicioCarga.Respuesta = AxPrinterFiscal1.Audit("Z", "T", NumeroZ.MaskedTextBox1.Text, NumeroZ.MaskedTextBox2.Text)

            Call InicioCarga.MOk()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Epson audit by date range, total variant. Unlike the other Epson handlers, MOk also runs in
    ''' the Catch, so it is reached whether or not the command throws.
    ''' </summary>
    Private Sub ReporteTotalGeneralToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteTotalGeneralToolStripMenuItem.Click
        Dim FechaInicio As String
        Dim FechaFin As String
        Try
            Fechas.JrBtnNet10.Texto = "Reporte Total General por Fecha"

            InicioCarga.Aceptar = False
            Fechas.ShowDialog()
            If Not InicioCarga.Aceptar Then Exit Sub

            Call InicioCarga.CambiarCursor()

            AxPrinterFiscal1.PortNumber = InicioCarga.Puerto
            AxPrinterFiscal1.BaudRate = Velocidades(InicioCarga.Velocidad)
            AxPrinterFiscal1.MessagesOn = True

            ' Only SelectionRange.Start of each calendar is used: the first calendar gives the
            ' start date and the second the end date. Format with "yyMMdd" yields six digits, two
            ' each for year, month and day. Nothing here checks that the start date comes before
            ' the end date.
            FechaInicio = Format(Fechas.MonthCalendar1.SelectionRange.Start, "yyMMdd")
            FechaFin = Format(Fechas.MonthCalendar2.SelectionRange.Start, "yyMMdd")

            ' "F" selects a range by date, in contrast to "Z" for the handlers that use Z numbers.
            InicioCarga.Respuesta = AxPrinterFiscal1.Audit("F", "T", FechaInicio, FechaFin)

            Call InicioCarga.MOk()
        Catch ex As Exception
            ' MOk is called here too, so the step that follows CambiarCursor still happens when
            ' Audit or the formatting throws.
            Call InicioCarga.MOk()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Date-range audit with the detailed variant; everything else matches the total handler above.
    ''' </summary>
    Private Sub ReporteDetalladoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteDetalladoToolStripMenuItem.Click
        Dim FechaInicio As String
        Dim FechaFin As String
        Try
            Fechas.JrBtnNet10.Texto = "Reporte Detallado por Fecha"

            InicioCarga.Aceptar = False
            Fechas.ShowDialog()
            If Not InicioCarga.Aceptar Then Exit Sub

            Call InicioCarga.CambiarCursor()

            AxPrinterFiscal1.PortNumber = InicioCarga.Puerto
            AxPrinterFiscal1.BaudRate = Velocidades(InicioCarga.Velocidad)
            AxPrinterFiscal1.MessagesOn = True

            FechaInicio = Format(Fechas.MonthCalendar1.SelectionRange.Start, "yyMMdd")
            FechaFin = Format(Fechas.MonthCalendar2.SelectionRange.Start, "yyMMdd")

            ' "D" in second position gives the detailed report; the dates are the same six-digit
            ' strings built just above.
            InicioCarga.Respuesta = AxPrinterFiscal1.Audit("F", "D", FechaInicio, FechaFin)

            Call InicioCarga.MOk()
        Catch ex As Exception
            Call InicioCarga.MOk()
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Hasar"

    ''' <summary>
    ''' Hasar total report by date range. The dates are chosen before any HASAR object exists, so
    ''' cancelling the dialog never touches the printer.
    ''' </summary>
    Private Sub ReporteTotalGeneralToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteTotalGeneralToolStripMenuItem2.Click
        Dim FechaInicio As String
        Dim FechaFin As String

        Dim Printer1 As HASAR
        Try
            Fechas.JrBtnNet10.Texto = "Reporte Total General por Fecha"

            InicioCarga.Aceptar = False
            Fechas.ShowDialog()
            If Not InicioCarga.Aceptar Then Exit Sub

            ' The dates are formatted to "yyMMdd" strings here and parsed back to Date below, so
            ' the Date values passed to the printer carry no time of day.
            FechaInicio = Format(Fechas.MonthCalendar1.SelectionRange.Start, "yyMMdd")
            FechaFin = Format(Fechas.MonthCalendar2.SelectionRange.Start, "yyMMdd")

            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)

            Printer1 = A1

            Printer1.AutodetectarModelo()
            Printer1.Comenzar()
            ' The round trip through ParseExact with the invariant culture reads the two-digit
            ' year through that calendar's two-digit-year window. The final False picks the total
            ' report; the detailed handler passes True.
            Printer1.ReporteZPorFechas(Date.ParseExact(FechaInicio, "yyMMdd", Globalization.CultureInfo.InvariantCulture), Date.ParseExact(FechaFin, "yyMMdd", Globalization.CultureInfo.InvariantCulture), False)

            Printer1.Finalizar()
        Catch ex As Exception
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Hasar total report by date, ending in ReporteZPorFechas with True.
    ''' </summary>
    Private Sub ReporteDetalladoToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteDetalladoToolStripMenuItem2.Click
        Dim FechaInicio As String
        Dim FechaFin As String

        Dim Printer1 As HASAR
        Try
            Fechas.JrBtnNet10.Texto = "Reporte Detallado por Fecha"

            InicioCarga.Aceptar = False
            Fechas.ShowDialog()
            If Not InicioCarga.Aceptar Then Exit Sub

            FechaInicio = Format(Fechas.MonthCalendar1.SelectionRange.Start, "yyMMdd")
            FechaFin = Format(Fechas.MonthCalendar2.SelectionRange.Start, "yyMMdd")

            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)

            Printer1 = A1

            Printer1.AutodetectarModelo()
            Printer1.Comenzar()
            ' True as the third argument is the only difference from the total-by-date call.
            Printer1.ReporteZPorFechas(Date.ParseExact(FechaInicio, "yyMMdd", Globalization.CultureInfo.InvariantCulture), Date.ParseExact(FechaFin, "yyMMdd", Globalization.CultureInfo.InvariantCulture), True)

            Printer1.Finalizar()
        Catch ex As Exception
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hasar total report by Z-number range, with the start and end numbers taken as text from the
    ''' NumeroZ dialog.
    ''' </summary>
    Private Sub ReporteTotalGeneralToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteTotalGeneralToolStripMenuItem3.Click

        Dim Printer1 As HASAR
        Try
            NumeroZ.JrBtnNet10.Texto = "Reporte Total General por Numero Z"

            InicioCarga.Aceptar = False
            NumeroZ.ShowDialog()
            If Not InicioCarga.Aceptar Then Exit Sub

            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)

            Printer1 = A1

            Printer1.AutodetectarModelo()
            Printer1.Comenzar()

            ' The masked-box strings go straight to the library; False selects the total variant,
            ' mirroring the date-range call.
            Printer1.ReporteZPorNumeros(NumeroZ.MaskedTextBox1.Text, NumeroZ.MaskedTextBox2.Text, False)

            Printer1.Finalizar()
        Catch ex As Exception
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Detailed counterpart of the Z-number range report; the only change is True as the last
    ''' argument.
    ''' </summary>
    Private Sub ReporteDetalladoToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReporteDetalladoToolStripMenuItem3.Click

        Dim Printer1 As HASAR
        Try
            NumeroZ.JrBtnNet10.Texto = "Reporte Detallado por Numero Z"

            InicioCarga.Aceptar = False
            NumeroZ.ShowDialog()
            If Not InicioCarga.Aceptar Then Exit Sub

            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)

            Printer1 = A1

            Printer1.AutodetectarModelo()
            Printer1.Comenzar()

            ' Same range source as the total version; True selects the detailed report.
            Printer1.ReporteZPorNumeros(NumeroZ.MaskedTextBox1.Text, NumeroZ.MaskedTextBox2.Text, True)

            Printer1.Finalizar()
        Catch ex As Exception
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Single-day Hasar report chosen by one Z number. It reuses the two-field NumeroZ dialog.
    ''' </summary>
    Private Sub ReportePorNúmeroDeZToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportePorNúmeroDeZToolStripMenuItem.Click

        Dim Printer1 As HASAR
        Try
            NumeroZ.JrBtnNet10.Texto = "Reporte Diario por Numero Z"

            InicioCarga.Aceptar = False
            NumeroZ.ShowDialog()
            If Not InicioCarga.Aceptar Then Exit Sub

            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)

            Printer1 = A1

            Printer1.AutodetectarModelo()
            Printer1.Comenzar()

            ' Only MaskedTextBox1 is read; whatever is typed in the second field does not reach
            ' the printer.
            Printer1.ReporteZIndividualPorNumero(NumeroZ.MaskedTextBox1.Text)

            Printer1.Finalizar()
        Catch ex As Exception
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Single-day Hasar report chosen by date through the two-calendar Fechas dialog.
    ''' </summary>
    Private Sub ReportePorFechaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportePorFechaToolStripMenuItem.Click
        Dim FechaInicio As String
        Dim FechaFin As String

        Dim Printer1 As HASAR
        Try
            Fechas.JrBtnNet10.Texto = "Reporte Diario por Fecha"

            InicioCarga.Aceptar = False
            Fechas.ShowDialog()
            If Not InicioCarga.Aceptar Then Exit Sub

            FechaInicio = Format(Fechas.MonthCalendar1.SelectionRange.Start, "yyMMdd")
            FechaFin = Format(Fechas.MonthCalendar2.SelectionRange.Start, "yyMMdd")

            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)

            Printer1 = A1

            Printer1.AutodetectarModelo()
            Printer1.Comenzar()
            ' Only the start date from the first calendar is passed, after the same yyMMdd
            ' format-and-parse round trip used by the range reports.
            Printer1.ReporteZIndividualPorFecha(Date.ParseExact(FechaInicio, "yyMMdd", Globalization.CultureInfo.InvariantCulture))

            Printer1.Finalizar()
        Catch ex As Exception
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for the next IVA block in a new Hasar session. It sets no ResumenIVA here, unlike the
    ''' two handlers that start an IVA summary.
    ''' </summary>
    Private Sub ContinuarInformaciónDeIVAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContinuarInformaciónDeIVAToolStripMenuItem.Click
        Dim Printer1 As HASAR
        Try
            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)
            Printer1 = A1

            Printer1.AutodetectarModelo()
            Printer1.Comenzar()

            ' PedirSiguienteIVA is sent on its own between Comenzar and Finalizar, with no
            ' PedirPrimerIVA before it in this session.
            Printer1.PedirSiguienteIVA()

            Printer1.Finalizar()

        Catch ex As Exception
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a daily IVA summary on the Hasar printer.
    ''' </summary>
    Private Sub InformeAcumuladoDiarioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformeAcumuladoDiarioToolStripMenuItem.Click
        Dim Printer1 As HASAR
        Try
            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)
            Printer1 = A1

            Printer1.AutodetectarModelo()
            Printer1.Comenzar()

            ' ResumenIVA has to be assigned before PedirPrimerIVA, because that property is what
            ' separates this request from the per-document summary below.
            Printer1.ResumenIVA = FiscalPrinterLib.TiposDeResumenIVA.RESUMEN_IVA_DIARIO
            Printer1.PedirPrimerIVA()

            Printer1.Finalizar()

        Catch ex As Exception
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts an IVA summary of the last document; the session and call order match the daily
    ''' summary.
    ''' </summary>
    Private Sub InformeÚltimoDocumentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformeÚltimoDocumentoToolStripMenuItem.Click
        Dim Printer1 As HASAR
        Try
            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)
            Printer1 = A1

            Printer1.AutodetectarModelo()
            Printer1.Comenzar()

            ' Choosing RESUMEN_IVA_DOCUMENTO instead of RESUMEN_IVA_DIARIO is the only difference
            ' from the daily handler.
            Printer1.ResumenIVA = FiscalPrinterLib.TiposDeResumenIVA.RESUMEN_IVA_DOCUMENTO
            Printer1.PedirPrimerIVA()

            Printer1.Finalizar()

        Catch ex As Exception
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Otros"
    ''' <summary>
    ''' Public, so the Hasar cash drawer can be opened from outside this form too. It uses the same
    ''' session order and CerrarSesion error path as the menu commands.
    ''' </summary>
    Public Sub AbreCajaHs()
        Dim Printer1 As HASAR
        Try
            Dim A1 As New HASAR
            A1.Modelo = InicioCarga.Modelo
            A1.Puerto = InicioCarga.Puerto
            A1.Baudios = Velocidades(InicioCarga.Velocidad)
            Printer1 = A1

            Printer1.AutodetectarModelo()
            Printer1.Comenzar()
            Printer1.AbrirCajonDeDinero()
            Printer1.Finalizar()
        Catch ex As Exception
            CerrarSesion(Printer1)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Public Epson cash-drawer opener that works through drawer "1" and then drawer "2".
    ''' </summary>
    Public Sub AbreCajaEP()
        Try
            Call InicioCarga.CambiarCursor()

            AxPrinterFiscal1.PortNumber = InicioCarga.Puerto
            AxPrinterFiscal1.BaudRate = Velocidades(InicioCarga.Velocidad)
            AxPrinterFiscal1.MessagesOn = True

            ' The result of the first drawer decides whether the second one is tried.
            InicioCarga.Respuesta = AxPrinterFiscal1.OpenCashDrawer("1")
            ' Drawer "2" is sent only when the first call returned a true value. Respuesta ends up
            ' holding the last result: the first call's when it failed, otherwise the second
            ' call's.
            If InicioCarga.Respuesta Then InicioCarga.Respuesta = AxPrinterFiscal1.OpenCashDrawer("2")

            Call InicioCarga.MOk()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Thin wrapper, so the Epson drawer code lives in one public method shared by this menu item
    ''' and any outside caller.
    ''' </summary>
    Private Sub AbreCajaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbreCajaToolStripMenuItem.Click
        Call AbreCajaEP()
    End Sub

    ''' <summary>
    ''' Thin wrapper that calls the public Hasar drawer method.
    ''' </summary>
    Private Sub AbreCajaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbreCajaToolStripMenuItem1.Click
        Call AbreCajaHs()
    End Sub

    ''' <summary>
    ''' Closes the form. Each Hasar object is created inside its handler, so this form keeps no
    ''' printer session open between clicks.
    ''' </summary>
    Private Sub Salir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Salir.Click
        Me.Close()
    End Sub

#End Region


End Class
