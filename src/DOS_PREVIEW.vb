''' <summary>
''' Tab page of a text-mode (CUI) report (MAINFORM.MENUCLICK, report kind "CUIReport"): MAINFORM
''' sets MANUALQUERY (the report kind), ReportID and ReportName. Only the shape for now: the page
''' names the report.
''' </summary>
Public Class DOS_PREVIEW
    Inherits System.Windows.Forms.Form

    Public MANUALQUERY As String = ""
    Public ReportID As String = ""
    Public ReportName As String = ""
    Friend WithEvents TITLELabel As New Label With {.Dock = DockStyle.Top, .Height = 32, .TextAlign = ContentAlignment.MiddleLeft,
        .Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Bold)}

    Public Sub New()
        Controls.Add(TITLELabel)
    End Sub

    Private Sub DOS_PREVIEW_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Text = ReportName
        TITLELabel.Text = ReportName.ToUpper & " (" & ReportID & ")"
    End Sub
End Class
