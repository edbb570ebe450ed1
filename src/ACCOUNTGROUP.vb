''' <summary>
''' Account-group picker of ACCOUNT_INFO (its group button, Ctrl+G) and MASTER_ACCOUNT_II (Group(G),
''' and before an account is opened whose group is unknown). AccessibleName carries the party type
''' in (MASTER_ACCOUNT_II also gives it as AccountTypeTxt, and its type number as AccountTypeid) and,
''' on OK, the chosen group out. It lists the groups of that party type (Master_Account rows with
''' IsGroup=1 and Root = the party type) and adds a new one, stored like the seeded groups (Root,
''' Parent and PartyType = the party type, AccountType 0). Tag ("false" from ACCOUNT_INFO) changes nothing.
''' </summary>
Public Class ACCOUNTGROUP
    Inherits System.Windows.Forms.Form

    Public AccountTypeTxt As String = ""
    Public AccountTypeid As Integer = 0
    Private PartyType As String = ""

    Friend WithEvents TITLELabel As New Label With {.AutoSize = True, .Location = New Point(12, 12)}
    Friend WithEvents GroupList As New ListBox With {.Location = New Point(12, 34), .Size = New Size(316, 230), .IntegralHeight = False}
    Friend WithEvents NewGroupLabel As New Label With {.Text = "New group", .AutoSize = True, .Location = New Point(12, 274)}
    Friend WithEvents NewGroupTxt As New TextBox With {.Location = New Point(12, 294), .Width = 226}
    Friend WithEvents AddButton As New Button With {.Text = "Add Group", .Location = New Point(244, 292), .Size = New Size(84, 26)}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .Location = New Point(172, 334), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(253, 334), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "ACCOUNT GROUP"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(340, 372)
        Controls.AddRange(New Control() {TITLELabel, GroupList, NewGroupLabel, NewGroupTxt, AddButton, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    Private Sub ACCOUNTGROUP_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        PartyType = If(AccountTypeTxt <> "", AccountTypeTxt, If(AccessibleName, ""))
        TITLELabel.Text = "Add/Select the group of " & If(PartyType = "", "any party type", PartyType)
        LoadGroups("")
        ActiveControl = GroupList
    End Sub

    ''' <summary>Lists the groups of the party type (all groups when it is empty) and selects Chosen.</summary>
    Private Sub LoadGroups(ByVal Chosen As String)
        GroupList.Items.Clear()
        Dim SQL As String = "SELECT Name FROM Master_Account WHERE IsGroup=1" & If(PartyType = "", "", " AND Root=@Type") & " ORDER BY Name"
        Try
            Using Cmd As New SqlCommand(SQL, General_Class.Con_Open), Adapter As New SqlDataAdapter(Cmd), Groups As New DataTable
                Cmd.Parameters.AddWithValue("@Type", PartyType)
                Adapter.Fill(Groups)
                For Each Row As DataRow In Groups.Rows
                    GroupList.Items.Add(Row(0).ToString)
                Next
            End Using
        Catch ex As Exception
            MsgBox("The groups could not be read: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        For i As Integer = 0 To GroupList.Items.Count - 1
            If String.Equals(GroupList.Items(i).ToString, Chosen, StringComparison.OrdinalIgnoreCase) Then GroupList.SelectedIndex = i
        Next
        If GroupList.SelectedIndex < 0 AndAlso GroupList.Items.Count > 0 Then GroupList.SelectedIndex = 0
    End Sub

    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddButton.Click
        Dim GroupName As String = NewGroupTxt.Text.Trim
        If GroupName = "" Then
            MsgBox("Enter the name of the new group", MsgBoxStyle.Exclamation)
            NewGroupTxt.Focus()
            Exit Sub
        End If
        If PartyType = "" Then
            MsgBox("No party type is given, so no group can be added", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            Using Check As New SqlCommand("SELECT COUNT(*) FROM Master_Account WHERE Name=@Name", General_Class.Con_Open)
                Check.Parameters.AddWithValue("@Name", GroupName)
                If CInt(Check.ExecuteScalar()) > 0 Then
                    MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation)
                    NewGroupTxt.Focus()
                    Exit Sub
                End If
            End Using
            Using Cmd As New SqlCommand("INSERT INTO Master_Account(Name,Root,Parent,Child,IsGroup,AccountType,PartyType) VALUES(@Name,@Type,@Type,@Name,1,0,@Type)", General_Class.Con_Open)
                Cmd.Parameters.AddWithValue("@Name", GroupName)
                Cmd.Parameters.AddWithValue("@Type", PartyType)
                Cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            MsgBox("The group could not be added: " & ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        NewGroupTxt.Clear()
        LoadGroups(GroupName)
        GroupList.Focus()
    End Sub

    ''' <summary>OK, Enter or a double-click returns the selected group in AccessibleName.</summary>
    Private Sub Choose() Handles OK_Button.Click, GroupList.DoubleClick
        If GroupList.SelectedItem Is Nothing Then
            MsgBox("Add/Select account group information", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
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
