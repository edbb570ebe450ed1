''' <summary>
''' Password prompt of the password gates (AGSForm connection and common settings, MAINFORM sales
''' adjustment and sales cancel, report delete, bill clearing). Callers use its default instance:
''' PASSWORDFORM.ShowDialog() (OK or Cancel), then read the typed password from PASSWORDFORM.TextBox1.Text.
''' TextBox1 is cleared each time the window is shown. Enter = OK, Esc = Cancel.
''' </summary>
Public Class PASSWORDFORM
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Text = "Enter Password", .AutoSize = True, .Location = New Point(12, 15)}
    Friend WithEvents TextBox1 As New TextBox With {.PasswordChar = "*"c, .Location = New Point(12, 38), .Width = 256}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .DialogResult = Windows.Forms.DialogResult.OK, .Location = New Point(112, 72), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(193, 72), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "PASSWORD"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(280, 110)
        Controls.AddRange(New Control() {Label1, TextBox1, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        ActiveControl = TextBox1
    End Sub

    Private Sub PASSWORDFORM_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Visible Then
            TextBox1.Clear()
            ActiveControl = TextBox1
        End If
    End Sub
End Class
