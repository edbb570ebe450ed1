''' <summary>
''' These tests cover the main window's tab host, whose first tab page holds the AGSForm home page
''' while launched windows get tabs of their own. The close-button test launches two windows,
''' presses the close area of every tab from last to first, and expects only the home tab to remain.
''' The login button on that home tab must then still log out.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub StartShowsTheShellWithItsTabHostAndStatusStrip()
        Dim main = Shell.MainWindow()
        Assert.True(Shell.Run(Function() main.Visible AndAlso main.MDITAB.Visible AndAlso main.StatusStrip.Visible))
        Assert.IsType(Of gartaza.AGSForm)(Shell.Run(Function() main.MDITAB.TabPages(0).Controls(0)))
    End Sub

    <Fact>
    Public Sub TabCloseButtonsCloseTheirWindowsButNotTheHomePageSoLogoutWorks()
        Dim main = Shell.MainWindow()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Launch(Function(h) h.BTN_Master, "M1_3")
        Shell.WaitFor(Of gartaza.MASTER_ACCOUNT_II)()
        Shell.Launch(Function(h) h.BTN_Transactions, "M2_3_2")
        Shell.WaitFor(Of gartaza.MASTER_BILLCLEAR)()
        ' The tab strip is the first control inside MDITAB, not MDITAB itself.
        Dim tabs = Shell.Run(Function() CType(main.MDITAB.Controls(0), TabControl))
        Assert.Equal(3, Shell.Run(Function() tabs.TabCount))
        ' A press at the right end of a tab, where its close button is drawn.
        Dim pressCloseButton = Sub(index As Integer) Shell.Run(Sub()
                                                                   Dim tab = tabs.GetTabRect(index)
                                                                   Dim press As New MouseEventArgs(MouseButtons.Left, 1, tab.Right - 10, tab.Top + tab.Height \ 2, 0)
                                                                   GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tabs, {press})
                                                               End Sub)
        ' Tabs are pressed from the highest index down, so earlier indexes stay valid as tabs
        ' close. The press on index 0, the home page, must leave it open.
        pressCloseButton(2)
        pressCloseButton(1)
        pressCloseButton(0)
        Assert.Equal(1, Shell.Run(Function() tabs.TabCount))
        Assert.False(Shell.Run(Function() Application.OpenForms.OfType(Of gartaza.MASTER_ACCOUNT_II).Any OrElse Application.OpenForms.OfType(Of gartaza.MASTER_BILLCLEAR).Any))
        Assert.IsType(Of gartaza.AGSForm)(Shell.Run(Function() tabs.TabPages(0).Controls(0)))
        ' Clicking the home page's login button while logged in logs out, and the menu text
        ' turning back to Login shows it.
        Shell.Run(Sub() Shell.Click(Shell.Home().BTN_Login))
        Assert.Equal("Login", Shell.Run(Function() main.Login_Menu.Text))
    End Sub
End Class
