Public Class MainWindowTests
    <Fact>
    Public Sub StartShowsTheShellWithItsTabHostAndStatusStrip()
        Dim main = Shell.MainWindow()
        Assert.True(Shell.Run(Function() main.Visible AndAlso main.MDITAB.Visible AndAlso main.StatusStrip.Visible))
        Assert.Equal("user name", Shell.Run(Function() main.Username.Text))
    End Sub
End Class
