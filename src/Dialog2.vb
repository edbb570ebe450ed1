''' <summary>
''' The launcher of the home page: AGSForm's Master, Transactions, Reports and Backup labels open it
''' with Tag "m1*", "m2*", "m10*" or "m3*" (MAINFORM's quick window with "*", every group). It shows
''' the visible MENU_SETTINGS rows of that group as a tree, each under the REPORTID without its last
''' "_" part as MANAGE_REPORT.LOADTREE places them. Choosing an item (double-click or Enter) runs
''' MAINFORM.MAIN_MENU_CLICK, or MENUCLICK for reports, as its CLICK column says.
''' </summary>
Public Class Dialog2
    Inherits System.Windows.Forms.Form

    Friend WithEvents TreeView1 As New TreeView With {.Dock = DockStyle.Fill, .Font = New Font("Arial", 11)}
    Friend WithEvents OK_Button As New Button With {.Text = "Open", .Dock = DockStyle.Bottom, .Height = 32}

    Public Sub New()
        StartPosition = FormStartPosition.CenterScreen
        Size = New Size(420, 520)
        Text = "MENU"
        Controls.Add(TreeView1)
        Controls.Add(OK_Button)
    End Sub

    Private Sub Dialog2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim Prefix As String = CStr(Tag).Replace("*", "").ToUpper
        If Prefix <> "" Then Prefix &= "_"
        Dim Rows As DataTable = Get_Datatable("SELECT M.REPORTID,M.HEADERTEXT,M.CLICK,IsNull((SELECT MANUAL FROM Report_ConfigQuery R WHERE R.REPORTID=M.REPORTID),'None') FROM MENU_SETTINGS M WHERE M.VISIBLITY='True' ORDER BY LEN(M.REPORTID),M.REPORTID")
        Dim Nodes As New Dictionary(Of String, TreeNode)
        For Each Row As DataRow In Rows.Rows
            Dim ID As String = Row(0).ToString
            If Not ID.ToUpper.StartsWith(Prefix) Then Continue For
            Dim Node As New TreeNode(Row(1).ToString) With {.Name = ID, .Tag = Row}
            Dim Parent As String = If(ID.Contains("_"), ID.Substring(0, ID.LastIndexOf("_"c)), "")
            If Nodes.ContainsKey(Parent) Then Nodes(Parent).Nodes.Add(Node) Else TreeView1.Nodes.Add(Node)
            Nodes(ID) = Node
        Next
        TreeView1.ExpandAll()
        If TreeView1.Nodes.Count > 0 Then TreeView1.SelectedNode = TreeView1.Nodes(0)
    End Sub

    Private Sub Choose() Handles TreeView1.DoubleClick, OK_Button.Click
        Dim Node As TreeNode = TreeView1.SelectedNode
        If Node Is Nothing OrElse Node.Nodes.Count > 0 Then Exit Sub
        Dim Row As DataRow = CType(Node.Tag, DataRow)
        Dim Item As New ToolStripMenuItem(Row(1).ToString) With {.Name = Row(0).ToString, .AccessibleName = Row(3).ToString}
        DialogResult = Windows.Forms.DialogResult.OK
        If Row(2).ToString.ToUpper = "MENUCLICK" Then
            MAINFORM.MENUCLICK(Item, EventArgs.Empty)
        Else
            MAINFORM.MAIN_MENU_CLICK(Item, EventArgs.Empty)
        End If
    End Sub

    Private Sub TreeView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TreeView1.KeyDown
        If e.KeyCode = Keys.Enter Then Choose()
        If e.KeyCode = Keys.Escape Then DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
