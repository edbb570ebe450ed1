Partial Public Class MAINFORM

    ''' <summary>Fills the Tamil tables once and opens the home page as the first tab.</summary>
    Private Sub MAINFORM_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ENG2TAM()
        MDITAB.TabPages.Add(New AGSForm)
    End Sub

    Private Sub MAINFORM_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If STOPCLOSE Then e.Cancel = True
    End Sub

    Private Sub ToolStripStatusLabel8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripStatusLabel8.Click
        WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>A key registered in MNU_Click opens its menu item.</summary>
    Private Sub MAINFORM_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If Not MNU_Click.ContainsKey(e.KeyData) Then Exit Sub
        MAIN_MENU_CLICK(New ToolStripMenuItem With {.Name = MNU_Click(e.KeyData)}, e)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Logs in through Logon (sqlcompany.ags). Logon fills the status strip; on OK Login_Menu reads
    ''' "Logout", closing is refused until logout, the option tables that the other windows read are
    ''' loaded and the home page opens again to show the session.
    ''' </summary>
    Public Sub LOGIN_MENU_CLICK(ByVal sender As Object, ByVal e As EventArgs) Handles Login_Menu.Click
        Using LG As New Logon
            If LG.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        End Using
        LOGGEDIN()
    End Sub

    ''' <summary>Sets the shell up for the session Logon or Login has just opened.</summary>
    Sub LOGGEDIN()
        Login_Menu.Text = "Logout"
        STOPCLOSE = True
        LOAD_GENERAL_OPTIONS()
        Dim OldHome As List(Of AGSForm) = Application.OpenForms.OfType(Of AGSForm).ToList
        MDITAB.TabPages.Add(New AGSForm)
        For Each Home As AGSForm In OldHome
            Home.Close()
        Next
    End Sub

    ''' <summary>Puts the shell back into its logged-out state.</summary>
    Public Sub LOGINDISABLED()
        Login_Menu.Text = "Login"
        STOPCLOSE = False
        Username.Tag = Nothing
        CompanyName.Tag = Nothing
        SERVERNAME.Tag = Nothing
        Usertype.Text = ""
        Usertype.Tag = Nothing
        For Each Table As Hashtable In {GENERAL_OPTIONS_1, GENERAL_OPTIONS_2, GENERAL_OPTIONS_3, GENERAL_OPTIONS_4}
            Table.Clear()
        Next
        ConClosed()
    End Sub

    ''' <summary>Fills GENERAL_OPTIONS_1..4 from General_Options, each row into the table of its OptionGroup.</summary>
    Sub LOAD_GENERAL_OPTIONS()
        Dim Tables() As Hashtable = {GENERAL_OPTIONS_1, GENERAL_OPTIONS_2, GENERAL_OPTIONS_3, GENERAL_OPTIONS_4}
        For Each Table As Hashtable In Tables
            Table.Clear()
        Next
        Dim DT As DataTable = Get_Datatable("SELECT OptionGroup,OptionName,OptionValue FROM General_Options")
        If DT Is Nothing Then Exit Sub
        For Each Row As DataRow In DT.Rows
            Tables(CInt(Row(0)) - 1)(Row(1).ToString) = Row(2).ToString
        Next
    End Sub

    Sub PurchaseGroup(ByVal BillType As String, ByVal AccountType As Integer, ByVal Reference1 As String, ByVal Reference2 As String)
        OPEN_VOUCHER(BillType, AccountType, PurchaseList, P_NO)
    End Sub

    Sub SalesGroup(ByVal BillType As String, ByVal AccountType As Integer, ByVal Reference1 As String, ByVal Reference2 As String)
        OPEN_VOUCHER(BillType, AccountType, SalesList, s_NO)
    End Sub

    Sub PhysicalGroup(ByVal BillType As String, ByVal AccountType As Integer)
        OPEN_VOUCHER(BillType, AccountType, InventoryList, I_NO)
    End Sub

    ''' <summary>
    ''' Opens a voucher-entry tab titled by the voucher name, with the voucher's account looked up by
    ''' its account type; the window joins its list with the counter as Tag, and the counter goes up.
    ''' </summary>
    Private Sub OPEN_VOUCHER(ByVal BillType As String, ByVal AccountType As Integer, ByVal List As ArrayList, ByRef Counter As Integer)
        Dim ACT As New VOUCHER_ENTRY
        ACT.TSType.Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE='" & AccountType & "'", False)
        ACT.TSType.Text = BillType.ToLower & "_" & ACT.TSType.Tag
        ACT.Text = BillType.ToLower
        ACT.Tag = Counter
        List.Add(ACT)
        Counter += 1
        MDITAB.TabPages.Add(ACT)
    End Sub
End Class
