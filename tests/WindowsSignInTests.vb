''' <summary>
''' Tests the Login dialog and the Logon path with Windows authentication. The server name is read
''' from the second comma-separated field of the .ags file in the startup folder. Tests write a
''' known record to the last-login file before opening Login, so the prefilled fields are
''' predictable. The Windows-record test appends a record to the .ags file and writes the original
''' text back in Finally.
''' </summary>
Public Class WindowsSignInTests
    Private Shared ReadOnly Ags As String = IO.Path.Combine(Application.StartupPath, "sqlcompany.ags")
    Private Shared ReadOnly LastLogin As String = IO.Path.Combine(Application.StartupPath, "torrera.temp")

    ''' <summary>The stand-in's address, from the shipped record of sqlcompany.ags.</summary>
    Private Shared Function Server() As String
        ' Takes field index 1 of the comma-split text, and throws if there are fewer than two
        ' fields.
        Return IO.File.ReadAllText(Ags).Split(","c)(1)
    End Function

    ''' <summary>Presses Esc on the logged-out shell as a user does and returns the Login it opens.</summary>
    Private Shared Function EscOnTheShell() As gartaza.Login
        Dim main = Shell.MainWindow()
        ' Puts the shell in its logged-out state first. Then a WM_KEYDOWN (0x100) for Escape goes
        ' through the tab control's PreProcessMessage, the route a real keypress takes. It is
        ' posted so the test can wait for Login.
        Shell.Run(Sub() main.LOGINDISABLED())
        Shell.Post(Sub()
                       Dim key = Message.Create(main.MDITAB.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)
                       main.MDITAB.PreProcessMessage(key)
                   End Sub)
        Return Shell.WaitFor(Of gartaza.Login)()
    End Function

    <Fact>
    Public Sub EscOpensLoginFromTheLastLoginListsTheDatabasesSignsInWithWindowsAndLogoutBacksItUp()
        Dim main = Shell.MainWindow()
        IO.File.WriteAllText(LastLogin, Server() & ",gartaza,admin" & vbCrLf)
        Dim login = EscOnTheShell()
        ' Opened from the last-login file, the dialog is marked "recent", its fields come from
        ' that record and the server panel is hidden.
        Assert.Equal({"recent", Server(), "gartaza", "admin", "False"}, Shell.Run(Function() {login.AccessibleName, login.TServerName.Text, login.CCompany.Text, login.TUserName.Text, CStr(login.pnlServer.Visible)}))
        Shell.Run(Sub()
                      login.btnShow.PerformClick()
                      login.BTNCompany.PerformClick()
                  End Sub)
        Dim deadline = Now.AddSeconds(20)
        ' The company list fills in after the button clicks, so this polls for up to 20 s until
        ' items appear.
        Do While Shell.Run(Function() login.CCompany.Items.Count) = 0 AndAlso Now < deadline
            Thread.Sleep(100)
        Loop
        Assert.Equal({"master", "gartaza"}, Shell.Run(Function() login.CCompany.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray))
        Shell.Run(Sub()
                      login.TPassword.Text = "admin"
                      login.OK_Button.PerformClick()
                  End Sub)
        deadline = Now.AddSeconds(20)
        ' Sign-in finishes after OK returns, so this polls until the menu stops reading "Login".
        Do While Shell.Run(Function() main.Login_Menu.Text) = "Login" AndAlso Now < deadline
            Thread.Sleep(100)
        Loop
        Assert.Equal("Logout", Shell.Run(Function() main.Login_Menu.Text))
        Assert.Equal({"admin", "gartaza"}, Shell.Run(Function() {main.Username.Text, main.CompanyName.Text}))
        ' Integrated Security in the connection string shows that Windows authentication was used.
        Assert.Contains("Integrated Security=True", gartaza.My.MySettings.Default.ConnectionString)
        ' After a successful sign-in, the last-login file holds the same record.
        Assert.Equal(Server() & ",gartaza,admin", IO.File.ReadAllText(LastLogin).Trim)
        Shell.Run(Sub() Shell.Click(Shell.Home().BTN_Login))
        ' Logout backs up the database into the Backup folder, under a file name that starts with
        ' the database name and an underscore.
        Assert.StartsWith("Backed up to " & IO.Path.Combine(Application.StartupPath, "Backup", "gartaza_"), Shell.LastMessage())
        Assert.Equal("Login", Shell.Run(Function() main.Login_Menu.Text))
    End Sub

    <Fact>
    Public Sub LoginWithAWrongPasswordClosesWithoutSigningIn()
        IO.File.WriteAllText(LastLogin, Server() & ",gartaza,admin" & vbCrLf)
        Dim login = EscOnTheShell()
        Shell.Run(Sub()
                      login.TPassword.Text = "wrong"
                      login.OK_Button.PerformClick()
                  End Sub)
        ' With a wrong password the dialog closes and the shell stays logged out.
        Assert.False(Shell.Run(Function() login.Visible))
        Assert.Equal("Login", Shell.Run(Function() Shell.MainWindow().Login_Menu.Text))
    End Sub

    <Fact>
    Public Sub LogonSignsInAWindowsAuthenticationRecord()
        Dim shipped = IO.File.ReadAllText(Ags)
        ' The appended record points at the same server and database, and Finally restores the
        ' file for later tests.
        IO.File.WriteAllText(Ags, shipped & "WINDOWS," & Server() & ",gartaza,WINDOWS,,,DEMO TRADERS~")
        Try
            Assert.Equal("", Shell.Login("WINDOWS", "admin", "admin"))
            Dim main = Shell.MainWindow()
            ' The server tag and user type show that the Windows record was the one used.
            Assert.Equal({"Logout", "WINDOWS", "ADMIN"}, Shell.Run(Function() {main.Login_Menu.Text, CStr(main.SERVERNAME.Tag), main.Usertype.Text}))
            Assert.Contains("Integrated Security=True", gartaza.My.MySettings.Default.ConnectionString)
        Finally
            IO.File.WriteAllText(Ags, shipped)
        End Try
    End Sub
End Class
