''' <summary>
''' The connection settings window, opened from AGSForm's Connection button after the connection password.
''' Edits the records of sqlcompany.ags that Logon reads: one row per record (key, server, database,
''' provider "SQL" for a SQL login or anything else for Windows login, user, password, company name);
''' OK writes them back, each record ended by "~".
''' </summary>
Public Class Connection
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Text = "Database connections (the key is what Logon's Connection box takes)", .AutoSize = False, .Location = New Point(12, 12), .Size = New Size(696, 20)}
    Friend WithEvents DGV As New DataGridView With {.Location = New Point(12, 36), .Size = New Size(696, 220), .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .Location = New Point(552, 266), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(633, 266), .Size = New Size(75, 26)}
    Private ReadOnly PATH As String = IO.Path.Combine(Application.StartupPath, "sqlcompany.ags")

    Public Sub New()
        Text = "CONNECTION"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(720, 304)
        For Each Name As String In {"Key", "Server", "Database", "Provider", "User", "Password", "Company"}
            DGV.Columns.Add(Name, Name)
        Next
        Controls.AddRange(New Control() {Label1, DGV, OK_Button, Cancel_Button})
        CancelButton = Cancel_Button
    End Sub

    Private Sub Connection_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Not IO.File.Exists(PATH) Then Exit Sub
        For Each Record As String In IO.File.ReadAllText(PATH).Split("~"c)
            If Record <> "" Then DGV.Rows.Add(Record.Split(","c))
        Next
    End Sub

    ''' <summary>Writes the rows back; a key must be given once only and no field may hold "," or "~".</summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        DGV.EndEdit()
        Dim Records As New List(Of String)
        Dim Keys As New List(Of String)
        For Each Row As DataGridViewRow In DGV.Rows
            If Row.IsNewRow Then Continue For
            Dim Fields As String() = Row.Cells.Cast(Of DataGridViewCell).Select(Function(C) Convert.ToString(C.Value)).ToArray
            If Fields(0) = "" OrElse Keys.Contains(Fields(0)) OrElse Fields.Any(Function(F) F.Contains(",") OrElse F.Contains("~")) Then
                MsgBox("Each connection needs a key of its own, and no field may hold "","" or ""~"".", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Keys.Add(Fields(0))
            Records.Add(String.Join(",", Fields) & "~")
        Next
        IO.File.WriteAllText(PATH, String.Concat(Records))
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
