''' <summary>
''' Backup / restore dialog of the database. MAINFORM M3_1 (backup) and AGSForm.AUTOBACK (backup on logout)
''' open a New one with ProcessMode "Save"; MAINFORM M3_2 (restore) uses the default instance with
''' ProcessMode "Open". Callers fill SERVER_NAME and COMPANY_NAME (the database), enable or disable FILELOCATION2
''' (the backup file, on the server) and set AUTOBACK when the backup runs on logout. A backup goes to a new file
''' of the Backup folder beside the program; a restore reads the file typed or chosen in FILELOCATION2.
''' OK runs T-SQL BACKUP DATABASE / RESTORE DATABASE on the program's connection; with AUTOBACK the backup runs
''' as soon as the window shows. The outcome, or SQL Server's error, is shown in a message.
''' </summary>
Public Class BACKUP_DB
    Inherits System.Windows.Forms.Form

    ''' <summary>"Save" = back up, "Open" = restore.</summary>
    Public ProcessMode As String = "Save"
    ''' <summary>True when AGSForm opens it for the automatic backup on logout.</summary>
    Public AUTOBACK As Boolean

    Friend WithEvents Label1 As New Label With {.Text = "Server", .AutoSize = True, .Location = New Point(12, 15)}
    Friend WithEvents SERVER_NAME As New TextBox With {.Location = New Point(110, 12), .Width = 400}
    Friend WithEvents Label2 As New Label With {.Text = "Company", .AutoSize = True, .Location = New Point(12, 45)}
    Friend WithEvents COMPANY_NAME As New TextBox With {.Location = New Point(110, 42), .Width = 400}
    Friend WithEvents Label3 As New Label With {.Text = "File location", .AutoSize = True, .Location = New Point(12, 75)}
    Friend WithEvents FILELOCATION2 As New TextBox With {.Location = New Point(110, 72), .Width = 400}
    Friend WithEvents BTN_Browse As New Button With {.Text = "...", .Location = New Point(514, 71), .Size = New Size(30, 23)}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .Location = New Point(388, 110), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(469, 110), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "BACKUP"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(556, 148)
        Controls.AddRange(New Control() {Label1, SERVER_NAME, Label2, COMPANY_NAME, Label3, FILELOCATION2, BTN_Browse, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    ''' <summary>The folder of backups made from this computer.</summary>
    Function BackupFolder() As String
        Return IO.Path.Combine(Application.StartupPath, "Backup")
    End Function

    Private Sub BACKUP_DB_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If ProcessMode = "Save" Then
            FILELOCATION2.Text = IO.Path.Combine(BackupFolder, COMPANY_NAME.Text & "_" & Now.ToString("yyyyMMdd_HHmmss") & ".bak")
        End If
    End Sub

    Private Sub BACKUP_DB_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If AUTOBACK Then DialogResult = If(Process(), Windows.Forms.DialogResult.OK, Windows.Forms.DialogResult.Cancel)
    End Sub

    Private Sub FILELOCATION2_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FILELOCATION2.EnabledChanged
        BTN_Browse.Enabled = FILELOCATION2.Enabled
    End Sub

    Private Sub BTN_Browse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_Browse.Click
        Using Dlg As New OpenFileDialog With {.Filter = "Backup files (*.bak)|*.bak|All files (*.*)|*.*", .InitialDirectory = BackupFolder()}
            If Dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then FILELOCATION2.Text = Dlg.FileName
        End Using
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        If Process() Then DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>Backs COMPANY_NAME up to FILELOCATION2 ("Save") or restores it from there ("Open"), from the master
    ''' database as SQL Server wants for a restore, then returns the connection to the company. True when done.</summary>
    Function Process() As Boolean
        Dim Restore As Boolean = ProcessMode = "Open"
        Try
            If Not Restore Then IO.Directory.CreateDirectory(BackupFolder)
            Dim Con As SqlConnection = Con_Open()
            Dim Company As String = Con.Database
            Con.ChangeDatabase("master")
            Try
                Using Cmd As New SqlCommand(If(Restore, "RESTORE DATABASE @Db FROM DISK = @File WITH REPLACE", "BACKUP DATABASE @Db TO DISK = @File WITH INIT"), Con)
                    Cmd.CommandTimeout = 0
                    Cmd.Parameters.AddWithValue("@Db", COMPANY_NAME.Text)
                    Cmd.Parameters.AddWithValue("@File", FILELOCATION2.Text)
                    Cmd.ExecuteNonQuery()
                End Using
            Finally
                Con.ChangeDatabase(Company)
            End Try
            MsgBox(If(Restore, "Restored from ", "Backed up to ") & FILELOCATION2.Text, MsgBoxStyle.Information)
            Return True
        Catch ex As SqlException
            MsgBox(String.Join(vbCrLf, ex.Errors.Cast(Of SqlError).Select(Function(Er) Er.Message)), MsgBoxStyle.Critical)
            Return False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
End Class
