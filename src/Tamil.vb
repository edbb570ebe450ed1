''' <summary>
''' Opened from AGSForm's Tamil and About buttons (Tag = the button's Tag) as a modal dialog.
''' Tag "about": says what the program is. Tag "tamil": switches Tamil typing in the name and address
''' fields (Tamiltxt) on or off; OK keeps the choice.
''' </summary>
Public Class Tamil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load replaces this text in both modes, so the text set here is not what the user sees.
    ''' </summary>
    Friend WithEvents Label1 As New Label With {.Text = "Tamil typing / about", .AutoSize = False, .Location = New Point(12, 12), .Size = New Size(356, 56)}
    Friend WithEvents TamilTyping As New CheckBox With {.Text = "Tamil typing", .AutoSize = True, .Location = New Point(12, 74)}
    ''' <summary>
    ''' Clicking OK closes the modal dialog through this DialogResult, and OK_Button_Click below
    ''' still runs before it closes, so the choice is saved first.
    ''' </summary>
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .DialogResult = Windows.Forms.DialogResult.OK, .Location = New Point(212, 102), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(293, 102), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "TAMIL"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(380, 140)
        Controls.AddRange(New Control() {Label1, TamilTyping, OK_Button, Cancel_Button})
        ' Enter presses OK and saves the choice; Esc presses Cancel and leaves
        ' Tamiltxt.TamilTyping as it was.
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    Private Sub Tamil_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The comparison is case-sensitive, and any Tag other than "about", including none, shows
        ' the Tamil-typing mode.
        If CStr(Tag) = "about" Then
            Text = "ABOUT"
            Label1.Text = MAINFORM.Text & " (" & My.Application.Info.AssemblyName & ") " & My.Application.Info.Version.ToString & vbCrLf &
                "Accounts, billing, stock and reports of a trading company, on SQL Server." & vbCrLf & MAINFORM.Licence
            TamilTyping.Visible = False
            Cancel_Button.Visible = False
        Else
            Label1.Text = "While Tamil typing is on, English letters typed into the name and address fields become Tamil letters (vaNakkam gives வணக்கம்)."
            ' The box starts from the shared flag, so reopening the window shows the current
            ' setting.
            TamilTyping.Checked = Tamiltxt.TamilTyping
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' This shared flag is read on each key press by every Tamiltxt, so the change takes effect
        ' at once in all open fields.
        If CStr(Tag) = "tamil" Then Tamiltxt.TamilTyping = TamilTyping.Checked
    End Sub
End Class
