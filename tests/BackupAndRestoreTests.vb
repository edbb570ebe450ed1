''' <summary>
''' Writes a backup through the backup dialog reached from the home launcher, changes one account's
''' city, then restores first from a temporary text file and then from the real backup. The city is
''' checked after each restore attempt, and the messages both attempts leave behind are checked
''' afterwards. A second test sets the server name to this computer's SQLEXPRESS instance so that
''' logging out writes a backup. It then reads the file named in the last message. Both tests find
''' the backup file from the Backed up to message.
''' </summary>
Public Class BackupAndRestoreTests
    <Fact>
    Public Sub RestoreUndoesChangesSinceTheBackupAndRefusesAFileThatIsNotABackup()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Launch(Function(h) h.BTN_Backup, "M3_1")
        Dim backup = Shell.WaitFor(Of gartaza.BACKUP_DB)()
        Dim file = Shell.Run(Function() backup.FILELOCATION2.Text)
        Shell.Run(Sub() backup.OK_Button.PerformClick())
        Assert.Equal("Backed up to " & file, Shell.LastMessage())
        Dim city = Function() Shell.Run(Function() gartaza.SingleString("SELECT City FROM Master_Account WHERE ID=3"))
        Shell.Run(Function() gartaza.Cmd_Execute("UPDATE Master_Account SET City='CHANGED' WHERE ID=3"))

        Dim notBackup = IO.Path.GetTempFileName()
        IO.File.WriteAllText(notBackup, "not a backup")
        Shell.Launch(Function(h) h.BTN_Backup, "M3_2")
        Dim restore = Shell.WaitFor(Of gartaza.BACKUP_DB)()
        ' The file that is not a backup goes first, so its refusal must leave the changed city in
        ' place. The real restore after it must bring back the value the backup holds.
        For Each source In {notBackup, file}
            Shell.Run(Sub()
                          restore.FILELOCATION2.Text = source
                          restore.OK_Button.PerformClick()
                      End Sub)
            Assert.Equal(If(source = file, "CHENNAI", "CHANGED"), city())
        Next
        Assert.Equal("Restored from " & file, Shell.LastMessage())
        ' The refusal is second to last because the successful restore that follows adds its own
        ' message after it.
        Assert.Equal("The media family on device '" & notBackup & "' is incorrectly formed. SQL Server cannot process this media family." &
                     vbCrLf & "RESTORE DATABASE is terminating abnormally.", Shell.Messages(Shell.Messages.Count - 2))
        IO.File.Delete(notBackup)
        Thread.Sleep(300)
        Assert.False(Shell.Run(Function() restore.Visible))
    End Sub

    <Fact>
    Public Sub LogoutBacksUpWhenTheServerIsThisComputer()
        Dim main = Shell.MainWindow()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Run(Sub() main.SERVERNAME.Text = Environment.MachineName & "\SQLEXPRESS")
        Shell.Run(Sub() Shell.Click(Shell.Home().BTN_Login))
        Assert.StartsWith("Backed up to ", Shell.LastMessage())
        Dim file = Shell.LastMessage().Substring("Backed up to ".Length)
        Assert.StartsWith("TAPE", IO.File.ReadAllText(file))
        Assert.Equal("Login", Shell.Run(Function() main.Login_Menu.Text))
    End Sub
End Class
