''' <summary>
''' Tab page of a designed report (MAINFORM.MENUCLICK, report kinds None/Manual/Ledger): MAINFORM
''' sets Text, ReportName and ReportID. Only the shape for now: the page names the report.
''' </summary>
Public Class LOAD_REPORT
    Inherits System.Windows.Forms.Form

    Public ReportName As String = ""
    Public ReportID As String = ""
    Friend WithEvents TITLELabel As New Label With {.Dock = DockStyle.Top, .Height = 32, .TextAlign = ContentAlignment.MiddleLeft,
        .Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Bold)}

    Public Sub New()
        Controls.Add(TITLELabel)
    End Sub

    Private Sub LOAD_REPORT_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        TITLELabel.Text = ReportName.ToUpper & " (" & ReportID & ")"
    End Sub
End Class
