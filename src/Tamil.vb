''' <summary>
''' Opened from AGSForm's Tamil and About buttons (Tag = the button's Tag) as a modal dialog.
''' For now only the dialog shape: a caption with OK/Cancel (ShowDialog gives OK or Cancel).
''' </summary>
Public Class Tamil
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Text = "Tamil typing / about", .AutoSize = False, .Location = New Point(12, 12), .Size = New Size(296, 40)}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .DialogResult = Windows.Forms.DialogResult.OK, .Location = New Point(152, 62), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(233, 62), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "TAMIL"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(320, 100)
        Controls.AddRange(New Control() {Label1, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub
End Class
