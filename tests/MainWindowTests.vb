Public Class MainWindowTests
    <Fact>
    Public Sub StartShowsTheShellWithItsTabHostAndStatusStrip()
        Dim main = Shell.MainWindow()
        Assert.True(Shell.Run(Function() main.Visible AndAlso main.MDITAB.Visible AndAlso main.StatusStrip.Visible))
        Assert.IsType(Of gartaza.AGSForm)(Shell.Run(Function() main.MDITAB.TabPages(0).Controls(0)))
    End Sub
End Class
