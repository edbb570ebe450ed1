''' <summary>
''' Tests the settings windows reached from the home page. Each test opens a window through Shell,
''' passing through a password form first where one is shown, changes one setting, and then checks
''' that the change takes effect: at logon, at the next login, at the next start, or while typing.
''' Because every test shares one running program, its database and its settings file, the tests
''' restore what they change in Finally blocks.
''' </summary>
Public Class SettingsWindowsTests
    <Fact>
    Public Sub ConnectionAddedInItsWindowIsUsedByLogon()
        ' The connection file holds entries separated by "~" and fields separated by ","; the
        ' first entry's fields 1 to 6 are reused for the new row.
        Dim ags = IO.Path.Combine(Application.StartupPath, "sqlcompany.ags")
        Dim shipped = IO.File.ReadAllText(ags)
        Dim local = shipped.Split("~"c)(0).Split(","c)
        Shell.MainWindow()
        Try
            ' Posts the click because the password form is modal. Setting DialogResult closes the
            ' form with that password.
            Dim openWith = Sub(password As String)
                               Shell.Post(Sub() Shell.Click(Shell.Home().BTN_Connection))
                               Dim gate = Shell.WaitFor(Of gartaza.PASSWORDFORM)()
                               Shell.Run(Sub()
                                             gate.TextBox1.Text = password
                                             gate.DialogResult = DialogResult.OK
                                         End Sub)
                           End Sub
            ' A password that differs only in case is refused.
            openWith("YOUR-CONNECTION-PASSWORD")
            Thread.Sleep(500)
            Assert.Equal("Wrong Password!", Shell.LastMessage())
            openWith("your-connection-password")
            Dim win = Shell.WaitFor(Of gartaza.Connection)()
            ' A row named like the existing LOCAL entry is refused with a message, and the file
            ' must stay exactly as it was.
            Dim row = Shell.Run(Function() win.DGV.Rows.Add("LOCAL", local(1), local(2), local(3), local(4), local(5), local(6)))
            Shell.Run(Sub() win.OK_Button.PerformClick())
            Thread.Sleep(500)
            Assert.Contains("key of its own", Shell.LastMessage())
            Assert.Equal(shipped, IO.File.ReadAllText(ags))
            Shell.Run(Sub()
                          ' Renaming the row to SHOP lets it save. Logging in through SHOP must
                          ' then show no message and record SHOP on the main window.
                          win.DGV.Rows(row).Cells(0).Value = "SHOP"
                          win.OK_Button.PerformClick()
                      End Sub)
            Assert.Equal("", Shell.Login("SHOP", "admin", "admin"))
            Assert.Equal("SHOP", Shell.Run(Function() CStr(Shell.MainWindow().SERVERNAME.Tag)))
        Finally
            ' The original file is written back even when an assert fails.
            IO.File.WriteAllText(ags, shipped)
        End Try
    End Sub

    <Fact>
    Public Sub OptionSwitchedInCommonSettingsTakesEffectAtTheNextLogin()
        Dim main = Shell.MainWindow()
        Shell.Login("LOCAL", "admin", "admin")
        ' The option must start at "0", so the later disabled button can only come from the change
        ' made here.
        Assert.Equal("0", Shell.Run(Function() CStr(main.GENERAL_OPTIONS_1("DISABLE_SEARCH_EXCEPT_ADMIN"))))
        Shell.Post(Sub() Shell.Home().BTN_Settings.PerformClick())
        Dim gate = Shell.WaitFor(Of gartaza.PASSWORDFORM)()
        Shell.Run(Sub()
                      gate.TextBox1.Text = "admin"
                      gate.DialogResult = DialogResult.OK
                  End Sub)
        Dim settings = Shell.WaitFor(Of gartaza.COMMON_SETTINGS)()
        Shell.Run(Sub()
                      For Each row As DataGridViewRow In settings.DGV.Rows
                          If CStr(row.Cells("OptionName").Value) = "DISABLE_SEARCH_EXCEPT_ADMIN" Then row.Cells("OptionValue").Value = "1"
                      Next
                      settings.OK_Button.PerformClick()
                  End Sub)
        Try
            ' The change only applies from the next login, and to a non-admin user, whose
            ' bill-clearing window must have search disabled.
            Shell.Login("LOCAL", "MANAGER", "manager")
            Shell.Run(Sub() main.MAIN_MENU_CLICK(New ToolStripMenuItem With {.Name = "M2_3_2"}, EventArgs.Empty))
            Dim bills = Shell.WaitFor(Of gartaza.MASTER_BILLCLEAR)()
            Assert.False(Shell.Run(Function() bills.BTNSearch.Enabled))
        Finally
            ' Resets the option in the database so later logins are not affected.
            Shell.Run(Function() gartaza.Cmd_Execute("UPDATE General_Options SET OptionValue='0' WHERE OptionName='DISABLE_SEARCH_EXCEPT_ADMIN'"))
            Shell.CloseTabs()
        End Try
    End Sub

    <Fact>
    Public Sub PrinterStoredIsReadBackAtTheNextStart()
        Dim main = Shell.MainWindow()
        Shell.Login("LOCAL", "admin", "admin")
        ' The test needs at least one installed printer.
        Dim installed = Drawing.Printing.PrinterSettings.InstalledPrinters.Cast(Of String).ToList
        Assert.NotEmpty(installed)
        Shell.Post(Sub() Shell.Home().BTN_Printer.PerformClick())
        Dim prn = Shell.WaitFor(Of gartaza.PRINTERFORM)()
        Shell.Run(Sub()
                      prn.Printers(0).SelectedItem = installed(0)
                      prn.OK_Button.PerformClick()
                  End Sub)
        Thread.Sleep(500)
        Assert.Equal("Stored Successfully", Shell.LastMessage())
        Shell.Run(Sub()
                      ' Reloading the saved settings and then running LOAD_PRINTERS stands for the
                      ' next start of the program.
                      gartaza.My.MySettings.Default.Reload()
                      main.LOAD_PRINTERS()
                  End Sub)
        Assert.Equal(installed(0), Shell.Run(Function() CStr(main.PrinterArrayList(0))))
        Shell.Post(Sub() Shell.Home().BTN_Printer.PerformClick())
        prn = Shell.WaitFor(Of gartaza.PRINTERFORM)()
        Assert.Equal(installed(0), Shell.Run(Function() prn.Printers(0).Text))
        ' Cancelling the printer window reports a failed store.
        Shell.Run(Sub() prn.Cancel_Button.PerformClick())
        Thread.Sleep(500)
        Assert.Equal("Stored Failed", Shell.LastMessage())
    End Sub

    <Fact>
    Public Sub TamilWordTypedIntoAnAccountName()
        Dim main = Shell.MainWindow()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Post(Sub() Shell.Home().BTN_Tamil.PerformClick())
        Dim tamil = Shell.WaitFor(Of gartaza.Tamil)()
        Shell.Run(Sub()
                      tamil.TamilTyping.Checked = True
                      tamil.OK_Button.PerformClick()
                  End Sub)
        Try
            Shell.Launch(Function(h) h.BTN_Master, "M1_3")
            Dim accounts = Shell.WaitFor(Of gartaza.MASTER_ACCOUNT_II)()
            Shell.Post(Sub() Shell.Click(accounts.BTN_Product))
            Dim group = Shell.WaitFor(Of gartaza.ACCOUNTGROUP)()
            Shell.Post(Sub() group.OK_Button.PerformClick())
            Dim info = Shell.WaitFor(Of gartaza.ACCOUNT_INFO)()
            ' Every key, the trailing backspace included, goes through the box's KeyPress while
            ' Tamil typing is on.
            Assert.Equal("வணக்கம் முருக", Shell.Run(Function() TypeInto(info.NameTxt, "vaNakkam murugan" & ControlChars.Back)))
            ' With the flag off, the key goes in unchanged after the existing text.
            gartaza.Tamiltxt.TamilTyping = False
            Assert.Equal("வணக்கம் முருகx", Shell.Run(Function() TypeInto(info.NameTxt, "x")))
            Shell.Run(Sub() info.Close())
        Finally
            ' Resets the shared flag so later tests type plain text.
            gartaza.Tamiltxt.TamilTyping = False
            Shell.CloseTabs()
        End Try
    End Sub

    ' Types keys into a text box: each goes through its KeyPress, and one it does not take is put in as the text box does.
    Private Shared Function TypeInto(box As TextBox, keys As String) As String
        box.Focus()
        For Each key In keys
            Dim e As New KeyPressEventArgs(key)
            ' OnKeyPress is protected, so it is invoked by reflection to run the box's own
            ' KeyPress handlers.
            GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {e})
            ' An unhandled key replaces the selection, or is inserted at the caret when nothing is
            ' selected.
            If Not e.Handled Then box.SelectedText = key
        Next
        Return box.Text
    End Function
End Class
