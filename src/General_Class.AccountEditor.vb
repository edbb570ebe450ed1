Partial Public Module General_Class
    ''' <summary>
    ''' Opens the detailed account editor (ACCOUNT_INFO_DETAILED) for account ID, or with ID 0 for a new
    ''' account of PartyType (AccountType its code) named Name, as PRODUCT_INFO's supplier search does
    ''' when the name typed is no account yet. After a save, Target shows the saved name and Target.Tag
    ''' holds its ID; Cancel leaves Target as it was.
    ''' </summary>
    Public Sub EDIT_ACCOUNT(ByVal Target As Control, ByVal ID As Integer, ByVal PartyType As String, ByVal AccountType As Integer, ByVal Name As String)
        Using Editor As New ACCOUNT_INFO_DETAILED
            Editor.IDTxt.Text = ID
            Editor.PartyTypeTxt.Text = PartyType
            Editor.PartyTypeTxt.Tag = AccountType
            Editor.NameData = Name
            If Editor.ShowDialog() = DialogResult.OK Then
                Target.Text = Editor.NameTxt.Text
                Target.Tag = CInt(Val(Editor.IDTxt.Text))
            End If
        End Using
    End Sub
End Module
