''' <summary>
''' Cancel a sales bill, opened by MAINFORM menu M2_5_3 as a modal dialog after the ADMIN/MANAGER password
''' (OK would mean a bill was cancelled). For now it only says what it is and can be closed (Cancel).
''' </summary>
Public Class CANCEL_SALES
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Text = "Cancel sales bill", .AutoSize = False, .Location = New Point(12, 12), .Size = New Size(296, 40)}
    Friend WithEvents BTN_Close As New Button With {.Text = "Close", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(233, 62), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "CANCEL SALES"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(320, 100)
        Label1.Font = New Font(Font, FontStyle.Bold)
        Controls.AddRange(New Control() {Label1, BTN_Close})
        CancelButton = BTN_Close
    End Sub
End Class
