''' <summary>
''' The group picker that ACCOUNTGROUP and PRODUCTGROUP are: it lists the groups of its table (rows
''' with IsGroup=1, narrowed by Condition), adds a new one (a name not yet in the table) and, on OK,
''' Enter or a double-click, returns the chosen group in AccessibleName.
''' </summary>
Public MustInherit Class GROUPPICKER
    Inherits System.Windows.Forms.Form

    Friend WithEvents TITLELabel As New Label With {.AutoSize = True, .Location = New Point(12, 12)}
    Friend WithEvents GroupList As New ListBox With {.Location = New Point(12, 34), .Size = New Size(316, 230), .IntegralHeight = False}
    Friend WithEvents NewGroupLabel As New Label With {.Text = "New group", .AutoSize = True, .Location = New Point(12, 274)}
    Friend WithEvents NewGroupTxt As New TextBox With {.Location = New Point(12, 294), .Width = 226}
    Friend WithEvents AddButton As New Button With {.Text = "Add Group", .Location = New Point(244, 292), .Size = New Size(84, 26)}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .Location = New Point(172, 334), .Size = New Size(75, 26)}
    ''' <summary>
    ''' Besides clicking, Escape also triggers this button (it is the CancelButton below), closing
    ''' the dialog with AccessibleName left unset.
    ''' </summary>
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(253, 334), .Size = New Size(75, 26)}
    ''' <summary>
    ''' The table name is pasted straight into the SQL text of LoadGroups and AddButton_Click, so it
    ''' must be a valid table name.
    ''' </summary>
    Private ReadOnly Table As String
    Private ReadOnly Kind As String

    Protected Sub New(ByVal Title As String, ByVal Table As String, ByVal Kind As String)
        Me.Table = Table
        Me.Kind = Kind
        Text = Title
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(340, 372)
        Controls.AddRange(New Control() {TITLELabel, GroupList, NewGroupLabel, NewGroupTxt, AddButton, OK_Button, Cancel_Button})
        ' Enter runs Choose through OK_Button, except while NewGroupTxt has focus, when the Enter
        ' and Leave handlers swap it for AddButton.
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    ''' <summary>What narrows the list, " AND ..." with the parameter @Type, or "".</summary>
    Protected Overridable Function Condition() As String
        Return ""
    End Function

    ''' <summary>The value of @Type.</summary>
    Protected Overridable Function TypeValue() As String
        Return ""
    End Function

    ''' <summary>False (having said why) when no group can be added.</summary>
    Protected Overridable Function CanAdd() As Boolean
        Return True
    End Function

    ''' <summary>Stores the new group Name.</summary>
    Protected MustOverride Sub InsertGroup(ByVal Name As String)

    ''' <summary>Lists the groups and selects Chosen (else the first).</summary>
    Protected Sub LoadGroups(ByVal Chosen As String)
        GroupList.Items.Clear()
        Try
            ' Condition is appended right after the IsGroup filter, so it must begin with " AND";
            ' " AND Type=@Type" gives "... WHERE IsGroup=1 AND Type=@Type ORDER BY Name".
            Using Cmd As New SqlCommand("SELECT Name FROM " & Table & " WHERE IsGroup=1" & Condition() & " ORDER BY Name", General_Class.Con_Open), Adapter As New SqlDataAdapter(Cmd), Groups As New DataTable
                ' @Type is added whether or not Condition uses it, with "" unless TypeValue is
                ' overridden.
                Cmd.Parameters.AddWithValue("@Type", TypeValue())
                Adapter.Fill(Groups)
                For Each Row As DataRow In Groups.Rows
                    GroupList.Items.Add(Row(0).ToString)
                Next
            End Using
        Catch ex As Exception
            ' If the read fails, the list is empty and Chosen cannot be found, so nothing is
            ' selected and Choose will prompt.
            MsgBox("The groups could not be read: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        ' The match ignores case and the loop does not stop, so if "Cash" and "CASH" are both
        ' listed, Chosen "cash" selects the later one.
        For i As Integer = 0 To GroupList.Items.Count - 1
            If String.Equals(GroupList.Items(i).ToString, Chosen, StringComparison.OrdinalIgnoreCase) Then GroupList.SelectedIndex = i
        Next
        ' Without a match, the first group is selected; an empty list stays at -1.
        If GroupList.SelectedIndex < 0 AndAlso GroupList.Items.Count > 0 Then GroupList.SelectedIndex = 0
    End Sub

    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddButton.Click
        ' Surrounding spaces are dropped, so "  Bank " is checked and stored as "Bank".
        Dim GroupName As String = NewGroupTxt.Text.Trim
        If GroupName = "" Then
            MsgBox("Enter the name of the new group", MsgBoxStyle.Exclamation)
            NewGroupTxt.Focus()
            Exit Sub
        End If
        If Not CanAdd() Then Exit Sub
        Try
            ' This counts every row of Table with that name, groups or not and regardless of
            ' Condition, so a new group may not reuse any existing name.
            Using Check As New SqlCommand("SELECT COUNT(*) FROM " & Table & " WHERE Name=@Name", General_Class.Con_Open)
                Check.Parameters.AddWithValue("@Name", GroupName)
                If CInt(Check.ExecuteScalar()) > 0 Then
                    MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation)
                    NewGroupTxt.Focus()
                    Exit Sub
                End If
            End Using
            ' Inside the Try, a failing insert shows its message and keeps the typed name in the
            ' box for another try.
            InsertGroup(GroupName)
        Catch ex As Exception
            MsgBox("The group could not be added: " & ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        NewGroupTxt.Clear()
        ' The reload selects the new group by the same trimmed name.
        LoadGroups(GroupName)
        GroupList.Focus()
    End Sub

    Private Sub Choose() Handles OK_Button.Click, GroupList.DoubleClick
        ' A double-click with no item selected lands here too.
        If GroupList.SelectedItem Is Nothing Then
            MsgBox("Add/Select " & Kind & " group information", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The caller reads the chosen name from AccessibleName once ShowDialog returns OK; setting
        ' DialogResult next closes the modal dialog.
        AccessibleName = GroupList.SelectedItem.ToString
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>While the new-group box has focus, Enter adds the group instead of choosing one.</summary>
    Private Sub NewGroupTxt_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles NewGroupTxt.Enter
        AcceptButton = AddButton
    End Sub

    Private Sub NewGroupTxt_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles NewGroupTxt.Leave
        AcceptButton = OK_Button
    End Sub
End Class
