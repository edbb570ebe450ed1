''' <summary>
''' The general lookup dialog. The caller sets Tag to the search mode ("ACCOUNT", "CASH_BILL",
''' "BULKPRODUCT", "GROUPPRODUCT", "PRODUCTDATA", "PRODUCT" or "UNIT"; none means "ACCOUNT"),
''' optionally AccessibleDescription to an extra " and ..." WHERE fragment, AccessibleName to the
''' voucher type for "CASH_BILL", and NameDATA to what is searched for (it titles the window).
''' Typing into SEARCHTXT narrows the list; Enter or a double-click returns OK with SEARCHTXT.Text
''' = the chosen name (the voucher number for "CASH_BILL") and SEARCHTXT.Tag = its ID. With
''' NameDATA set, Enter on a name that is not in the list returns it with Tag 0, so the caller can
''' create it. Esc cancels. Also used through its default instance, so the list is reloaded each
''' time the window is shown.
''' </summary>
Public Class SEARCHDIALOG
    Inherits System.Windows.Forms.Form

    Public NameDATA As String = ""
    Friend WithEvents SEARCHTXT As New TextBox With {.Dock = DockStyle.Top}
    Friend WithEvents DGV As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .MultiSelect = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}
    ''' <summary>The rows of the current mode; column 0 is the ID, column 1 the name returned.</summary>
    Private List As DataView

    Public Sub New()
        Text = "SEARCH"
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(560, 420)
        MinimizeBox = False
        ShowInTaskbar = False
        Controls.Add(DGV)
        Controls.Add(SEARCHTXT)
    End Sub

    ''' <summary>The query of each mode: ID first, then the name, then columns that help to choose.</summary>
    Private Function ModeQuery(ByVal Mode As String) As String
        Select Case Mode
            Case "CASH_BILL"
                Return "SELECT VNo AS ID, VNo, CONVERT(NVARCHAR(20), Date, 103) AS BillDate, (SELECT Name FROM Master_Account WHERE ID=CH.Account) AS Party, NetAmount FROM Cash_Header CH WHERE Type=@Type" & AccessibleDescription & " ORDER BY VNo"
            Case "BULKPRODUCT", "GROUPPRODUCT"
                Return "SELECT ID, Name AS Groupname FROM Master_Product WHERE IsGroup=1" & AccessibleDescription & " ORDER BY Name"
            Case "PRODUCTDATA", "PRODUCT"
                Return "SELECT ID, Name, Shortname, Parent AS Groupname FROM Master_Product WHERE IsGroup=0" & AccessibleDescription & " ORDER BY Name"
            Case "UNIT"
                Return "SELECT ID, Name FROM Master_Unit WHERE 1=1" & AccessibleDescription & " ORDER BY Name"
            Case Else
                Return "SELECT ID, Name, FullName, City, Parent AS Groupname FROM Master_Account WHERE 1=1" & AccessibleDescription & " ORDER BY Name"
        End Select
    End Function

    Private Sub LoadList()
        Dim Mode As String = Convert.ToString(Tag).ToUpper
        Text = If(NameDATA <> "", NameDATA, If(Mode = "", "ACCOUNT", Mode)) & " SEARCH"
        Dim DT As New DataTable
        Try
            Using Cmd As New SqlCommand(ModeQuery(Mode), General_Class.Con_Open)
                If Mode = "CASH_BILL" Then Cmd.Parameters.AddWithValue("@Type", Convert.ToString(AccessibleName))
                Using DA As New SqlDataAdapter(Cmd)
                    DA.Fill(DT)
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Search failed: " & ex.Message)
        End Try
        List = DT.DefaultView
        DGV.DataSource = List
        FilterList()
    End Sub

    Private Sub SEARCHDIALOG_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        List = Nothing
        SEARCHTXT.Text = ""
        SEARCHTXT.Tag = Nothing
        LoadList()
        ActiveControl = SEARCHTXT
    End Sub

    Private Sub DGV_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles DGV.DataBindingComplete
        If DGV.Columns.Count > 1 Then DGV.Columns(0).Visible = False
    End Sub

    ''' <summary>Keeps the rows where any shown column contains the typed text.</summary>
    Private Sub FilterList() Handles SEARCHTXT.TextChanged
        If List Is Nothing Then Exit Sub
        Dim Pattern As New System.Text.StringBuilder
        For Each Ch As Char In SEARCHTXT.Text
            If "*%[]".IndexOf(Ch) >= 0 Then
                Pattern.Append("[" & Ch & "]")
            ElseIf Ch = "'"c Then
                Pattern.Append("''")
            Else
                Pattern.Append(Ch)
            End If
        Next
        Dim Filter As String = ""
        If Pattern.Length > 0 Then
            For C As Integer = 1 To List.Table.Columns.Count - 1
                If Filter <> "" Then Filter &= " OR "
                Filter &= "CONVERT([" & List.Table.Columns(C).ColumnName & "], 'System.String') LIKE '%" & Pattern.ToString & "%'"
            Next
        End If
        List.RowFilter = Filter
    End Sub

    Private Sub Choose()
        If DGV.CurrentRow IsNot Nothing AndAlso List IsNot Nothing AndAlso List.Count > 0 Then
            Dim Row As DataRowView = CType(DGV.CurrentRow.DataBoundItem, DataRowView)
            Dim ID As Object = Row(0)
            SEARCHTXT.Text = Convert.ToString(Row(1))
            SEARCHTXT.Tag = ID
        ElseIf NameDATA <> "" AndAlso SEARCHTXT.Text.Trim <> "" Then
            SEARCHTXT.Text = SEARCHTXT.Text.Trim
            SEARCHTXT.Tag = 0
        Else
            Exit Sub
        End If
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If e.RowIndex >= 0 Then Choose()
    End Sub

    ''' <summary>Enter chooses and Esc cancels wherever the focus is; Up/Down in the text box move through the list.</summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.Enter
                Choose()
                Return True
            Case Keys.Escape
                DialogResult = Windows.Forms.DialogResult.Cancel
                Return True
            Case Keys.Up, Keys.Down
                If SEARCHTXT.Focused AndAlso DGV.Rows.Count > 0 Then
                    Dim Index As Integer = If(DGV.CurrentRow Is Nothing, 0, DGV.CurrentRow.Index)
                    Index = Math.Max(0, Math.Min(DGV.Rows.Count - 1, Index + If(keyData = Keys.Down, 1, -1)))
                    DGV.CurrentCell = DGV.Rows(Index).Cells(If(DGV.Columns.Count > 1, 1, 0))
                    Return True
                End If
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
