''' <summary>
''' Asks the report manager (MANAGE_REPORT) where a copied or imported report goes, through its
''' default instance: ReportName.Text is the new menu text and ReportType one of "SubOridianate"
''' (a child of the selected report), "Coordinate" (next to it) or "Replace" (in its place, used
''' by import only). ReportName is cleared each time the window is shown. Enter = OK, Esc = Cancel.
''' </summary>
Public Class MANGAREPORT_DIALOG
    Inherits System.Windows.Forms.Form

    Public ReportType As String = "SubOridianate"
    Friend WithEvents LName As New Label With {.Text = "Report Name", .AutoSize = True, .Location = New Point(12, 15)}
    Friend WithEvents ReportName As New TextBox With {.Location = New Point(100, 12), .Width = 228}
    Friend WithEvents RSub As New RadioButton With {.Text = "Sub-ordinate (below the selected report)", .AutoSize = True, .Location = New Point(12, 44), .Checked = True}
    Friend WithEvents RCo As New RadioButton With {.Text = "Co-ordinate (next to the selected report)", .AutoSize = True, .Location = New Point(12, 68)}
    Friend WithEvents RReplace As New RadioButton With {.Text = "Replace the selected report (import)", .AutoSize = True, .Location = New Point(12, 92)}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .DialogResult = Windows.Forms.DialogResult.OK, .Location = New Point(172, 124), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(253, 124), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "NEW REPORT"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(340, 162)
        Controls.AddRange(New Control() {LName, ReportName, RSub, RCo, RReplace, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    Private Sub MANGAREPORT_DIALOG_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        ReportName.Clear()
        ActiveControl = ReportName
    End Sub

    Private Sub Type_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RSub.CheckedChanged, RCo.CheckedChanged, RReplace.CheckedChanged
        If RSub.Checked Then
            ReportType = "SubOridianate"
        ElseIf RCo.Checked Then
            ReportType = "Coordinate"
        Else
            ReportType = "Replace"
        End If
    End Sub
End Class
