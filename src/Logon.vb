Imports System.IO
Public Class Logon
    ''' <summary>
    ''' Connection records file kept in the application's startup folder and read by LoadList.
    ''' </summary>
    Dim PATH As String = Application.StartupPath + "\sqlcompany.ags"
    ''' <summary>
    ''' 0xA1 is the Win32 non-client left-button-down message; sending it with the caption hit-test
    ''' code (2) makes Windows act as if the title bar was pressed, so the borderless form can be
    ''' dragged.
    ''' </summary>
    Public Const WM_LBLKeyDown As Integer = &HA1
    Public Const HTCaption As Integer = 2
    ''' <summary>
    ''' Each key is the first comma-separated field of a record, and each value is the whole record
    ''' string.
    ''' </summary>
    Dim List As New Hashtable

    ''' <summary>
    ''' Reads the whole file, splits it into records on "~" and indexes each one by its first field.
    ''' For example, "A,srv,db,SQL,u,p,Co~" is stored under key "A". A duplicate key makes
    ''' Hashtable.Add throw, which shows a message and keeps only the records added before it.
    ''' </summary>
    Sub LoadList()
        Dim strReadFile As String
        Dim obj As StreamReader
        Dim objArr() As String
        Try
            obj = New StreamReader(PATH)
            strReadFile = obj.ReadToEnd
            obj.Close()
            objArr = strReadFile.Split("~")
            ' Clearing happens only after the read succeeds, so if the file cannot be opened the
            ' earlier entries stay in place. Clearing also lets a reload run without duplicate-key
            ' errors.
            List.Clear()
            For i As Integer = 0 To objArr.Length - 1
                ' A trailing "~" leaves an empty last piece, which is skipped here.
                If objArr(i) = "" Then
                    Continue For
                End If
                List.Add(objArr(i).Split(",")(0), objArr(i))
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub
    Private Sub TITLELabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TITLELabel.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The label must release the mouse capture so the form window receives the simulated
            ' caption press.
            TITLELabel.Capture = False
            Dim msg As Message = Message.Create(Handle, WM_LBLKeyDown, New IntPtr(HTCaption), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub
    ''' <summary>
    ''' Looks up the record for the typed connection name, then builds My.Settings.ConnectionString
    ''' from it. It then resolves the company ID and the user ID in turn, fills MAINFORM's labels,
    ''' and closes with OK only when both IDs are nonzero.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Dim DBUser, DBPassword, Providerlink, Company, DatabaseName As String
        Dim Word() As String
        Dim Userpassword, ServerName, CompanyWord, Username As String
        If Check() = False Then
            Exit Sub
        End If
        ' The Hashtable indexer gives Nothing for an unknown key, so an unrecognised connection
        ' name exits without a message.
        CompanyWord = List(Connectiontxt.Text.ToString)
        If CompanyWord Is Nothing Then
            Exit Sub
        Else
            Word = CompanyWord.ToString.Split(",")
        End If
        ' A record needs at least seven fields: key, server, database, provider, DB user, DB
        ' password, company.
        ServerName = Word(1)
        DatabaseName = Word(2)
        Providerlink = Word(3)
        DBUser = Word(4)
        DBPassword = Word(5)
        Company = Word(6)
        Username = Usernametxt.Text
        Userpassword = Passwordtxt.Text
        ' The provider "sql" in any letter case uses the stored SQL login. Any other value uses
        ' Windows integrated security.
        If Providerlink.ToUpper = "SQL" Then
            My.Settings.ConnectionString = "Data Source=" & ServerName & ";Initial Catalog=" & DatabaseName & ";User ID=" & DBUser & ";Password=" & DBPassword
        Else
            My.Settings.ConnectionString = "Data Source=" & ServerName & ";Initial Catalog=" & DatabaseName & ";Integrated Security=True"
        End If
        Me.Tag = Username
        ConClosed()
        Try
            If ConStatus() = False Then
                MsgBox("Connection Failure,Please Check Connections", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Catch ex As Exception

        End Try

        ' Doubling the quotes lets names with apostrophes match. A Val result of 0 means no
        ' company row matched.
        MAINFORM.CompanyName.Tag = SingleInteger("Select ID From Master_Company Where Name='" & Company.Replace("'", "''") & "'", True)
        If Val(MAINFORM.CompanyName.Tag) = 0 Then
            MsgBox("Company Name Changed,Please change company name!", MsgBoxStyle.Exclamation)
        Else
            ' Spaces are stripped from the entered password before comparing, so "pa ss" is
            ' checked as "pass".
            MAINFORM.Username.Tag = SingleInteger("Select ID From Master_User Where Name='" & Username.Replace("'", "''") & "' And Password='" & Userpassword.Replace(" ", "").Replace("'", "''") & "'", True)
            If Val(MAINFORM.Username.Tag) = 0 Then
                MsgBox("Invalid Username/Password,Please Re-Enter!", MsgBoxStyle.Information)
            Else
                MAINFORM.Usertype.Text = SingleString("Select UserType From Master_User Where ID='" & MAINFORM.Username.Tag & "'")
                ' The stored text is the company's start year and end year joined by a hyphen.
                MAINFORM.Usertype.Tag = SingleString("Select  Convert(NVARCHAR(20),Year(Startdate))+'-'+ Convert(NVARCHAR(20),Year(Enddate)) From Master_Company Where ID='" & Val(MAINFORM.CompanyName.Tag) & "'")
                If Val(MAINFORM.Username.Tag) = 0 Then
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
                Else
                    MAINFORM.Username.Text = Username.ToUpper
                    MAINFORM.SERVERNAME.Text = ServerName
                    ' The Tag keeps the connection key, while the Text shows the server.
                    MAINFORM.SERVERNAME.Tag = Connectiontxt.Text
                    MAINFORM.Systemname.Text = My.Computer.Name.ToUpper
                    MAINFORM.CompanyName.Text = Company.ToUpper
                    MAINFORM.Databasename.Text = DatabaseName
                    My.Settings.SERVER = ServerName
                    ' DATATBASE receives the company name, not DatabaseName.
                    My.Settings.DATATBASE = Company
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End If
        End If


    End Sub
    ''' <summary>
    ''' Focuses the first empty field, checked in the order connection, user, password, and returns
    ''' False. It returns True only when all three are filled.
    ''' </summary>
    Function Check() As Boolean
        If Connectiontxt.Text = "" Then
            Connectiontxt.Focus()
            Return False
        ElseIf Usernametxt.Text = "" Then
            Usernametxt.Focus()
            Return False
        ElseIf Passwordtxt.Text = "" Then
            Passwordtxt.Focus()
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub Logon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadList()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' Enter moves to the next control, and on the password box it also attempts the logon. F5 on
    ''' the connection box opens the search dialog and copies its text back only on OK.
    ''' </summary>
    Private Sub Keydown_IN(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Usernametxt.KeyDown, Passwordtxt.KeyDown, Connectiontxt.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
            If sender.Name = "Passwordtxt" Then
                btnShow_Click(sender, e)
            End If
        End If
        If e.KeyCode = Keys.F5 Then
            Using SH As New Logon_Search
                If sender.Name = "Connectiontxt" Then
                    If SH.ShowDialog = Windows.Forms.DialogResult.OK Then
                        sender.text = SH.SEARCHTXT.Text
                    End If
                End If
            End Using
        End If
    End Sub
    Private Sub Logon_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Connectiontxt.Focus()
    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Highlights whichever of the three input boxes has focus. The Leave handler below resets it
    ''' to white.
    ''' </summary>
    Private Sub Passwordtxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Usernametxt.Enter, Passwordtxt.Enter, Connectiontxt.Enter
        sender.backcolor = Color.Bisque
    End Sub

    Private Sub Passwordtxt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Usernametxt.Leave, Passwordtxt.Leave, Connectiontxt.Leave
        sender.backcolor = Color.White
    End Sub
End Class
