''' <summary>
''' Account-group picker of ACCOUNT_INFO (its group button, Ctrl+G) and MASTER_ACCOUNT_II (Group(G),
''' and before an account is opened whose group is unknown). AccessibleName carries the party type
''' in (MASTER_ACCOUNT_II also gives it as AccountTypeTxt, and its type number as AccountTypeid) and,
''' on OK, the chosen group out. It lists the groups of that party type (Master_Account rows with
''' IsGroup=1 and Root = the party type) and adds a new one, stored like the seeded groups (Root,
''' Parent and PartyType = the party type, AccountType 0). Tag ("false" from ACCOUNT_INFO) changes nothing.
''' </summary>
Public Class ACCOUNTGROUP
    Inherits GROUPPICKER

    Public AccountTypeTxt As String = ""
    Public AccountTypeid As Integer = 0
    Private PartyType As String = ""

    Public Sub New()
        MyBase.New("ACCOUNT GROUP", "Master_Account", "account")
    End Sub

    Private Sub ACCOUNTGROUP_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        PartyType = If(AccountTypeTxt <> "", AccountTypeTxt, If(AccessibleName, ""))
        TITLELabel.Text = "Add/Select the group of " & If(PartyType = "", "any party type", PartyType)
        LoadGroups("")
        ActiveControl = GroupList
    End Sub

    Protected Overrides Function Condition() As String
        Return If(PartyType = "", "", " AND Root=@Type")
    End Function

    Protected Overrides Function TypeValue() As String
        Return PartyType
    End Function

    Protected Overrides Function CanAdd() As Boolean
        If PartyType <> "" Then Return True
        MsgBox("No party type is given, so no group can be added", MsgBoxStyle.Exclamation)
        Return False
    End Function

    Protected Overrides Sub InsertGroup(ByVal Name As String)
        Using Cmd As New SqlCommand("INSERT INTO Master_Account(Name,Root,Parent,Child,IsGroup,AccountType,PartyType) VALUES(@Name,@Type,@Type,@Name,1,0,@Type)", General_Class.Con_Open)
            Cmd.Parameters.AddWithValue("@Name", Name)
            Cmd.Parameters.AddWithValue("@Type", PartyType)
            Cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
