Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' A start screen mirrors the login state held on MAINFORM. On load it sizes the side panels around
''' the fixed middle panel, copies user, system, server, licence and account-year values into label
''' buttons, and shows or hides menu labels through LoadInfo. Login is passed to
''' MAINFORM.LOGIN_MENU_CLICK. Logout runs LoadInfo and then AUTOBACK, which offers a backup only
''' when the configured server is this machine. Other labels open modal dialogs, and the connection
''' and settings dialogs sit behind a password prompt.
''' </summary>
Public Class AGSForm
    Dim Ob As Label
    Private Sub agsform2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub agsform2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The side panels split the width left over by the middle panel. For example, 1000 minus
        ' 600 gives 200 each. With 1001, 401/2 is 200.5, and CInt rounds half to even, giving a
        ' left panel of 200 and a right panel of 201.
        Me.leftPANEL.Width = CInt((MAINFORM.Width - Me.midPANEL.Width) / 2)
        Me.rightPANEL.Width = MAINFORM.Width - (Me.leftPANEL.Width + Me.midPANEL.Width)
        ' LoadInfo runs before the label texts are filled, because its logged-out branch
        ' overwrites BTN_Company, BTN_User and BTN_Accountyear with placeholder text.
        LoadInfo()
        Dim UN As String = MAINFORM.Username.Text
        Dim SN As String = MAINFORM.Systemname.Text
        MAINFORM.CompanyName.Text = MAINFORM.CompanyName.Text
        MAINFORM.Username.Text = UN
        BTN_Accountyear.Text = CStr(MAINFORM.Usertype.Tag)
        Try
            ' A VB string compared with Nothing also matches "", so both a missing Tag and an
            ' empty Tag fall back to "AccountYear".
            If BTN_Accountyear.Text = Nothing Then
                BTN_Accountyear.Text = "AccountYear"
            End If
        Catch ex As Exception

        End Try

        ' The Tag is checked against Nothing before it is compared with "". Otherwise BTN_Connect
        ' keeps its designer text.
        If MAINFORM.SERVERNAME.Tag IsNot Nothing Then
            If MAINFORM.SERVERNAME.Tag <> "" Then
                BTN_Connect.Text = CStr(MAINFORM.SERVERNAME.Tag)
            End If
        End If
        ' Only the first letter is capitalised, so "ADMIN" becomes "Admin". Empty and
        ' one-character names are copied unchanged.
        If SN = "" Or SN.Length = 1 Then
            BTN_Company.Text = SN
        Else
            BTN_Company.Text = SN.Substring(0, 1).ToUpperInvariant + SN.Substring(1).ToLower
        End If
        If UN = "" Or UN.Length = 1 Then
            BTN_User.Text = UN
        Else
            BTN_User.Text = UN.Substring(0, 1).ToUpperInvariant + UN.Substring(1).ToLower
        End If
        BTN_Licence.Text = MAINFORM.Licence
    End Sub
    Sub AUTOBACK()
        ' The machine name is taken as the text before the first backslash, so "PC1\SQLEXPRESS"
        ' gives "PC1". The backup is skipped unless that name is this computer, ".", "(local)" or
        ' "localhost", ignoring case.
        Dim Dbname As String = MAINFORM.SERVERNAME.Text
        Dim ServerParts() As String = Dbname.Split("\"c)
        Dim COMPUTERNAME As String = ServerParts(0)
        Dim LOCALCOMPUTER As String = My.Computer.Name
        If Not String.Equals(LOCALCOMPUTER, COMPUTERNAME, StringComparison.OrdinalIgnoreCase) AndAlso COMPUTERNAME <> "." AndAlso Not String.Equals(COMPUTERNAME, "(local)", StringComparison.OrdinalIgnoreCase) AndAlso Not String.Equals(COMPUTERNAME, "localhost", StringComparison.OrdinalIgnoreCase) Then
            Exit Sub
        End If
        ' The backup dialog is prefilled in Save mode with AUTOBACK set, and its server, company
        ' and location fields are locked. Finally disposes it even if setup throws.
        Dim BAck As New BACKUP_DB
        Try
            BAck.SERVER_NAME.Text = MAINFORM.SERVERNAME.Text
            BAck.ProcessMode = "Save"
            BAck.Text = "BACKUP"
            BAck.AUTOBACK = True
            BAck.COMPANY_NAME.Text = MAINFORM.Databasename.Text
            BAck.COMPANY_NAME.Enabled = False
            BAck.SERVER_NAME.Enabled = False
            BAck.FILELOCATION2.Enabled = False
            If BAck.ShowDialog() = Windows.Forms.DialogResult.OK Then

            End If
        Finally
            If BAck IsNot Nothing Then
                BAck.Dispose()
            End If
        End Try
    End Sub
    Private Sub BTN_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Close.Click
        ' Closing is refused while the user is logged in. Otherwise STOPCLOSE is cleared before
        ' MAINFORM.Close runs.
        If BTN_Login.Text = "Logout" Then
            MsgBox("Please Logout before close")
            Exit Sub
        Else
            MAINFORM.STOPCLOSE = False
            Me.Close()
            MAINFORM.Close()
        End If
    End Sub
    Private Sub BTN_Login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Login.Click
        If BTN_Login.Text = "Logout" Then
            ' AUTOBACK runs after LoadInfo even when LoadInfo refused the reset because pages were
            ' still open.
            LoadInfo()
            AUTOBACK()
        Else
            ' The sender is tagged "ags_login" so MAINFORM.LOGIN_MENU_CLICK receives that marker
            ' on it.
            sender.AccessibleName = "ags_login"
            MAINFORM.LOGIN_MENU_CLICK(sender, e)
        End If
    End Sub
    Sub LoadInfo()
        ' This toggles the view. It switches to the logged-in view only when MAINFORM's menu reads
        ' "logout" and this label still reads "Login". Every other case goes to the logged-out
        ' reset, including a second call made while already logged in.
        If MAINFORM.Login_Menu.Text.ToLower = "logout" And BTN_Login.Text = "Login" Then
            BTN_Login.Text = "Logout"
            BTN_Connection.Visible = False
            BTN_Master.Visible = True
            BTN_Transactions.Visible = True
            BTN_Reports.Visible = True
            BTN_Backup.Visible = True
            MAINFORM.Systemname.Visible = True
            MAINFORM.SERVERNAME.Visible = True
            MAINFORM.CompanyName.Visible = True
            MAINFORM.Username.Visible = True
        Else
            ' The reset happens only when MDITAB holds exactly one page. Otherwise the user is
            ' asked to close pages and nothing changes.
            If MAINFORM.MDITAB.TabPages.Count = 1 Then
                BTN_Login.Text = "Login"
                BTN_Connection.Visible = True
                BTN_Master.Visible = False
                BTN_Transactions.Visible = False
                BTN_Reports.Visible = False
                BTN_Backup.Visible = False
                MAINFORM.LOGINDISABLED()
                MAINFORM.Systemname.Visible = False
                MAINFORM.SERVERNAME.Visible = False
                MAINFORM.CompanyName.Visible = False
                MAINFORM.Username.Visible = False
                BTN_Company.Text = "Systemname"
                BTN_User.Text = "User"
                BTN_Accountyear.Text = "AccountYear"
            Else
                MsgBox("Close all page")
            End If
        End If
    End Sub
    Private Sub BTNClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Master.Click, BTN_Backup.Click, BTN_Reports.Click, BTN_Transactions.Click
        ' The four section labels share this handler, and each passes its own Tag to Dialog2.
        Using DIALOG As New Dialog2()
            DIALOG.Tag = CType(sender, Label).Tag
            If DIALOG.ShowDialog() = Windows.Forms.DialogResult.OK Then
            End If
        End Using
    End Sub
    Private Sub BTN_Connection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Connection.Click
        If PASSWORDFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The typed text must equal the ConnectionPassword setting before the Connection
            ' dialog opens.
            If PASSWORDFORM.TextBox1.Text = My.Settings.ConnectionPassword Then
                Using CONNECTION_CHECK As New Connection()
                    If CONNECTION_CHECK.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    End If
                End Using
            Else
                MsgBox("Wrong Password!")
            End If
        End If

    End Sub
    Private Sub BTN_Minimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Minimize.Click
        MAINFORM.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub BTN_Tamil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Tamil.Click, BTN_About.Click, BTN_Printer.Click, BTN_Help.Click, BTN_Newcompany.Click, BTN_Settings.Click
        ' The choice is keyed on the control name with "BTN_" removed, so "BTN_Printer" becomes
        ' "Printer". Nothing happens while logged out.
        Dim NAME As String = sender.Name.ToString.Replace("BTN_", "")
        If BTN_Login.Text = "Login" Then
            Return
        End If
        If NAME = "Tamil" Or NAME = "About" Then
            Using D As New Tamil
                ' These senders are cast to Button, unlike the Label senders in the other
                ' handlers.
                D.Tag = CType(sender, Button).Tag
                If D.ShowDialog() = Windows.Forms.DialogResult.OK Then
                End If
            End Using
        ElseIf NAME = "Settings" Then
            Load_Common_Settings()
        ElseIf NAME = "Printer" Then
            Using Prn As New PRINTERFORM
                If Prn.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    MsgBox("Stored Successfully")
                Else
                    MsgBox("Stored Failed")
                End If
            End Using
        ElseIf NAME = "Newcompany" Then

        ElseIf NAME = "Help" Then

        End If
    End Sub
    Sub Load_Common_Settings()
        If PASSWORDFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The settings open only if at least one ADMIN row in Master_User has this password.
            ' Single quotes are doubled first, so O'k is sent as O''k.
            If General_Class.SingleInteger("select Count(*) from Master_User Where UserType ='ADMIN' And Password='" & PASSWORDFORM.TextBox1.Text.Replace("'", "''") & "'", False) <> 0 Then
                Using COMMON As New COMMON_SETTINGS
                    COMMON.ShowDialog()
                End Using
            Else
                MsgBox("Wrong Password!")
                Exit Sub
            End If
        End If
    End Sub

    Private Sub BTN_User_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Company.MouseHover, BTN_User.MouseHover, BTN_Login.MouseHover, BTN_Connection.MouseHover, BTN_Backup.MouseHover, BTN_Reports.MouseHover, BTN_Transactions.MouseHover, BTN_Master.MouseHover, BTN_Connect.MouseHover, BTN_Accountyear.MouseHover
        ' The hover colour is brown and reverts to black on leave. Every listed sender is cast to
        ' Label, so each of those controls must be a Label.
        CType(sender, Label).ForeColor = Color.Brown
    End Sub
    Private Sub BTN_User_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Company.MouseLeave, BTN_User.MouseLeave, BTN_Login.MouseLeave, BTN_Connection.MouseLeave, BTN_Backup.MouseLeave, BTN_Reports.MouseLeave, BTN_Transactions.MouseLeave, BTN_Master.MouseLeave, BTN_Connect.MouseLeave, BTN_Accountyear.MouseLeave
        CType(sender, Label).ForeColor = Color.Black
    End Sub
End Class
