''' <summary>
''' Backup / restore dialog of the database. MAINFORM M3_1 (backup) and AGSForm.AUTOBACK (backup on logout)
''' open a New one with ProcessMode "Save"; MAINFORM M3_2 (restore) uses the default instance with
''' ProcessMode "Open". Callers fill SERVER_NAME and COMPANY_NAME, enable or disable FILELOCATION2 and
''' set AUTOBACK when the backup runs on logout. For now it only shows these values with OK/Cancel.
''' </summary>
Public Class BACKUP_DB
    Inherits System.Windows.Forms.Form

    ''' <summary>"Save" = back up, "Open" = restore.</summary>
    Public ProcessMode As String = "Save"
    ''' <summary>True when AGSForm opens it for the automatic backup on logout.</summary>
    Public AUTOBACK As Boolean

    Friend WithEvents Label1 As New Label With {.Text = "Server", .AutoSize = True, .Location = New Point(12, 15)}
    Friend WithEvents SERVER_NAME As New TextBox With {.Location = New Point(110, 12), .Width = 280}
    Friend WithEvents Label2 As New Label With {.Text = "Company", .AutoSize = True, .Location = New Point(12, 45)}
    Friend WithEvents COMPANY_NAME As New TextBox With {.Location = New Point(110, 42), .Width = 280}
    Friend WithEvents Label3 As New Label With {.Text = "File location", .AutoSize = True, .Location = New Point(12, 75)}
    Friend WithEvents FILELOCATION2 As New TextBox With {.Location = New Point(110, 72), .Width = 280}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .DialogResult = Windows.Forms.DialogResult.OK, .Location = New Point(234, 110), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(315, 110), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "BACKUP"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(402, 148)
        Controls.AddRange(New Control() {Label1, SERVER_NAME, Label2, COMPANY_NAME, Label3, FILELOCATION2, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub
End Class
