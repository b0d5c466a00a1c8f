' On load, the form fills itself with the report viewer and refreshes its report.
Imports Microsoft.Reporting.WinForms

Public Class frmReview
    Private Sub frmReview_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Any value other than 30 leaves the viewer untouched.
        Select Case ReviewIndicator
            Case 30
                With rpvChidush
                    .Visible = True
                    .Dock = DockStyle.Fill
                    .RefreshReport()
                End With
        End Select
    End Sub

End Class
