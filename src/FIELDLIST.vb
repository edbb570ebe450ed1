''' <summary>
''' Table picker of the report designer (GENERATE_REPORT's BASE and MASTER buttons). Callers use its
''' default instance: they put the current table name(s) in FIELDLIST.Tag ("A" or "A+B+C"), call
''' ShowDialog, and on OK read the chosen table names from FIELDLIST.LFIELDLIST.Items (the base table
''' is Items(0)). The left list holds every table and view of the database; the fields of the table
''' selected in either list are shown on the right. OK needs at least one chosen table.
''' </summary>
Public Class FIELDLIST
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Text = "Tables", .AutoSize = True, .Location = New Point(12, 9)}
    Friend WithEvents TableList As New ListBox With {.Location = New Point(12, 28), .Size = New Size(180, 290), .IntegralHeight = False}
    Friend WithEvents BTNADD As New Button With {.Text = ">", .Location = New Point(200, 120), .Size = New Size(36, 26)}
    Friend WithEvents BTNREMOVE As New Button With {.Text = "<", .Location = New Point(200, 152), .Size = New Size(36, 26)}
    Friend WithEvents Label2 As New Label With {.Text = "Selected", .AutoSize = True, .Location = New Point(244, 9)}
    Friend WithEvents LFIELDLIST As New ListBox With {.Location = New Point(244, 28), .Size = New Size(180, 290), .IntegralHeight = False}
    Friend WithEvents Label3 As New Label With {.Text = "Fields", .AutoSize = True, .Location = New Point(432, 9)}
    Friend WithEvents FieldsList As New ListBox With {.Location = New Point(432, 28), .Size = New Size(180, 290), .IntegralHeight = False}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .DialogResult = Windows.Forms.DialogResult.OK, .Location = New Point(456, 328), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(537, 328), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "SELECT TABLES"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(624, 366)
        Controls.AddRange(New Control() {Label1, TableList, BTNADD, BTNREMOVE, Label2, LFIELDLIST, Label3, FieldsList, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    ''' <summary>Each showing lists the tables again and starts from the table names in Tag.</summary>
    Private Sub FIELDLIST_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        TableList.Items.Clear()
        LFIELDLIST.Items.Clear()
        FieldsList.Items.Clear()
        Dim DT As DataTable = General_Class.Get_Datatable("SELECT DISTINCT TABLE_NAME FROM INFORMATION_SCHEMA.COLUMNS ORDER BY TABLE_NAME")
        If DT IsNot Nothing Then
            For Each R As DataRow In DT.Rows
                TableList.Items.Add(R(0).ToString)
            Next
        End If
        For Each Name As String In If(Tag, "").ToString.Split("+"c)
            If Name.Trim <> "" AndAlso Not LFIELDLIST.Items.Contains(Name.Trim) Then LFIELDLIST.Items.Add(Name.Trim)
        Next
        OK_Button.Enabled = LFIELDLIST.Items.Count > 0
        ActiveControl = TableList
    End Sub

    Private Sub BTNADD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNADD.Click, TableList.DoubleClick
        If TableList.SelectedItem Is Nothing Then Exit Sub
        If Not LFIELDLIST.Items.Contains(TableList.SelectedItem) Then LFIELDLIST.Items.Add(TableList.SelectedItem)
        OK_Button.Enabled = LFIELDLIST.Items.Count > 0
    End Sub

    Private Sub BTNREMOVE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNREMOVE.Click, LFIELDLIST.DoubleClick
        If LFIELDLIST.SelectedIndex < 0 Then Exit Sub
        LFIELDLIST.Items.RemoveAt(LFIELDLIST.SelectedIndex)
        OK_Button.Enabled = LFIELDLIST.Items.Count > 0
    End Sub

    ''' <summary>Shows the fields of the table just selected in either list.</summary>
    Private Sub TableList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TableList.SelectedIndexChanged, LFIELDLIST.SelectedIndexChanged
        FieldsList.Items.Clear()
        Dim Selected As Object = DirectCast(sender, ListBox).SelectedItem
        If Selected Is Nothing Then Exit Sub
        Try
            Using Cmd As New SqlCommand("SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME=@Table ORDER BY ORDINAL_POSITION", General_Class.Con_Open)
                Cmd.Parameters.AddWithValue("@Table", Selected.ToString)
                Using Reader As SqlDataReader = Cmd.ExecuteReader()
                    While Reader.Read()
                        FieldsList.Items.Add(Reader(0).ToString)
                    End While
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Sub
End Class
