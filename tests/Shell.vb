' Test helper: starts the program the way its start does (My.Application with MAINFORM as the main
' form) on a UI thread of its own, runs test code on that thread, and answers the message boxes
' the program shows, keeping their texts.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Shell
    Private Main As gartaza.MAINFORM
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)

    Public Function MainWindow() As gartaza.MAINFORM
        If Main IsNot Nothing AndAlso Not Main.IsDisposed Then Return Main
        Dim ui As New Thread(Sub() Call New gartaza.My.MyApplication().Run(New String() {}))
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        Main = WaitFor(Of gartaza.MAINFORM)()
        Run(Sub()
                Dim watcher As New Windows.Forms.Timer With {.Interval = 100}
                AddHandler watcher.Tick, AddressOf AnswerMessageBoxes
                watcher.Start()
            End Sub)
        Return Main
    End Function

    Public Sub Run(action As Action)
        Main.Invoke(action)
    End Sub

    Public Function Run(Of T)(action As Func(Of T)) As T
        Return CType(Main.Invoke(action), T)
    End Function

    ' Starts an action that opens a modal window and returns at once.
    Public Sub Post(action As Action)
        Main.BeginInvoke(action)
    End Sub

    Public Function WaitFor(Of T As Form)(Optional seconds As Integer = 20) As T
        Dim deadline = Now.AddSeconds(seconds)
        Do While Now < deadline
            Try
                For Each f As Form In Application.OpenForms
                    If TypeOf f Is T AndAlso f.IsHandleCreated AndAlso f.Visible Then Return CType(f, T)
                Next
            Catch ex As InvalidOperationException
            End Try
            Thread.Sleep(100)
        Loop
        Throw New TimeoutException(GetType(T).Name & " did not open")
    End Function

    ''' <summary>Logs in through Logon as a user does; returns the message it showed, or "" when none.</summary>
    Public Function Login(connection As String, user As String, password As String) As String
        Dim main = MainWindow()
        Dim before = Messages.Count
        Post(Sub() main.LOGIN_MENU_CLICK(main.Login_Menu, EventArgs.Empty))
        Dim logon = WaitFor(Of gartaza.Logon)()
        Run(Sub()
                logon.Connectiontxt.Text = connection
                logon.Usernametxt.Text = user
                logon.Passwordtxt.Text = password
                logon.btnShow.PerformClick()
            End Sub)
        Dim deadline = Now.AddSeconds(20)
        Do While Run(Function() logon.Visible) AndAlso Messages.Count = before AndAlso Now < deadline
            Thread.Sleep(100)
        Loop
        If Run(Function() logon.Visible) Then Run(Sub() logon.DialogResult = DialogResult.Cancel)
        Thread.Sleep(300)
        SyncLock Messages
            Return If(Messages.Count > before, Messages(before), "")
        End SyncLock
    End Function

    ''' <summary>Presses a key in a control of the program (its KeyDown event) as a user does.</summary>
    Public Sub Press(control As Control, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>Clicks a control or status-strip label of the program as a user does (Labels have no PerformClick).</summary>
    Public Sub Click(control As Object)
        control.GetType.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    Public Function Home() As gartaza.AGSForm
        Return Run(Function() Application.OpenForms.OfType(Of gartaza.AGSForm).Last)
    End Function

    ''' <summary>Opens the home page's launcher through one of its labels and chooses the item with that REPORTID.</summary>
    Public Sub Launch(label As Func(Of gartaza.AGSForm, Label), reportId As String)
        Dim home = Shell.Home()
        Post(Sub() Click(label(home)))
        Dim launcher = WaitFor(Of gartaza.Dialog2)()
        Post(Sub()
                 launcher.TreeView1.SelectedNode = launcher.TreeView1.Nodes.Find(reportId, True).Single
                 launcher.OK_Button.PerformClick()
             End Sub)
    End Sub

    ''' <summary>Closes every window of the program but the shell and its home page.</summary>
    Public Sub CloseTabs()
        Run(Sub()
                For Each f In Application.OpenForms.Cast(Of Form).ToList
                    If Not TypeOf f Is gartaza.MAINFORM AndAlso Not TypeOf f Is gartaza.AGSForm Then f.Close()
                Next
            End Sub)
    End Sub

    ''' <summary>Answers the open or save file dialog that the program shows with the file path.</summary>
    Public Sub ChooseFile(path As String)
        Dim dialog As Form = Nothing
        For i = 1 To 200
            dialog = Shell.Run(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType.Name = "DialogForm" AndAlso f.Visible))
            If dialog IsNot Nothing Then Exit For
            Thread.Sleep(100)
        Next
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Shell.Run(Sub()
                      Dim owner = dialog.GetType.GetField("owner", flags).GetValue(dialog)
                      CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(owner), ComboBox).Text = path
                      CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(owner), Button).PerformClick()
                  End Sub)
    End Sub

    ''' <summary>The text of the PDF the CUPS-PDF printer wrote since a time that holds every word given.</summary>
    Public Function Printed(since As Date, ParamArray words() As String) As String
        Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        For i = 1 To 60
            For Each pdf In If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder, "*.pdf"), {})
                If IO.File.GetLastWriteTime(pdf) < since.AddSeconds(-1) Then Continue For
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim text = p.StandardOutput.ReadToEnd()
                If words.All(Function(w) text.Contains(w)) Then Return text
            Next
            Thread.Sleep(500)
        Next
        Return ""
    End Function

    Public Function LastMessage() As String
        SyncLock Messages
            Return If(Messages.Count = 0, "", Messages(Messages.Count - 1))
        End SyncLock
    End Function

    Private Sub AnswerMessageBoxes(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name <> "MessageBoxForm" OrElse Not f.Visible Then Continue For
            Dim text = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            SyncLock Messages
                Messages.Add(CStr(text.GetValue(f)))
            End SyncLock
            f.DialogResult = If(Answers.Count > 0, Answers.Dequeue, DialogResult.OK)
        Next
    End Sub
End Module
