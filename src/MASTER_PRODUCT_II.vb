''' <summary>
''' The product browser (MAINFORM M1_2, a tab), the window MASTER_ACCOUNT_II was made from: the same
''' layout and keys over Master_Product. Typing in SEARCHTXT lists the products whose Name, ShortName
''' or BarCode starts with it; Up/Down, a click or the arrow keys in the grid preview the product (ID,
''' name, group, photo and stock figures); Enter or a double-click opens it in PRODUCT_INFO_II, Ctrl+N
''' or Newproduct opens a new one in the group shown, Group (Ctrl+G) lists one group through PRODUCTGROUP.
''' Unit opens MASTER_PRICELIST, Bulk unit MASTER_BULK_UNIT_RATE and Batch MASTER_BULK_PRODUCT as tabs.
''' </summary>
Public Class MASTER_PRODUCT_II
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ListProducts appends a condition to this query, then " Order By Name". Top(50) caps every
    ''' list at 50 products, so a broad search shows only the first 50 by name. The stock figures
    ''' are wrapped in IsNull so a missing figure reads as 0 in the side grid.
    ''' </summary>
    Const ProductQuery As String = "SELECT Top(50) ID,Name,Parent as GroupName,ShortName,BarCode,Description,Package,Image,IsNull(OpeningStock,0) as OpeningStock,IsNull(Purchase,0) as Purchase,IsNull(PurchaseReturn,0) as PurchaseReturn,IsNull(Sales,0) as Sales,IsNull(SalesReturn,0) as SalesReturn FROM Master_Product Where IsGroup=0 And "
    ''' <summary>
    ''' ShowGroup sets this while it writes SEARCHTXT.Text, so the TextChanged handler does not
    ''' replace the group list with a prefix search.
    ''' </summary>
    Dim GridSearch As Boolean = False
    Dim S_txt_count As Integer = 0

    ''' <summary>
    ''' The width is used for Left or Right docking, so MPID (200) and MPGroup (250) line up with
    ''' the left and right panels below the header.
    ''' </summary>
    Friend WithEvents MPID As Label = Caption("MPID", "ID", DockStyle.Left, 200)
    Friend WithEvents MPName As Label = Caption("MPName", "PRODUCT NAME", DockStyle.Fill, 0)
    Friend WithEvents MPGroup As Label = Caption("MPGroup", "GROUP", DockStyle.Right, 250)
    Friend WithEvents SEARCHTXT As New TextBox With {.Dock = DockStyle.Top, .Font = New Font("Californian FB", 18.0!, FontStyle.Bold)}
    Friend WithEvents DGV As New MyDataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
        .RowHeadersVisible = False, .MultiSelect = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
        .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .BackgroundColor = Color.White}
    Friend WithEvents BTN_Product As Label = Caption("BTN_Product", "&Newproduct(N)", DockStyle.Top, 50)
    Friend WithEvents BTN_Group As Label = Caption("BTN_Group", "&Group(G)", DockStyle.Top, 50)
    Friend WithEvents BTN_Unit As Label = Caption("BTN_Unit", "&Unit", DockStyle.Top, 50)
    Friend WithEvents BTN_Bulkunit As Label = Caption("BTN_Bulkunit", "Bul&k unit", DockStyle.Top, 50)
    Friend WithEvents BTN_Batch As Label = Caption("BTN_Batch", "&Batch", DockStyle.Top, 50)
    Friend WithEvents BTN_Image As New Label With {.Dock = DockStyle.Top, .Height = 220, .BackgroundImageLayout = ImageLayout.Zoom, .TextAlign = ContentAlignment.BottomCenter, .BorderStyle = BorderStyle.FixedSingle}
    Friend WithEvents tdgv As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
        .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .BackgroundColor = Color.White}

    ''' <summary>
    ''' Size goes to both Width and Height. The dock style decides which one counts: Top uses the
    ''' height, Left and Right use the width, and Fill ignores both.
    ''' </summary>
    Private Shared Function Caption(ByVal Name As String, ByVal Text As String, ByVal Dock As DockStyle, ByVal Size As Integer) As Label
        Return New Label With {.Name = Name, .Text = Text, .Dock = Dock, .Width = Size, .Height = Size, .ForeColor = Color.White, .BackColor = Color.SteelBlue,
            .Font = New Font("Californian FB", 14.25!), .TextAlign = ContentAlignment.MiddleCenter, .BorderStyle = BorderStyle.FixedSingle}
    End Function

    Public Sub New()
        Text = "MASTER PRODUCT"
        ' Ctrl+N and Ctrl+G reach the form's KeyDown even while the search box or grid has focus.
        KeyPreview = True
        Size = New Size(1030, 550)
        Dim TopPanel As New Panel With {.Dock = DockStyle.Top, .Height = 35}
        TopPanel.Controls.AddRange(New Control() {MPName, MPGroup, MPID})
        Dim LPanel As New Panel With {.Dock = DockStyle.Left, .Width = 200, .BackColor = Color.LightSteelBlue}
        ' Docking runs from the last-added control to the first, so the labels stack top-down as
        ' Newproduct, Group, Unit, Bulk unit, Batch.
        LPanel.Controls.AddRange(New Control() {BTN_Batch, BTN_Bulkunit, BTN_Unit, BTN_Group, BTN_Product})
        Dim RPanel As New Panel With {.Dock = DockStyle.Right, .Width = 250}
        RPanel.Controls.AddRange(New Control() {tdgv, BTN_Image})
        tdgv.Columns.Add("GParticular", "Particular")
        tdgv.Columns.Add("GBalance", "Qty")
        ' Each row's first cell is a column name from ProductQuery, because SetData reads the
        ' bound row by that text. For example, the "Sales" row shows Row("Sales").
        For Each Item As String In {"OpeningStock", "Purchase", "PurchaseReturn", "Sales", "SalesReturn"}
            tdgv.Rows.Add(Item)
        Next
        ' TopPanel, added last, is docked first and spans the full width. DGV, added first, fills
        ' whatever space the panels and search box leave.
        Controls.AddRange(New Control() {DGV, SEARCHTXT, RPanel, LPanel, TopPanel})
    End Sub

    ''' <summary>The products of Filter (an SQL condition on @Value) with Value, by name.</summary>
    Sub ListProducts(ByVal Filter As String, ByVal Value As String)
        Dim DT As New DataTable
        ' Filter becomes part of the SQL text, while the searched text goes in only through the
        ' @Value parameter.
        Using Cmd As New SqlCommand(ProductQuery & Filter & " Order By Name", General_Class.Con_Open), DA As New SqlDataAdapter(Cmd)
            Cmd.Parameters.AddWithValue("@Value", Value)
            DA.Fill(DT)
        End Using
        ' Binding regenerates the columns, so visibility and FillWeight have to be set again on
        ' every call.
        DGV.DataSource = DT
        ' Mono makes no column for the Image bytes; the preview reads them from the bound row.
        For Each Col As DataGridViewColumn In DGV.Columns
            ' ID, Image and the stock columns are hidden because the header labels, photo and side
            ' grid show them instead.
            Col.Visible = Array.IndexOf({"ID", "Image", "OpeningStock", "Purchase", "PurchaseReturn", "Sales", "SalesReturn"}, Col.Name) < 0
        Next
        DGV.Columns("Name").FillWeight = 250
    End Sub

    Private Sub SEARCHTXT_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SEARCHTXT.TextChanged
        If GridSearch Then Exit Sub
        ' The text is a prefix: "ab" searches "ab%" in all three columns. Empty text gives "%",
        ' which lists the first 50 products.
        ListProducts("(Name Like @Value Or ShortName Like @Value Or BarCode Like @Value)", SEARCHTXT.Text & "%")
        SetData()
    End Sub

    ''' <summary>Shows the current row: ID, name, group, photo and stock figures.</summary>
    Sub SetData()
        ' A Tag of 0 makes Enter open a new product. MPGroup keeps its text, so the new product
        ' goes into the last group shown.
        If DGV.CurrentRow Is Nothing Then
            SEARCHTXT.Tag = 0 : MPID.Text = "ID" : MPName.Text = "" : BTN_Image.BackgroundImage = Nothing : BTN_Image.Text = ""
            Exit Sub
        End If
        Dim Row As DataRowView = CType(DGV.CurrentRow.DataBoundItem, DataRowView)
        ' The Enter and double-click handlers read the current product's ID from this Tag.
        SEARCHTXT.Tag = Row("ID")
        MPID.Text = Row("ID") : MPName.Text = Row("Name") : MPGroup.Text = Row("GroupName")
        BTN_Image.Text = MPName.Text
        BTN_Image.BackgroundImage = Get_Image(Row("Image"))
        For i As Integer = 0 To tdgv.Rows.Count - 1
            tdgv.Rows(i).Cells(1).Value = Row(tdgv.Rows(i).Cells(0).Value)
        Next
    End Sub

    ''' <summary>Up/Down in the search box move through the list; Enter opens the product.</summary>
    Private Sub SEARCHTXT_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles SEARCHTXT.KeyDown
        If DGV.Rows.Count = 0 Then Exit Sub
        ' With no current row, counting starts at row 0, so Down goes to row 1. The index is
        ' clamped: with 5 rows, Down from row 4 stays on row 4.
        Dim Index As Integer = If(DGV.CurrentRow Is Nothing, 0, DGV.CurrentRow.Index)
        If e.KeyCode = Keys.Down Then Index = Math.Min(Index + 1, DGV.Rows.Count - 1)
        If e.KeyCode = Keys.Up Then Index = Math.Max(Index - 1, 0)
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            ' Handled keeps the arrow key from acting in the text box itself.
            DGV.CurrentCell = DGV.Rows(Index).Cells("Name") : SetData() : e.Handled = True
        ElseIf e.KeyCode = Keys.Enter Then
            ' This stops the Enter key from producing a key press in the text box.
            e.SuppressKeyPress = True
            EDITPRODUCT(Val(SEARCHTXT.Tag))
        End If
    End Sub

    Private Sub DGV_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DGV.KeyUp
        ' The grid moves its current row on KeyDown, so by KeyUp the new row is current and can be
        ' previewed.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then SetData()
    End Sub

    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DGV.KeyDown
        ' Handled stops the grid's own Enter move to the next row, so the product opened is the
        ' highlighted one.
        If e.KeyCode = Keys.Enter Then e.Handled = True : SetData() : EDITPRODUCT(Val(SEARCHTXT.Tag))
    End Sub

    Private Sub DGV_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGV.CellClick
        SetData()
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        ' RowIndex is -1 for the header, so double-clicking a header opens nothing.
        If e.RowIndex >= 0 Then SetData() : EDITPRODUCT(Val(SEARCHTXT.Tag))
    End Sub

    ''' <summary>
    ''' Opens PRODUCT_INFO_II on product ID (0: a new product in the group MPGroup shows, asked for
    ''' through PRODUCTGROUP when that is no product group); after a save, lists the product's group
    ''' with the saved product selected.
    ''' </summary>
    Sub EDITPRODUCT(ByVal ID As Integer)
        ' Both new and existing products need a valid group, checked against the group currently
        ' shown.
        If Not IsGroup(MPGroup.Text) Then
            Using OBJ As New PRODUCTGROUP
                ' PRODUCTGROUP returns the chosen group's name in AccessibleName.
                If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then MPGroup.Text = OBJ.AccessibleName
            End Using
            If Not IsGroup(MPGroup.Text) Then MsgBox("Add/Select product group information") : Exit Sub
        End If
        Using OBJ As New PRODUCT_INFO_II
            ' ID 0 means a new product. The shown group is passed through the Tag.
            OBJ.IDTxt.Text = ID : OBJ.GroupNameTxt.Tag = MPGroup.Text
            If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The group comes from the dialog's field, so a product moved to another group is
                ' listed in its new group.
                ShowGroup(OBJ.GroupNameTxt.Text, OBJ.NameTxt.Text)
            End If
        End Using
    End Sub

    Private Function IsGroup(ByVal Name As String) As Boolean
        Using Cmd As New SqlCommand("Select Count(*) From Master_Product Where IsGroup=1 And Name=@Name", General_Class.Con_Open)
            Cmd.Parameters.AddWithValue("@Name", Name)
            ' True only when a group row (IsGroup=1) has exactly this name.
            Return CInt(Cmd.ExecuteScalar()) > 0
        End Using
    End Function

    ''' <summary>Lists the products of Group with the product named Selected (or the first) current.</summary>
    Sub ShowGroup(ByVal Group As String, Optional ByVal Selected As String = "")
        ' Writing SEARCHTXT.Text raises TextChanged. The flag must be set before the write and
        ' cleared after it, or a prefix search would overwrite the group list loaded next.
        GridSearch = True
        SEARCHTXT.Text = Selected
        GridSearch = False
        ListProducts("Parent=@Value", Group)
        MPGroup.Text = Group
        For Each Row As DataGridViewRow In DGV.Rows
            ' Rows are matched by name. If several match, the last one wins; if none match, the
            ' row current after binding stays current.
            If CType(Row.DataBoundItem, DataRowView)("Name") = Selected Then DGV.CurrentCell = Row.Cells("Name")
        Next
        SetData()
        SEARCHTXT.Focus()
    End Sub

    ''' <summary>One handler serves the side labels; the name without "BTN_" picks the action.</summary>
    Private Sub BTN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_Product.Click, BTN_Group.Click, BTN_Unit.Click, BTN_Bulkunit.Click, BTN_Batch.Click
        ' "BTN_Bulkunit" becomes "Bulkunit". A renamed label therefore stops matching its Case in
        ' Button_Click.
        Button_Click(CType(sender, Label).Name.Replace("BTN_", ""))
    End Sub

    Sub Button_Click(ByVal Strname As String)
        Dim Tab As Form = Nothing
        Select Case Strname
            Case "Product"
                EDITPRODUCT(0)
            Case "Group"
                Using OBJ As New PRODUCTGROUP
                    OBJ.AccessibleName = MPGroup.Text
                    If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then ShowGroup(OBJ.AccessibleName)
                End Using
            Case "Unit"
                ' The three tab forms receive the group name shown, not a product name.
                Dim F As New MASTER_PRICELIST : F.LPRODUCTNAME.Text = MPGroup.Text : Tab = F
            Case "Bulkunit"
                Dim F As New MASTER_BULK_UNIT_RATE : F.LPRODUCTNAME.Text = MPGroup.Text : Tab = F
            Case "Batch"
                Dim F As New MASTER_BULK_PRODUCT : F.LPRODUCTNAME.Text = MPGroup.Text : Tab = F
        End Select
        ' Only Unit, Bulkunit and Batch set Tab. The tab title is the upper-cased key, such as
        ' "BULKUNIT".
        If Tab IsNot Nothing Then Tab.Text = Strname.ToUpper : MAINFORM.MDITAB.TabPages.Add(Tab)
        SEARCHTXT.Focus()
    End Sub

    Private Sub MASTER_PRODUCT_II_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' The two checks are independent, so each combination runs its own action.
        If e.Control AndAlso e.KeyCode = Keys.N Then e.Handled = True : EDITPRODUCT(0)
        If e.Control AndAlso e.KeyCode = Keys.G Then e.Handled = True : Button_Click("Group")
    End Sub

    Private Sub MASTER_PRODUCT_II_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Running the search on an empty box lists the first 50 products and previews the first
        ' one.
        SEARCHTXT_TextChanged(Nothing, Nothing)
    End Sub

    Private Sub MASTER_PRODUCT_II_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        SEARCHTXT.Focus()
    End Sub

    Private Sub MASTER_PRODUCT_II_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        DGV.DataSource = Nothing
    End Sub
End Class
