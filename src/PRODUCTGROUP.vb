''' <summary>
''' Product-group picker of PRODUCT_INFO_II (its group button, Ctrl+G) and MASTER_PRODUCT_II (Group(G),
''' and before a product is opened whose group is unknown). It lists the product groups (Master_Product
''' rows with IsGroup=1) and adds a new one, stored like the seeded groups (Root and Parent PRODUCT).
''' On OK the chosen group comes back in AccessibleName. Tag ("false" from PRODUCT_INFO_II) changes nothing.
''' </summary>
Public Class PRODUCTGROUP
    Inherits System.Windows.Forms.Form

    Friend WithEvents TITLELabel As New Label With {.Text = "Add/Select the product group", .AutoSize = True, .Location = New Point(12, 12)}
    Friend WithEvents GroupList As New ListBox With {.Location = New Point(12, 34), .Size = New Size(316, 230), .IntegralHeight = False}
    Friend WithEvents NewGroupLabel As New Label With {.Text = "New group", .AutoSize = True, .Location = New Point(12, 274)}
    Friend WithEvents NewGroupTxt As New TextBox With {.Location = New Point(12, 294), .Width = 226}
    Friend WithEvents AddButton As New Button With {.Text = "Add Group", .Location = New Point(244, 292), .Size = New Size(84, 26)}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .Location = New Point(172, 334), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(253, 334), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "PRODUCT GROUP"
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

    Private Sub PRODUCTGROUP_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadGroups(If(AccessibleName, ""))
        ActiveControl = GroupList
    End Sub

    ''' <summary>Lists the product groups and selects Chosen (else the first).</summary>
    Private Sub LoadGroups(ByVal Chosen As String)
        GroupList.Items.Clear()
        For Each Row As DataRow In Get_Datatable("SELECT Name FROM Master_Product WHERE IsGroup=1 ORDER BY Name").Rows
            GroupList.Items.Add(Row(0).ToString)
        Next
        GroupList.SelectedIndex = GroupList.FindStringExact(Chosen)
        If GroupList.SelectedIndex < 0 AndAlso GroupList.Items.Count > 0 Then GroupList.SelectedIndex = 0
    End Sub

    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddButton.Click
        Dim GroupName As String = NewGroupTxt.Text.Trim
        If GroupName = "" Then
            MsgBox("Enter the name of the new group", MsgBoxStyle.Exclamation)
            NewGroupTxt.Focus()
            Exit Sub
        End If
        Using Check As New SqlCommand("SELECT COUNT(*) FROM Master_Product WHERE Name=@Name", General_Class.Con_Open)
            Check.Parameters.AddWithValue("@Name", GroupName)
            If CInt(Check.ExecuteScalar()) > 0 Then
                MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation)
                NewGroupTxt.Focus()
                Exit Sub
            End If
        End Using
        Using Cmd As New SqlCommand("INSERT INTO Master_Product(Name,Root,Parent,Child,IsGroup) VALUES(@Name,N'PRODUCT',N'PRODUCT',@Name,1)", General_Class.Con_Open)
            Cmd.Parameters.AddWithValue("@Name", GroupName)
            Cmd.ExecuteNonQuery()
        End Using
        NewGroupTxt.Clear()
        LoadGroups(GroupName)
        GroupList.Focus()
    End Sub

    ''' <summary>OK, Enter or a double-click returns the selected group in AccessibleName.</summary>
    Private Sub Choose() Handles OK_Button.Click, GroupList.DoubleClick
        If GroupList.SelectedItem Is Nothing Then
            MsgBox("Add/Select product group information", MsgBoxStyle.Exclamation)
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
