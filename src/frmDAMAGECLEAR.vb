''' <summary>
''' Damage-return clearing of a party, opened from the bill clearing window's "n Bills" link:
''' TITLELabel.Text is the party's name and TITLELabel.Tag its Master_Account ID. Only the shape
''' for now: the window shows the party and closes.
''' </summary>
Public Class frmDAMAGECLEAR
    Inherits System.Windows.Forms.Form

    Friend WithEvents TITLELabel As New Label With {.Dock = DockStyle.Top, .Height = 32, .TextAlign = ContentAlignment.MiddleCenter,
        .Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Bold)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Close", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(193, 48), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "DAMAGE RETURNS"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(280, 86)
        Controls.AddRange(New Control() {TITLELabel, Cancel_Button})
        CancelButton = Cancel_Button
    End Sub
End Class
