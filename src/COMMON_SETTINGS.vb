''' <summary>
''' Common (program-wide) settings window, opened from AGSForm's Settings button after the ADMIN password.
''' Shows the rows of General_Options (OptionGroup n fills MAINFORM.GENERAL_OPTIONS_n at login) and
''' on OK saves the values changed; the windows that read them follow at the next login.
''' </summary>
Public Class COMMON_SETTINGS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the DGV column layout and this caption tell the user that values are 1/0 flags. Nothing
    ''' in the save path checks what is typed into OptionValue.
    ''' </summary>
    Friend WithEvents Label1 As New Label With {.Text = "Common settings (1 = on, 0 = off); changes take effect at the next login", .AutoSize = False, .Location = New Point(12, 12), .Size = New Size(536, 20)}
    Friend WithEvents DGV As New DataGridView With {.Location = New Point(12, 36), .Size = New Size(536, 360), .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
        .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .RowHeadersVisible = False}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .Location = New Point(392, 406), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(473, 406), .Size = New Size(75, 26)}
    ''' <summary>
    ''' This holds the rows bound to DGV. OK saves only rows whose RowState is Modified, so it
    ''' relies on the loaded rows starting out unmodified. Edits made in the grid then mark exactly
    ''' the rows that need an UPDATE.
    ''' </summary>
    Private Options As DataTable

    Public Sub New()
        Text = "COMMON SETTINGS"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(560, 444)
        Controls.AddRange(New Control() {Label1, DGV, OK_Button, Cancel_Button})
        CancelButton = Cancel_Button
    End Sub

    Private Sub COMMON_SETTINGS_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' ID is selected even though it is never shown, because the UPDATE in OK_Button_Click
        ' finds each row by it.
        Options = Get_Datatable("SELECT ID,OptionGroup,OptionName,OptionValue FROM General_Options ORDER BY OptionGroup,OptionName")
        DGV.DataSource = Options
        DGV.Columns("ID").Visible = False
        ' With ID hidden and OptionGroup and OptionName read-only, OptionValue is the only column
        ' the user can edit.
        DGV.Columns("OptionGroup").ReadOnly = True
        DGV.Columns("OptionName").ReadOnly = True
        ' In Fill mode, the columns share the grid width by FillWeight. At 300 against the default
        ' 100, OptionName gets three times the width of OptionValue.
        DGV.Columns("OptionName").FillWeight = 300
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' These two calls push a value still being typed into its DataRow. Without them, the last
        ' edit would be lost and its row would not count as Modified.
        DGV.EndEdit()
        BindingContext(Options).EndCurrentEdit()
        For Each Row As DataRow In Options.Rows
            If Row.RowState <> DataRowState.Modified Then Continue For
            ' One UPDATE runs per changed row. When nothing was changed, no command runs and OK
            ' still closes the dialog.
            Using Cmd As New SqlCommand("UPDATE General_Options SET OptionValue=@Value WHERE ID=@ID", Con_Open)
                ' Convert.ToString turns a cleared cell (DBNull) into an empty string. Every value
                ' is sent as text.
                Cmd.Parameters.AddWithValue("@Value", Convert.ToString(Row("OptionValue")))
                Cmd.Parameters.AddWithValue("@ID", Row("ID"))
                Cmd.ExecuteNonQuery()
            End Using
        Next
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
