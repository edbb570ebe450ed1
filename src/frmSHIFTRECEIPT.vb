''' <summary>
''' Shift receipt entry, opened by MAINFORM menu M2_3_12 as a tab (Text "RECEIPT").
''' For now it only says what it is and can be closed.
''' </summary>
Public Class frmSHIFTRECEIPT
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Text = "Shift receipt", .Dock = DockStyle.Top, .Height = 40, .Padding = New Padding(12, 0, 0, 0), .TextAlign = ContentAlignment.MiddleLeft}
    Friend WithEvents BTN_Close As New Button With {.Text = "Close", .Location = New Point(12, 52), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "RECEIPT"
        ClientSize = New Size(600, 400)
        Label1.Font = New Font(Font, FontStyle.Bold)
        Controls.Add(BTN_Close)
        Controls.Add(Label1)
    End Sub

    Private Sub BTN_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_Close.Click
        Close()
    End Sub
End Class
