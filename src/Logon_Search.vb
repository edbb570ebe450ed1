''' <summary>
''' The connection names of sqlcompany.ags (the records Logon reads), opened by F5 in Logon's
''' connection box. Typing narrows the list; Enter or a double-click returns the chosen name in SEARCHTXT.
''' </summary>
Public Class Logon_Search
    Inherits System.Windows.Forms.Form

    Friend WithEvents SEARCHTXT As New TextBox With {.Dock = DockStyle.Top}
    Friend WithEvents NAMELIST As New ListBox With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' Names keeps every connection name read at load, and ShowNames filters from it on each
    ''' keystroke, so narrowing the list never rereads the file and clearing the search text brings
    ''' every name back.
    ''' </summary>
    Private ReadOnly Names As New List(Of String)

    Public Sub New()
        Text = "CONNECTIONS"
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(320, 300)
        ' KeyPreview sends Enter, Escape and the arrow keys to the form's KeyDown while the text
        ' box has focus, so the user can type and move the selection without leaving the box.
        KeyPreview = True
        Controls.Add(NAMELIST)
        Controls.Add(SEARCHTXT)
    End Sub

    Private Sub Logon_Search_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Records are split on "~" and the name is the text before the first comma, e.g.
            ' "Main,x~Shop,y~" gives Main and Shop; the empty record after a trailing "~" is
            ' skipped, and an unreadable or missing file leaves the list empty.
            For Each Record As String In IO.File.ReadAllText(Application.StartupPath + "\sqlcompany.ags").Split("~"c)
                If Record <> "" Then Names.Add(Record.Split(","c)(0))
            Next
        Catch ex As IO.IOException
        End Try
        ShowNames()
    End Sub

    Private Sub ShowNames() Handles SEARCHTXT.TextChanged
        NAMELIST.Items.Clear()
        For Each Name As String In Names
            ' The match is case-insensitive and by substring, so an empty search matches every
            ' name.
            If Name.ToLower.Contains(SEARCHTXT.Text.ToLower) Then NAMELIST.Items.Add(Name)
        Next
        ' The first match is selected so that Enter picks it straight away.
        If NAMELIST.Items.Count > 0 Then NAMELIST.SelectedIndex = 0
    End Sub

    Private Sub Choose() Handles NAMELIST.DoubleClick
        If NAMELIST.SelectedItem Is Nothing Then Exit Sub
        Dim Chosen As String = NAMELIST.SelectedItem.ToString
        ' The caller reads the choice from SEARCHTXT; this assignment also refilters the list
        ' before DialogResult closes the dialog.
        SEARCHTXT.Text = Chosen
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Logon_Search_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Choose()
            Case Keys.Escape
                DialogResult = Windows.Forms.DialogResult.Cancel
            Case Keys.Down
                If NAMELIST.SelectedIndex < NAMELIST.Items.Count - 1 Then NAMELIST.SelectedIndex += 1
                ' Marking the arrow keys handled keeps them from also moving the caret in the
                ' search box.
                e.Handled = True
            Case Keys.Up
                If NAMELIST.SelectedIndex > 0 Then NAMELIST.SelectedIndex -= 1
                e.Handled = True
        End Select
    End Sub
End Class
