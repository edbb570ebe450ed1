''' <summary>
''' These tests cover logging in through Shell.Login, which returns the refusal message, or an empty
''' string when login succeeds. They also cover what the main window's status strip and general
''' options hold afterwards. One test appends a connection to an unreachable server to
''' sqlcompany.ags and writes the shipped text back in Finally, so the file is restored even when
''' the assertion fails. The last test shows how each data helper reports failure: 0, an empty
''' string, False, Nothing, or the error text.
''' </summary>
Public Class LoginTests
    <Fact>
    Public Sub ShippedConnectionAndAdminFillTheStatusStrip()
        Dim main = Shell.MainWindow()
        Assert.Equal("", Shell.Login("LOCAL", "admin", "admin"))
        Assert.Equal("Logout", Shell.Run(Function() main.Login_Menu.Text))
        Assert.Equal("DEMO TRADERS", Shell.Run(Function() main.CompanyName.Text))
        Assert.Equal("ADMIN", Shell.Run(Function() main.Username.Text))
        ' The connection name and the financial year are kept in the Tag of the status strip
        ' labels, not in their Text.
        Assert.Equal("LOCAL", Shell.Run(Function() CStr(main.SERVERNAME.Tag)))
        Assert.Equal("2026-2027", Shell.Run(Function() CStr(main.Usertype.Tag)))
        Assert.Equal("ADMIN", Shell.Run(Function() main.Usertype.Text))
        Assert.True(Shell.Run(Function() main.GENERAL_OPTIONS_1.ContainsKey("NOTDUPLICATEBARCODE")))
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Assert.Equal("Invalid Username/Password,Please Re-Enter!", Shell.Login("LOCAL", "admin", "wrong"))
    End Sub

    <Fact>
    Public Sub UnreachableServerGivesConnectionFailure()
        Dim ags = IO.Path.Combine(Application.StartupPath, "sqlcompany.ags")
        Dim shipped = IO.File.ReadAllText(ags)
        ' Each connection is a line of comma-separated fields ended by ~. This one is appended
        ' after the shipped entries, so LOCAL stays listed.
        IO.File.WriteAllText(ags, shipped & "DOWN,127.0.0.2,gartaza,SQL,sa,SqlAdmin1,DEMO TRADERS~")
        Try
            Assert.Equal("Connection Failure,Please Check Connections", Shell.Login("DOWN", "admin", "admin"))
        Finally
            IO.File.WriteAllText(ags, shipped)
        End Try
    End Sub

    <Fact>
    Public Sub F5ListsTheConnectionNames()
        Shell.MainWindow()
        ' The dialog is shown modally inside Post, and the test then finds it with WaitFor.
        Shell.Post(Sub() Call New gartaza.Logon_Search().ShowDialog())
        Dim search = Shell.WaitFor(Of gartaza.Logon_Search)()
        Assert.Equal({"LOCAL"}, Shell.Run(Function() search.NAMELIST.Items.Cast(Of String).ToArray))
        Shell.Run(Sub() search.Close())
    End Sub

    <Fact>
    Public Sub DataHelpersReportFailureByTheirResult()
        Shell.Login("LOCAL", "admin", "admin")
        Assert.Equal(0, Shell.Run(Function() gartaza.SingleInteger("SELECT ID FROM Master_User WHERE Name='nobody'")))
        Assert.Equal("", Shell.Run(Function() gartaza.SingleString("SELECT Name FROM Master_User WHERE ID=-1")))
        Assert.Equal(1, Shell.Run(Function() gartaza.SingleInteger("SELECT ID FROM Master_User WHERE Name='ADMIN'")))
        Assert.False(Shell.Run(Function() gartaza.Cmd_Execute("UPDATE NoSuchTable SET X=1")))
        Assert.Null(Shell.Run(Function() gartaza.Get_Datatable("SELECT * FROM NoSuchTable")))
        Assert.Contains("NoSuchTable", Shell.Run(Function() gartaza.Get_DTError("SELECT * FROM NoSuchTable")))
        ' On success Get_DTError returns the text True, not a Boolean.
        Assert.Equal("True", Shell.Run(Function() gartaza.Get_DTError("SELECT Name FROM Master_User")))
    End Sub
End Class
