''' <summary>
''' Signs a user in against a SQL Server database picked on the form and reports the outcome through
''' DialogResult. OK builds the connection string from the server and company boxes, looks the user
''' up in Master_User, and on a nonzero ID calls STORERECENT to copy the session details onto
''' MAINFORM and save them. The server and company buttons start BW1, whose worker fills the
''' matching combo box, marshalled back to the UI thread through AddSubGrid, while Timer1 shows
''' elapsed time until the worker completes. The server and company panels start hidden only when
''' both boxes already hold text.
''' </summary>
Public Class Login
    Dim PATH As String = Application.StartupPath + "\torrera.temp"

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The connection string must be set before the lookup below, because the query runs
        ' against the chosen company database.
        My.Settings.ConnectionString = "Data Source=" + TServerName.Text + ";Initial Catalog=" + CCompany.Text + ";Integrated Security=True"
        Me.Tag = TUserName.Text
        MAINFORM.Username.Tag = General_Class.SingleInteger("Select ID From Master_User Where Name='" + TUserName.Text.Replace("'", "''") + "' And Password='" + TPassword.Text.Replace(" ", "").Replace("'", "''") + "'", False)

        ' A failed lookup leaves a Tag that Val reads as 0, so the caller gets Cancel, just as it
        ' would from the Cancel button.
        If Val(MAINFORM.Username.Tag) = 0 Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
            Return
        End If

        STORERECENT()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Exceptions are swallowed, so a failure part way leaves MAINFORM partly filled and the boxes
    ''' not cleared, while the dialog still closes with OK.
    ''' </summary>
    Sub STORERECENT()
        Try
            Dim _TEXT As String
            MAINFORM.Username.Text = TUserName.Text
            MAINFORM.SERVERNAME.Text = My.Computer.Name
            MAINFORM.CompanyName.Text = CCompany.Text
            MAINFORM.Databasename.Text = CCompany.Text
            MAINFORM.CompanyName.Tag = General_Class.SingleInteger("Select ID From Master_Company Where Name='" + CCompany.Text.Replace("'", "''") + "'", False)
            My.Settings.SERVER = TServerName.Text
            My.Settings.DATATBASE = CCompany.Text


            ' StreamWriter on an existing path overwrites it, so the file holds only the latest
            ' "server,company,user" line.
            Using writer As New System.IO.StreamWriter(PATH)
                _TEXT = TServerName.Text & "," & CCompany.Text & "," & TUserName.Text
                writer.WriteLine(_TEXT)
                writer.Close()
            End Using

            ' The password box is cleared here as well, so its text does not remain on the form
            ' once sign-in succeeds.
            TServerName.Text = ""
            CCompany.Text = ""
            TUserName.Text = ""
            TPassword.Text = ""
        Catch ex As Exception

        Finally

        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Login_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' A caller that sets AccessibleName to "recent" has the password box focused when the form
        ' is shown.
        If Me.AccessibleName = "recent" Then
            TPassword.Focus()
        Else

        End If
    End Sub

    Sub LoadINFO(ByVal Str As String)
        CMS_PROGRESS = "Loading.."

        CMS_PROGRESS = ""
    End Sub

    Dim CMS_NAME As String = ""
    Dim CMS_PROGRESS As String = ""
    Private Sub AddSubGrid(ByVal CMB As ComboBox, ByVal Value As String)
        Try
            ' BW1 calls this on its worker thread, so the call is re-sent through Invoke to the
            ' thread that owns the combo box before any control is touched.
            If CMB.InvokeRequired Then
                Dim Adddel As New AddDelegate(AddressOf AddSubGrid)
                CMB.Invoke(Adddel, New Object() {CMB, Value})
            Else
                Try

                    ' Value is the Name of the clicked button, stored in CMS_NAME by
                    ' BTNServer_Click.
                    If Value = "BTNServer" Then
                        TServerName.Items.Clear()
                        Using d2ain As Object = System.Data.Sql.SqlDataSourceEnumerator.Instance.GetDataSources
                            For i As Integer = 0 To d2ain.Rows.Count - 1

                                Dim inst As String = d2ain.Rows(i).Item(1).ToString()
                                ' A blank instance name (a default instance) gives just the
                                ' server, e.g. "SRV"; otherwise "SRV\SQLEXPRESS".
                                TServerName.Items.Add(If(inst = "", d2ain.Rows(i).Item(0).ToString(), d2ain.Rows(i).Item(0) & "\" & inst))
                            Next
                        End Using
                    ElseIf Value = "BTNCompany" Then
                        ' Databases are listed through master on the server already chosen, so a
                        ' server must be picked before the company list can be filled.
                        My.Settings.ConnectionString = "Data Source=" + TServerName.Text + ";Initial Catalog=master;Integrated Security=True"
                        CCompany.Items.Clear()
                        Using ds As Object = General_Class.Get_Datatable("select Name from sys.databases")
                            For i As Integer = 0 To ds.Rows.Count - 1
                                CCompany.Items.Add(ds.Rows(i).Item(0))
                            Next
                        End Using
                    End If

                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Delegate Sub AddDelegate(ByVal CMB As ComboBox, ByVal Value As String)
    Private Sub BW1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW1.DoWork
        ' Only the "START" argument passed by BTNServer_Click triggers a load.
        If e.Argument = "START" Then
            AddSubGrid(TServerName, CMS_NAME)
        End If
    End Sub
    Dim S As Integer = 0
    Dim M As Integer = 0
    ''' <summary>
    ''' S counts ticks since the last button click; S=65 gives 65\60=1 and a remainder of 5, shown
    ''' as "1:5" with no zero padding.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        S = S + 1
        Math.DivRem(S, 60, M)
        LPROGRESSINFO.Text = CStr(S \ 60) & ":" & M
    End Sub

    Private Sub BTNServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNServer.Click, BTNCompany.Click
        Try
            S = 0
            LPROGRESSINFO.Text = ""
            ' The timer runs until BW1_RunWorkerCompleted disables it.
            Timer1.Enabled = True
            CMS_NAME = sender.Name
            BW1.RunWorkerAsync("START")


        Catch ex As Exception

        End Try
    End Sub

    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LPROGRESSINFO.Text = ""
        hideinfo()
    End Sub

    Private Sub TITLELabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TITLELabel.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            TITLELabel.Capture = False
            ' Handing the left press to the default window procedure with the HTCaption hit-test
            ' code lets a drag on the title label move the form, as a caption drag would.
            Dim msg As Message = Message.Create(Me.Handle, WM_LBLKeyDown, New System.IntPtr(HTCaption), System.IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub
    Public Const WM_LBLKeyDown As Integer = &HA1
    Public Const HTCaption As Integer = &H2

    Private Sub BW1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BW1.RunWorkerCompleted
        Timer1.Enabled = False

    End Sub
    Sub hideinfo()
        ' The panels stay visible when either box is empty, so a first-time user can still choose
        ' a server and a company.
        If TServerName.Text <> "" And CCompany.Text <> "" Then
            pnlCompany.Hide()
            pnlServer.Hide()
        End If
    End Sub
    Sub showinfo()
        pnlCompany.Show()
        pnlServer.Show()
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        showinfo()
    End Sub

    Private Sub TPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the password box runs the same sign-in path as the OK button.
            OK_Button_Click(sender, e)
        End If
    End Sub
End Class
