''' <summary>
''' Production entry, opened by MAINFORM menu M2_4_8 as a tab (Text "production"); MAINFORM sets Salestype to
''' "PRODUCTION_" and the id of the production account (ACCOUNTTYPE 308). For now it only says what it is and can be closed.
''' </summary>
Public Class Master_Productions
    Inherits System.Windows.Forms.Form

    ''' <summary>The bill type of the production: "PRODUCTION_" and the production account id.</summary>
    Public Salestype As String = ""

    Friend WithEvents Label1 As New Label With {.Text = "Production entry", .Dock = DockStyle.Top, .Height = 40, .Padding = New Padding(12, 0, 0, 0), .TextAlign = ContentAlignment.MiddleLeft}
    Friend WithEvents BTN_Close As New Button With {.Text = "Close", .Location = New Point(12, 52), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "production"
        ClientSize = New Size(600, 400)
        Label1.Font = New Font(Font, FontStyle.Bold)
        Controls.Add(BTN_Close)
        Controls.Add(Label1)
    End Sub

    Private Sub BTN_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_Close.Click
        Close()
    End Sub
End Class
