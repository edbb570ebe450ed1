Partial Public Class MAINFORM

    ''' <summary>
    ''' Esc on the logged-out shell (RECENT is the form's CancelButton) opens Login, with the server, database
    ''' and user of the last login filled from torrera.temp; a successful login sets the shell up as
    ''' LOGIN_MENU_CLICK does.
    ''' </summary>
    Private Sub RECENT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RECENT.Click
        If Login_Menu.Text <> "Login" Then Exit Sub
        Using LG As New Login
            LG.AccessibleName = "recent"
            Dim LastLogin As String = Application.StartupPath & "\torrera.temp"
            If IO.File.Exists(LastLogin) Then
                Dim Last() As String = IO.File.ReadAllText(LastLogin).Trim.Split(",")
                LG.TServerName.Text = Last(0)
                LG.CCompany.Text = Last(1)
                LG.TUserName.Text = Last(2)
            End If
            If LG.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        End Using
        LOGGEDIN()
    End Sub

    ''' <summary>A hidden button takes no PerformClick, so Esc raises the hidden CancelButton's Click here.</summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If keyData <> Keys.Escape Then Return MyBase.ProcessDialogKey(keyData)
        RECENT_Click(RECENT, EventArgs.Empty)
        Return True
    End Function
End Class
