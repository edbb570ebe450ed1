''' <summary>
''' The window of a menu item whose screen is not part of this code (MASTER_INCREMENT, frmSHIFTRECEIPT,
''' ...): opened as a tab of MAINFORM, it says what it is and can be closed, which removes its tab.
''' </summary>
Public Class PLAIN_TAB
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Dock = DockStyle.Top, .Height = 40, .Padding = New Padding(12, 0, 0, 0), .TextAlign = ContentAlignment.MiddleLeft}
    Friend WithEvents BTN_Close As New Button With {.Text = "Close", .Location = New Point(12, 52), .Size = New Size(75, 26)}

    Public Sub New(ByVal Caption As String, ByVal Title As String)
        Text = Title
        ClientSize = New Size(600, 400)
        Label1.Text = Caption
        Label1.Font = New Font(Font, FontStyle.Bold)
        Controls.Add(BTN_Close)
        Controls.Add(Label1)
    End Sub

    Private Sub BTN_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_Close.Click
        Close()
    End Sub
End Class
