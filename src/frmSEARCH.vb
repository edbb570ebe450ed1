''' <summary>
''' One-column picker of the product analysis. Query is the caller's SQL with a #values#
''' placeholder, which is replaced by the typed text (quotes doubled) each time SEARCHTXT
''' changes; the rows' "Data" column is listed. Enter or a double-click returns OK with Quota =
''' the chosen row's Data value; Esc cancels.
''' </summary>
Public Class frmSEARCH
    Inherits System.Windows.Forms.Form

    Public Query As String = ""
    Public Quota As String = ""
    Friend WithEvents SEARCHTXT As New TextBox With {.Dock = DockStyle.Top}
    Friend WithEvents DGV As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .ColumnHeadersVisible = False, .MultiSelect = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        .BackgroundColor = Color.White}

    Public Sub New()
        Text = "SEARCH"
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(300, 300)
        MinimizeBox = False
        MaximizeBox = False
        ShowInTaskbar = False
        Controls.Add(DGV)
        Controls.Add(SEARCHTXT)
    End Sub

    Private Sub frmSEARCH_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadList()
        ActiveControl = SEARCHTXT
    End Sub

    Private Sub LoadList() Handles SEARCHTXT.TextChanged
        Dim DT As DataTable = General_Class.Get_Datatable(Query.Replace("#values#", SEARCHTXT.Text.Replace("'", "''")))
        DGV.DataSource = DT
        If DT Is Nothing Then Exit Sub
        For Each Column As DataGridViewColumn In DGV.Columns
            Column.Visible = (Column.Name.ToLower = "data")
        Next
    End Sub

    Private Sub Choose()
        If DGV.CurrentRow Is Nothing OrElse Not DGV.Columns.Contains("Data") Then Exit Sub
        Quota = Convert.ToString(DGV.CurrentRow.Cells("Data").Value)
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
                If SEARCHTXT.Focused AndAlso DGV.Rows.Count > 0 AndAlso DGV.Columns.Contains("Data") Then
                    Dim Index As Integer = If(DGV.CurrentRow Is Nothing, 0, DGV.CurrentRow.Index)
                    Index = Math.Max(0, Math.Min(DGV.Rows.Count - 1, Index + If(keyData = Keys.Down, 1, -1)))
                    DGV.CurrentCell = DGV.Rows(Index).Cells("Data")
                    Return True
                End If
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
