''' <summary>
''' Browses accounts of one party type, with a search box driving a grid. Typing in SEARCHTXT fills
''' DGV from MASTER_ACCOUNT with up to 50 accounts whose name, short name, full name or phone starts
''' with the typed text. Moving through or clicking the grid copies the chosen row into the search
''' box, the MP labels, the image button and the tdgv summary grid. The GridSearch flag is raised
''' around each code-driven write to SEARCHTXT.Text, so TextChanged does not run a new query and
''' replace the grid under the selection. Load must run first, because it builds the QUERY template
''' whose #Values# placeholders later searches fill in. Enter, double-click, Ctrl+N and the Product
''' button open the account editor through EDITPRODUCT; the other buttons reach Button_Click by
''' their control names with the BTN_ prefix removed.
''' </summary>
Public Class MASTER_ACCOUNT_II
    ''' <summary>
    ''' While True, SEARCHTXT_TextChanged skips the database query; it is set around code that
    ''' writes SEARCHTXT.Text from a grid row or a dialog result.
    ''' </summary>
    Dim GridSearch As Boolean = False
    ''' <summary>
    ''' QUERY is the search template built in Load, with #Values# placeholders; Qry holds the SQL
    ''' last built from a template.
    ''' </summary>
    Dim QUERY As String = "" : Dim Qry As String = ""
    ''' <summary>
    ''' Toggles between 0 and 1, so the shared KeyDown/KeyUp handler acts on only every other event
    ''' it receives.
    ''' </summary>
    Dim S_txt_count As Integer = 0
    ''' <summary>
    ''' Party type text captured at load, used to refill PartyTypeTxt when it is found empty.
    ''' </summary>
    Dim Par_Text As String = ""
    Private Sub SEARCHTXT_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SEARCHTXT.GotFocus
        SEARCHTXT.BackColor = Color.NavajoWhite : SEARCHTXT.ForeColor = Color.Blue
    End Sub

    Private Sub SEARCHTXT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SEARCHTXT.TextChanged
        Me.AccessibleDefaultActionDescription = ""
        If GridSearch = False Then
            If QUERY <> "" Then
                ' Every #Values# (one per searched column) gets the typed text with single quotes
                ' doubled, e.g. O'Neil becomes N'O''Neil%' in each Like.
                Qry = QUERY.Replace("#Values#", Replace(SEARCHTXT.Text, "'", "''"))
                DGV.DataSource = Get_Datatable(Qry) : GridSettings()
            End If
        End If
        ' Runs even when GridSearch suppressed the query, so the MP labels still follow the
        ' current row.
        AssignData()
    End Sub
    ''' <summary>
    ''' Called after each DataSource assignment in this class; hides the ID, Image and per-ledger
    ''' amount columns, whose values appear in tdgv instead.
    ''' </summary>
    Sub GridSettings()
        ' These lookups are outside the Try, so every query bound to DGV must return all of these
        ' column names.
        DGV.Columns("ID").Visible = False : DGV.Columns("Image").Visible = False
        DGV.Columns("Purchase").Visible = False : DGV.Columns("FullName").Visible = False
        DGV.Columns("Purchasereturn").Visible = False : DGV.Columns("Sales").Visible = False
        DGV.Columns("Salesreturn").Visible = False : DGV.Columns("Debit").Visible = False
        DGV.Columns("Credit").Visible = False
        If PartyTypeTxt.Text.ToLower = "pointscustomer" Then
            DGV.Columns("ShortName").Visible = False
        End If
        DGV.Columns("Balance").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Inside the Try, a missing column only skips the remaining width and header settings.
        Try
            DGV.Columns("Name").FillWeight = 32 : DGV.Columns("ShortName").FillWeight = 5
            DGV.Columns("ShortName").HeaderText = "SN" : DGV.Columns("GroupName").FillWeight = 15
            DGV.Columns("Phone").FillWeight = 10 : DGV.Columns("Description").FillWeight = 15
            DGV.Columns("City").FillWeight = 15 : DGV.Columns("Balance").FillWeight = 8
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' For a press that raises KeyDown then KeyUp, the first event runs the body and the second
    ''' only resets S_txt_count and exits.
    ''' </summary>
    Private Sub SEARCHTXT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SEARCHTXT.KeyDown, SEARCHTXT.KeyUp
        If S_txt_count = 0 Then
            S_txt_count = 1
        Else
            S_txt_count = 0 : Exit Sub
        End If
        GridSearch = True
        ' With rows but no current row, the first visible cell among columns 0 to 2 of row 0
        ' becomes current; if none is visible, the handler stops here.
        If DGV.CurrentRow Is Nothing Then
            Dim i As Integer = 0
            If DGV.RowCount <> 0 Then
                If DGV.Rows(0).Cells(0).Visible = True Then
                    DGV.CurrentCell = DGV.Rows(i).Cells(0)
                ElseIf DGV.Rows(0).Cells(1).Visible = True Then
                    DGV.CurrentCell = DGV.Rows(i).Cells(1)
                ElseIf DGV.Rows(0).Cells(2).Visible = True Then
                    DGV.CurrentCell = DGV.Rows(i).Cells(2)
                Else
                    Exit Sub
                End If
            End If
        End If
        Dim Currow As Boolean = False
        If DGV.CurrentRow Is Nothing = False Then
            ' Down and Up move one row and keep the column; nothing moves at the ends (on the last
            ' row, Index + 1 equals RowCount). Currow records whether a move happened.
            If e.KeyCode = Keys.Down Then
                If DGV.CurrentRow.Index + 1 <> DGV.RowCount Then DGV.CurrentCell = DGV.Rows(DGV.CurrentRow.Index + 1).Cells(DGV.CurrentCell.ColumnIndex) : Currow = True
            ElseIf e.KeyCode = Keys.Up Then
                If DGV.CurrentRow.Index <> 0 Then DGV.CurrentCell = DGV.Rows(DGV.CurrentRow.Index - 1).Cells(DGV.CurrentCell.ColumnIndex) : Currow = True
            End If
        End If
        If Currow = True Then
            If DGV.Rows.Count <> 0 Then
                If DGV Is Nothing = False Then
                    Try
                        ' SelectAll makes the next typed character replace the copied name, which
                        ' starts a fresh search.
                        GridSearch = True : SetData() : GridSearch = False : SEARCHTXT.SelectAll()
                    Catch ex As Exception
                    Finally
                    End Try
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If DGV.Rows.Count <> 0 Then
                If DGV Is Nothing = False Then
                    Try
                        ' The Group branch of Button_Click sets "stop"; the next Enter then only
                        ' clears the flag instead of opening the editor.
                        If Me.AccessibleDescription <> "stop" Then
                            GridSearch = True : SetData() : GridSearch = False
                            EDITPRODUCT(Val(SEARCHTXT.Tag))
                        End If
                        Me.AccessibleDescription = ""
                    Catch ex As Exception
                    Finally
                    End Try
                End If
            End If
            Me.AccessibleDefaultActionDescription = ""
        End If
        GridSearch = False
    End Sub

    ''' <summary>
    ''' Handles KeyUp only, so by this point the grid has already moved its current row; arrow keys
    ''' just copy that row out.
    ''' </summary>
    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyUp
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            If DGV.Rows.Count <> 0 Then GridSearch = True : SetData() : GridSearch = False
        ElseIf e.KeyCode = Keys.Enter Then
            EDITPRODUCT(Val(SEARCHTXT.Tag))
        End If
    End Sub
    Private Sub DGV_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV.MouseClick
        If DGV.Rows.Count <> 0 Then GridSearch = True : SetData() : GridSearch = False
    End Sub
    ''' <summary>
    ''' Needs a non-null CurrentRow, which callers assume whenever the grid has rows. Rows with a
    ''' DBNull ID are ignored. Cell 1 is Name, by the column order of the queries.
    ''' </summary>
    Sub SetData()
        If IsDBNull(DGV.CurrentRow.Cells(0).Value) = False Then
            SEARCHTXT.Text = DGV.CurrentRow.Cells(1).Value : SEARCHTXT.Tag = DGV.CurrentRow.Cells(0).Value
            SEARCHTXT.AccessibleName = DGV.CurrentRow.Cells("GroupName").Value
            ' The button first takes the group button's image; a stored account image then
            ' replaces it as the background.
            AssignData() : BTN_Image.Image = BTN_Group.Image : BTN_Image.BackgroundImage = Nothing
            BTN_Image.Text = SEARCHTXT.Text
            If IsDBNull(DGV.CurrentRow.Cells("Image").Value) = False Then BTN_Image.Image = Nothing : BTN_Image.BackgroundImage = Get_Image(DGV.CurrentRow.Cells("Image").Value)
            loadgrid()
        End If
    End Sub
    Private Sub DGV_doubleMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV.DoubleClick
        If DGV.Rows.Count <> 0 Then
            GridSearch = True : SetData()
            ' The editor opens only when the row has an ID, using the ID that SetData just stored
            ' in the Tag.
            If IsDBNull(DGV.CurrentRow.Cells(0).Value) = False Then EDITPRODUCT(Val(SEARCHTXT.Tag))
        End If
    End Sub
    Private Sub MASTER_PRODUCT_II_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Unbinds the grid's data before the form closes.
        DGV.DataSource = Nothing
    End Sub
    Private Sub MASTER_PRODUCT_II_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Par_Text = PartyTypeTxt.Text
            ' Party type tag 14 is the case the Points branch of Button_Click also requires.
            If Val(PartyTypeTxt.Tag) = 14 Then BTN_Batch.Text = "Opening" & vbCrLf & "Points"
        Catch ex As Exception
        End Try
        ' The party type is fixed into the template now; only #Values# changes per search. Top(50)
        ' caps the result.
        QUERY = "SELECT Top(50) ID,Name,FullName,Parent as GroupName,Description,ShortName,City,Phone1 as Phone,Debit,Credit,Balance,Image,IsNull(SalesDebit ,0)-IsNull(SalesCredit ,0) as Sales,IsNull(SalesReturnDebit ,0)-IsNull(SalesReturnCredit  ,0) as SalesReturn,IsNull(PurchaseDebit ,0)-IsNull(PurchaseCredit ,0) as Purchase,IsNull(PurchaseReturnDebit ,0)-IsNull(PurchaseReturnCredit  ,0) as PurchaseReturn  FROM MASTER_ACCOUNT Where PartyType=N'" & Replace(PartyTypeTxt.Text, "'", "''") & "' And IsGroup=0 And (Name Like N'#Values#%' Or ShortName Like N'#Values#%' Or FullName Like N'#Values#%' Or  Phone1 Like '#Values#%') Order By Name,Shortname,Fullname,Phone1"
        SEARCHTXT.Focus()
        If GridSearch = False Then
            ' At load, empty search text turns each Like into '%', so all accounts of the type
            ' match. This first load alone is ranked by balance: "Order By Name,…" becomes "Order
            ' By Balance Desc, Name,…".
            If QUERY <> "" Then Qry = QUERY.Replace("#Values#", Replace(SEARCHTXT.Text, "'", "''")).Replace("Order By", "Order By Balance Desc,") : DGV.DataSource = Get_Datatable(Qry) : GridSettings()
        End If
        ' Eight rows are added, and rows 0 to 6 are labelled in the same order that loadgrid fills
        ' column 1; row 7 stays blank.
        tdgv.Rows.Clear()
        For i As Integer = 0 To 7
            tdgv.Rows.Add()
        Next i
        tdgv.Rows(0).Cells(0).Value = "Purchase"
        tdgv.Rows(1).Cells(0).Value = "Purchasereturn"
        tdgv.Rows(2).Cells(0).Value = "Sales"
        tdgv.Rows(3).Cells(0).Value = "Salesreturn"
        tdgv.Rows(4).Cells(0).Value = "Debit"
        tdgv.Rows(5).Cells(0).Value = "Credit"
        tdgv.Rows(6).Cells(0).Value = "Balance"
    End Sub
    ''' <summary>
    ''' Any failure, such as no current row or a missing column, is swallowed and leaves the
    ''' previous figures in tdgv.
    ''' </summary>
    Sub loadgrid()
        Try
            tdgv.Rows(0).Cells(1).Value = DGV.CurrentRow.Cells("Purchase").Value
            tdgv.Rows(1).Cells(1).Value = DGV.CurrentRow.Cells("Purchasereturn").Value
            tdgv.Rows(2).Cells(1).Value = DGV.CurrentRow.Cells("Sales").Value
            tdgv.Rows(3).Cells(1).Value = DGV.CurrentRow.Cells("Salesreturn").Value
            tdgv.Rows(4).Cells(1).Value = DGV.CurrentRow.Cells("Debit").Value
            tdgv.Rows(5).Cells(1).Value = DGV.CurrentRow.Cells("Credit").Value
            tdgv.Rows(6).Cells(1).Value = DGV.CurrentRow.Cells("Balance").Value
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SEARCHTXT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SEARCHTXT.Leave
        SEARCHTXT.BackColor = Color.White : SEARCHTXT.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Starts from the id, name and group held on SEARCHTXT. It takes the current row's values
    ''' instead when the grid has rows and either the IDs differ or no group is held.
    ''' </summary>
    Sub AssignData(Optional ByVal str As String = "")
        Dim id As String = CType(SEARCHTXT.Tag, String) : Dim name As String = SEARCHTXT.Text
        Dim Group As String = SEARCHTXT.AccessibleDescription
        If Group Is Nothing Then Group = ""
        Try
            If DGV.Rows.Count <> 0 Then
                ' With no current row this throws, the Catch drops it, and the SEARCHTXT values
                ' are shown unchanged.
                If Val(id) <> Val(DGV.CurrentRow.Cells("ID").Value) Or Group = "" Then
                    id = Val(DGV.CurrentRow.Cells("ID").Value)
                    name = CType(DGV.CurrentRow.Cells("Name").Value, String)
                    Group = CType(DGV.CurrentRow.Cells("GroupName").Value, String)
                End If
            End If
        Catch ex As Exception
        End Try
        MPID.Text = id : MPName.Text = name
        MPGroup.Text = Group
        ' In a single-line If, the statements after the inner Then all belong to it. So the str
        ' fallback and the PartyTypeTxt restore both happen only when MPGroup is empty and str is
        ' given.
        If MPGroup.Text = "" Then If str <> "" Then MPGroup.Text = str : PartyTypeTxt.Text = Par_Text
    End Sub

    ''' <summary>
    ''' ID 0 opens the editor for a new account; any other value is passed to the editor unchanged.
    ''' </summary>
    Sub EDITPRODUCT(ByVal ID As Integer)
        If PartyTypeTxt.Text = "" Then
            Try : PartyTypeTxt.Text = Par_Text : Catch ex As Exception : End Try
        End If
        ' A result of 0 means MPGroup does not name a group row under this party type, so the
        ' group picker opens to choose one.
        If SingleInteger("Select IsGroup From MASTER_ACCOUNT Where Name=N'" & Replace(MPGroup.Text, "'", "''") & "' and root=N'" & Replace(PartyTypeTxt.Text, "'", "''") & "'", False) = 0 Then
            Using ACCOUNTGROUP As New ACCOUNTGROUP
                ACCOUNTGROUP.AccessibleName = PartyTypeTxt.Text
                If ACCOUNTGROUP.ShowDialog = Windows.Forms.DialogResult.OK Then MPGroup.Text = ACCOUNTGROUP.AccessibleName
            End Using
        End If
        ' The same check runs again after the picker; if it still returns 0, the editor is not
        ' opened.
        If SingleInteger("Select IsGroup From MASTER_ACCOUNT Where Name=N'" & Replace(MPGroup.Text, "'", "''") & "'  and root=N'" & Replace(PartyTypeTxt.Text, "'", "''") & "'", False) = 0 Then
            MsgBox("Add/Select product group information")
            Exit Sub
        End If
        Using OBJ As New ACCOUNT_INFO
            OBJ.IDTxt.Text = ID : OBJ.GroupNameTxt.Tag = MPGroup.Text
            OBJ.PartyTypeTxt.Text = PartyTypeTxt.Text
            OBJ.PartyTypeTxt.Tag = Val(PartyTypeTxt.Tag)
            If PartyTypeTxt.Text.ToLower = "pointscustomer" Then
                OBJ.Label19.Text = "Opening"
            End If
            If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                GridSearch = True
                ' This local QUERY hides the field, so the search template built in Load is left
                ' intact. It lists up to 500 accounts in the group the editor returned.
                Dim QUERY As String = "With T as (SELECT Top(500) ID,Name,FullName,Parent as GroupName,Description,ShortName,City,Phone1 as Phone,Debit,Credit,Balance,Image,IsNull(SalesDebit ,0)-IsNull(SalesCredit ,0) as Sales,IsNull(SalesReturnDebit ,0)-IsNull(SalesReturnCredit  ,0) as SalesReturn,IsNull(PurchaseDebit ,0)-IsNull(PurchaseCredit ,0) as Purchase,IsNull(PurchaseReturnDebit ,0)-IsNull(PurchaseReturnCredit  ,0) as PurchaseReturn  FROM MASTER_ACCOUNT Where PartyType=N'" & Replace(PartyTypeTxt.Text, "'", "''") & "' And Parent=N'#Values#' And IsGroup=0)" & "Select * from T  Order By Name"
                Qry = QUERY.Replace("#Values#", Replace(OBJ.GroupNameTxt.Text, "'", "''"))
                DGV.DataSource = Get_Datatable(Qry) : GridSettings() : SEARCHTXT.Text = OBJ.NameTxt.Text : SEARCHTXT.Tag = 0 : SEARCHTXT.AccessibleName = OBJ.GroupNameTxt.Text
                ' Selects the first row whose Name equals the saved name and takes its ID; with no
                ' match, the Tag stays 0.
                For i As Integer = 0 To DGV.RowCount - 1
                    If SEARCHTXT.Text = DGV.Rows(i).Cells("Name").Value Then DGV.CurrentCell = DGV.Rows(i).Cells("Name") : SEARCHTXT.Tag = DGV.Rows(i).Cells("ID").Value : Exit For
                Next
                AssignData()
                GridSearch = False
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Strname is a control name without its BTN_ prefix; names matching no branch only record the
    ''' party type.
    ''' </summary>
    Sub Button_Click(ByVal Strname As String)
        Try
            If PartyTypeTxt.Text <> "" Then Par_Text = PartyTypeTxt.Text
        Catch ex As Exception
        End Try
        If Strname = "Product" Then
            EDITPRODUCT(0)
        ElseIf "BTN_" & Strname = BTN_Batch.Name Then
            Dim Opening As Decimal
            Opening = SingleDecimal("Select OpeningBalanceDebit from Master_Account Where ID='" & Val(MPID.Text) & "'")
            Dim Amount As Decimal = Val(InputBox("Enter Points of " & MPName.Text & " (" & MPID.Text & ")", "Opening Balance", Opening))
            ' Input that Val reads as 0, such as blank, Cancel or text, leaves the stored value
            ' untouched; 0 cannot be set here.
            If Val(Amount) <> 0 Then
                Cmd_Execute("Update Master_Account Set OpeningBalanceDebit='" & Val(Amount) & "' Where ID='" & Val(MPID.Text) & "'")
            End If
        ElseIf Strname = "Group" Then
            Using OBJ As New ACCOUNTGROUP
                OBJ.AccountTypeTxt = PartyTypeTxt.Text
                OBJ.AccountTypeid = Val(PartyTypeTxt.Tag)
                OBJ.AccessibleName = PartyTypeTxt.Text
                If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Raises "stop" so the next Enter in SEARCHTXT does not open the editor.
                    Me.AccessibleDescription = "stop" : MPGroup.Text = OBJ.AccessibleName : GridSearch = True
                    Dim QUERY As String = "With T as (SELECT Top(50) ID,Name,FullName,Parent as GroupName,Description,ShortName,City,Phone1 as Phone,Debit,Credit,Balance,Image,IsNull(SalesDebit ,0)-IsNull(SalesCredit ,0) as Sales,IsNull(SalesReturnDebit ,0)-IsNull(SalesReturnCredit  ,0) as SalesReturn,IsNull(PurchaseDebit ,0)-IsNull(PurchaseCredit ,0) as Purchase,IsNull(PurchaseReturnDebit ,0)-IsNull(PurchaseReturnCredit  ,0) as PurchaseReturn  FROM MASTER_ACCOUNT Where isgroup=0 and PartyType=N'" & Replace(PartyTypeTxt.Text, "'", "''") & "' And Parent=N'#Values#')" & "Select * from T  Order By Name"
                    Qry = QUERY.Replace("#Values#", Replace(OBJ.AccessibleName, "'", "''"))
                    DGV.DataSource = Get_Datatable(Qry)
                    ' The search text is cleared while GridSearch is True, so TextChanged keeps
                    ' the group listing instead of running a name search.
                    SEARCHTXT.Text = "" : SEARCHTXT.Tag = 0
                    SEARCHTXT.AccessibleName = OBJ.AccessibleName : SEARCHTXT.Focus()
                    ' Passing the group name keeps MPGroup filled even when the chosen group has
                    ' no accounts.
                    AssignData(SEARCHTXT.AccessibleName) : GridSettings()
                    GridSearch = False
                End If
            End Using
        ElseIf Strname = "Sendsms" Then
            Send_sms("MASTER_ACCOUNT", "None", MPID.Text)
        ElseIf Strname = "Points" Then
            If Val(PartyTypeTxt.Tag) = 14 Then
                Dim POINTSVALUE As Decimal = SingleInteger("select  POINTSVALUE  from Master_Account Where ID='" & Val(MPID.Text) & "'", False)
                ' Points are set only once; a non-zero stored POINTSVALUE just reports the
                ' existing figure.
                If Val(POINTSVALUE) = 0 Then
                    Dim DPOINTSVALUE As Decimal = Val(InputBox(MPName.Text & " Points Value"))
                    If Val(DPOINTSVALUE) <> 0 Then
                        ' With a weightage of 0, or an option Val cannot read, nothing is updated.
                        Dim Weightage As Decimal = Val(MAINFORM.GENERAL_OPTIONS_3("POINTS"))
                        If Weightage <> 0 Then
                            ' For example, a value of 1000 with a weightage of 5 gives 1000 × 0.05
                            ' = 50 points, stored rounded to 2 places as OpeningBalanceDebit.
                            Dim Points As Decimal = DPOINTSVALUE * (Weightage / 100)
                            If MsgBox("Points ID:" & MPName.Text & ",Points Value:" & DPOINTSVALUE & ",Points:" & Math.Round(Points, 2) & " Confirm To Update ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                Dim strsql As String = "Update Master_Account Set POINTSVALUE='" & DPOINTSVALUE & "',OpeningBalanceDebit =" & Math.Round(Points, 2) & " Where ID='" & Val(MPID.Text) & "'"
                                Dim DoneorNot As Boolean = Cmd_Execute(strsql)
                                If DoneorNot = True Then MsgBox("Points Updated Successfully")
                            End If
                        End If
                    End If
                Else
                    MsgBox("Already " & POINTSVALUE & " Opening Points Available")
                End If
            End If
        End If
    End Sub

    Private Sub MASTER_PRODUCT_II_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Every key moves focus back to the search box; Ctrl+N opens the editor for a new account
        ' and Ctrl+G opens the group picker.
        SEARCHTXT.Focus()
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            If e.KeyCode = Keys.N Then
                EDITPRODUCT(0)
            ElseIf e.KeyCode = Keys.G Then
                Button_Click("Group")
            End If
        End If
    End Sub
    Private Sub DGV_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGV.RowsAdded

    End Sub
    ''' <summary>
    ''' One handler serves all of these controls. After the BTN_ prefix is stripped, names like DGV
    ''' or tdgv match no branch in Button_Click.
    ''' </summary>
    Private Sub DGV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Bulkunit.Click, BTN_Unit.Click, BTN_Sendsms.Click, BTN_Product.Click, BTN_Points.Click, BTN_Group.Click, BTN_Image.Click, TableLayoutPanel1.Click, BTN_Batch.Click, tdgv.Click, PartyTypeTxt.Click, DGV.Click
        Dim StrName As String = sender.Name
        StrName = StrName.Replace("BTN_", "")
        Button_Click(StrName)
        SEARCHTXT.Focus()
    End Sub

    Private Sub MASTER_ACCOUNT_II_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Focus is set again here, because a call made during Load can fail while the form is not
        ' yet visible.
        SEARCHTXT.Focus()
    End Sub
    Private Sub DGV_doubleMouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV.DoubleClick

    End Sub

End Class
