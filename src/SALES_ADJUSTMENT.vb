''' <summary>
''' Sales adjustment, opened by MAINFORM menu M2_5_2 as a modal dialog after the ADMIN/MANAGER password.
''' For now it only says what it is and can be closed.
''' </summary>
Public Class SALES_ADJUSTMENT
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Text = "Sales adjustment", .AutoSize = False, .Location = New Point(12, 12), .Size = New Size(296, 40)}
    Friend WithEvents BTN_Close As New Button With {.Text = "Close", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(233, 62), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "SALES ADJUSTMENT"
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
