''' <summary>
''' The dialog of a menu item whose screen is not part of this code (DAYCASH, SALES_ADJUSTMENT, ...):
''' it says what it is, and Close or Esc ends it with Cancel.
''' </summary>
Public Class PLAIN_DIALOG
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.AutoSize = False, .Location = New Point(12, 12), .Size = New Size(296, 40)}
    Friend WithEvents BTN_Close As New Button With {.Text = "Close", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(233, 62), .Size = New Size(75, 26)}

    Public Sub New(ByVal Caption As String, ByVal Title As String)
        Text = Title
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(320, 100)
        Label1.Text = Caption
        Label1.Font = New Font(Font, FontStyle.Bold)
        Controls.AddRange(New Control() {Label1, BTN_Close})
        CancelButton = BTN_Close
    End Sub
End Class
