' Stand-in for the report viewer (Microsoft.Reporting.WinForms), which has no build for this OS.
' Only the members that the project calls. RefreshReport checks that the embedded report is
' there and shows the parameter values and the rows of the first data source; it renders no
' RDL layout.
Imports System.Collections.ObjectModel

Namespace Global.Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport
        Public ReadOnly Property ServerReport As New ServerReport
        Private ReadOnly lblParameters As New Label With {.Dock = DockStyle.Top, .AutoSize = True}
        Private ReadOnly dtgRows As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

        Public Sub New()
            Controls.Add(dtgRows)
            Controls.Add(lblParameters)
        End Sub

        Public Sub RefreshReport()
            Using report = GetType(ReportViewer).Assembly.GetManifestResourceStream(LocalReport.ReportEmbeddedResource)
                If report Is Nothing Then
                    lblParameters.Text = "An error occurred during local report processing." & vbCrLf &
                        "The report definition for report '" & LocalReport.ReportEmbeddedResource & "' has not been specified"
                    dtgRows.DataSource = Nothing
                    Return
                End If
            End Using
            lblParameters.Text = String.Join(vbCrLf, LocalReport.Parameters.Select(Function(p) p.Name & ": " & p.Value))
            dtgRows.DataSource = LocalReport.DataSources(0).Value
        End Sub
    End Class

    Public Class LocalReport
        Public Property ReportEmbeddedResource As String
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
        Friend Parameters As ReportParameter() = {}

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            Me.Parameters = parameters.ToArray()
        End Sub
    End Class

    Public Class ServerReport
        Public Property BearerToken As String
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ReportParameter
        Public ReadOnly Name As String
        Public ReadOnly Value As String

        ''' <summary>
        ''' The visible argument is dropped here, whereas the library's ReportParameter keeps it in
        ''' Visible, which decides whether the viewer shows the parameter for entry.
        ''' </summary>
        Public Sub New(name As String, value As String, visible As Boolean)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class
End Namespace
