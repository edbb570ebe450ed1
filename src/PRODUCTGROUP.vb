''' <summary>
''' Product-group picker of PRODUCT_INFO_II (its group button, Ctrl+G) and MASTER_PRODUCT_II (Group(G),
''' and before a product is opened whose group is unknown). It lists the product groups (Master_Product
''' rows with IsGroup=1) and adds a new one, stored like the seeded groups (Root and Parent PRODUCT).
''' On OK the chosen group comes back in AccessibleName. Tag ("false" from PRODUCT_INFO_II) changes nothing.
''' </summary>
Public Class PRODUCTGROUP
    Inherits GROUPPICKER

    Public Sub New()
        MyBase.New("PRODUCT GROUP", "Master_Product", "product")
        TITLELabel.Text = "Add/Select the product group"
    End Sub

    Private Sub PRODUCTGROUP_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadGroups(If(AccessibleName, ""))
        ActiveControl = GroupList
    End Sub

    Protected Overrides Sub InsertGroup(ByVal Name As String)
        Using Cmd As New SqlCommand("INSERT INTO Master_Product(Name,Root,Parent,Child,IsGroup) VALUES(@Name,N'PRODUCT',N'PRODUCT',@Name,1)", General_Class.Con_Open)
            Cmd.Parameters.AddWithValue("@Name", Name)
            Cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
