' Stand-in for Microsoft.Reporting.WinForms (the report viewer control, which cannot be had here), with
' only the members VisorListados uses. No report layout (.rdlc) is rendered: RefreshReport shows the
' table of DataSources(0) in a read-only grid.
Imports System.Collections.ObjectModel

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits Control

        Private ReadOnly Grilla As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

        Public ReadOnly Property LocalReport As New LocalReport
        Public ReadOnly Property ServerReport As New ServerReport

        Public Sub New()
            Controls.Add(Grilla)
        End Sub

        Public Sub RefreshReport()
            Grilla.DataSource = If(LocalReport.DataSources.Count > 0, LocalReport.DataSources(0).Value, Nothing)
        End Sub
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New ReportDataSourceCollection
        Public Property ReportEmbeddedResource As String

        ''' <summary>The parameter is taken and not used, since no report layout is rendered.</summary>
        Public Sub SetParameters(parameter As ReportParameter)
        End Sub
    End Class

    Public Class ServerReport
        Public Property ReportServerUrl As Uri
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
    End Class

    Public Class ReportParameter
        Public Property Name As String
        Public Property Values As New List(Of String)

        Public Sub New(name As String, value As String)
            Me.Name = name
            Values.Add(value)
        End Sub
    End Class

End Namespace
