''' <summary>
''' The handlers and helpers of ACCOUNT_INFO_DETAILED, each ported from the ACCOUNT_INFO method that
''' does the same job (named alike), on this form's own controls: it has the PIN, family, bank,
''' admission and mobile fields and none of ACCOUNT_INFO's price list, discount, due days, points ID,
''' date of releave and DOB boxes.
''' </summary>
Partial Public Class ACCOUNT_INFO_DETAILED

    ''' <summary>A name to start a new account with (General_Class.EDIT_ACCOUNT sets it), as ACCOUNT_INFO.NameData.</summary>
    Public NameData As String = ""

    ''' <summary>The boxes of the account's fields, which New clears and Edit unlocks.</summary>
    Private Function Fields() As Control()
        ' A new array is built on each call. Clear, ENABLE and DISABLE reach a box only through
        ' this list, so a box missing here keeps its text on New and keeps its enabled state on
        ' Edit.
        Return New Control() {NameTxt, ShortNameTxt, FullNameTxt, DescriptionTxt, PrefixTxt, Streettxt, Address1Txt, Address2Txt,
            CityTxt, Districttxt, StateTxt, CountryTxt, PinTxt, DrugLicenceNOTxt, RegisterNOTxt, TINTxt, CSTTxt, Phone1Txt, Phone2Txt,
            Mobile1Txt, Mobile2Txt, EmailID1Txt, EmailID2Txt, WebSiteTxt, FatherNameTxt, MotherNameTxt, DateofBirthTxt, GenderTxt,
            CasteTxt, ReligionTxt, BusinessTxt, AnnualIncomeTxt, Physical1Txt, Physical2Txt, SpouceNameTxt, ChildrensTxt,
            BankNameTxt, BankAccountNameTxt, BankAccountNoTxt, BankAccountTypeTxt, BankBranchNameTxt, BankNominalNameTxt,
            BankPlaceTxt, BankCFSCodeTxt, BankDateofOpenTxt, BankATMNoTxt, BankNetBankTxt, BankWebsiteTxt, BankRemarksTxt,
            DateOfJoinTxt, BookAmountTxt, ReferenceTxt, JoinfeesTxt, AdmissionNoTxt, DebitlimitTxt, CreditLimitTxt, InterestTxt,
            CommissionTxt, BasicSalaryTxt, Professiontxt, EmployeeIDTxt}
    End Function

    ''' <summary>
    ''' Val turns a missing or non-numeric PartyTypeTxt.Tag into 0. A group passed in through
    ''' GroupNameTxt.Tag is shown, and the Tag is emptied before GoToEdit. The hook is then called
    ''' with "LOAD" and then with the name. Gender is set to Male for patient and doctor types only
    ''' after the record has loaded.
    ''' </summary>
    Private Sub Master_Purchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PartyTypeTxt.Tag = CInt(Val(PartyTypeTxt.Tag))
        If GroupNameTxt.Tag <> "" Then GroupNameTxt.Text = GroupNameTxt.Tag
        GroupNameTxt.Tag = ""
        GoToEdit()
        PetrolbunkInfo("LOAD")
        PetrolbunkInfo(NameTxt.Text)
        If PartyTypeTxt.Text = "patient" Or PartyTypeTxt.Text = "doctor" Then GenderTxt.Text = "Male"
    End Sub

    ''' <summary>
    ''' A nonzero ID loads that account. An ID of 0, or text that Val reads as 0, starts a blank one
    ''' exactly as the New button does.
    ''' </summary>
    Public Sub GoToEdit()
        If Val(IDTxt.Text) <> 0 Then
            SupplierView(Val(IDTxt.Text))
        Else
            NEWPRODUCT_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Each rule shows a message and returns False at the first failure. The ID&lt;&gt; condition
    ''' leaves the account itself out of the duplicate checks. Because a new account has ID 0, every
    ''' stored row counts.
    ''' </summary>
    Public Function SpecialConditions() As Boolean
        If SingleInteger("SELECT COUNT(*) FROM Master_Account WHERE ID<>'" & SqlText(IDTxt.Text) & "' AND Name=N'" & SqlText(NameTxt.Text) & "'", False) > 0 Then
            MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' A blank group takes the party type, so a "supplier" with no group gets group "supplier".
        ' The name check below then rejects the name "supplier".
        If GroupNameTxt.Text = "" Then GroupNameTxt.Text = PartyTypeTxt.Text
        ' Spaces are removed before the test, so a name made only of spaces counts as empty.
        If NameTxt.Text.Replace(" ", "") = "" Then
            MsgBox("Name Not Allowed To Empty!", MsgBoxStyle.Exclamation)
            Return False
        End If
        If NameTxt.Text = GroupNameTxt.Text Then
            MsgBox("Name,Group Not Allowed To Equal!", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' The phone rules apply only to points customers, and only when the AUTO_POINTS_CUSTOMERID
        ' option is 1.
        If PartyTypeTxt.Text.ToLower = "pointscustomer" AndAlso Val(MAINFORM.GENERAL_OPTIONS_1("AUTO_POINTS_CUSTOMERID")) = 1 Then
            If Phone1Txt.Text.Replace(" ", "") = "" Then
                MsgBox("Invalid Phone Number", MsgBoxStyle.Exclamation)
                Return False
            End If
            ' The lookup uses the phone with its spaces removed, so "98 765" is searched as
            ' "98765". A non-empty result names the other account in the message.
            Dim phonename As String = SingleString("SELECT Name+','+Fullname FROM Master_Account WHERE ID<>'" & SqlText(IDTxt.Text) & "' AND Phone1=N'" & SqlText(Phone1Txt.Text.Replace(" ", "")) & "'").Replace(" ", "")
            If phonename <> "" Then
                MsgBox("Phone Number Already Exist to " + phonename + ",Change Name", MsgBoxStyle.Exclamation)
                Return False
            End If
        End If
        ' Duplicate short names are refused only when the NOTDUPLICATESHORTNAME option is 1 and a
        ' short name is given. OPENINGSTOCK and CLOSINGSTOCK, in any case, are exempt.
        If Val(MAINFORM.GENERAL_OPTIONS_1("NOTDUPLICATESHORTNAME")) = 1 AndAlso ShortNameTxt.Text <> "" AndAlso Not (NameTxt.Text.ToUpper = "OPENINGSTOCK" Or NameTxt.Text.ToUpper = "CLOSINGSTOCK") Then
            If SingleInteger("SELECT COUNT(*) FROM Master_Account WHERE ID<>'" & SqlText(IDTxt.Text) & "' AND Shortname=N'" & SqlText(ShortNameTxt.Text) & "'", False) > 0 Then
                MsgBox("Already Exist,Change Shortname", MsgBoxStyle.Exclamation)
                Return False
            End If
        End If
        Return True
    End Function

    Public Sub Clear(Optional ByVal str As String = "")
        For Each Field As Control In Fields()
            Field.Text = ""
        Next
        ' An ID of 0 marks an unsaved account. GoToEdit, Edit and Delete all test for it.
        IDTxt.Text = 0
        NameTxt.Text = str
        If Not (NameTxt.Text.ToUpper = "OPENINGSTOCK" Or NameTxt.Text.ToUpper = "CLOSINGSTOCK") Then
            ' The next short name is the largest numeric short name of at most nine characters,
            ' plus one. Stored "17", "105" and "ABC" give 106. The two stock names keep a blank
            ' short name.
            ShortNameTxt.Text = SingleInteger("Select MAX(Convert(BigInt,ShortName)) From Master_Account Where Isnumeric(ShortName )=1 and Len(shortname)<=9", False) + 1
        End If
        UserTypeTxt.Text = ""
        ResumeNameTxt.Text = "" : Proof1NameTxt.Text = "" : Proof2Nametxt.Text = ""
        ' The Export buttons are disabled because nothing is stored yet for a blank account.
        BTNRESUMEEXPORT.Enabled = False : BTNPROOF1EXPORT.Enabled = False
        BTNPROOF2EXPORT.Enabled = False : BTNPHOTOEXPORT.Enabled = False
        ' Emptying the Tag drops any photo path picked earlier.
        TImage.Tag = ""
    End Sub

    Public Sub ENABLE()
        For Each Field As Control In Fields()
            Field.Enabled = True
        Next
        ' A points customer's name can be seen but not typed into.
        If PartyTypeTxt.Text.ToLower = "pointscustomer" Then NameTxt.ReadOnly = True
        GroupNameTxt.Enabled = True : PartyTypeTxt.Enabled = True : UserTypeTxt.Enabled = True : TImage.Enabled = True
        BTNRESUMEIMPORT.Enabled = True : BTNPROOF1IMPORT.Enabled = True : BTNPROOF2IMPORT.Enabled = True
        BTNRESUMEEXPORT.Enabled = True : BTNPROOF1EXPORT.Enabled = True : BTNPROOF2EXPORT.Enabled = True : BTNPHOTOEXPORT.Enabled = True
    End Sub

    ''' <summary>
    ''' When Group is True, the name box stays enabled while everything else is locked. The Export
    ''' buttons stay enabled so stored files can still be saved while viewing.
    ''' </summary>
    Public Sub DISABLE(Optional ByVal Group As Boolean = False)
        For Each Field As Control In Fields()
            Field.Enabled = False
        Next
        If Group = True Then NameTxt.Enabled = True
        GroupNameTxt.Enabled = False : UserTypeTxt.Enabled = False : TImage.Enabled = False
        BTNRESUMEIMPORT.Enabled = False : BTNPROOF1IMPORT.Enabled = False : BTNPROOF2IMPORT.Enabled = False
        BTNRESUMEEXPORT.Enabled = True : BTNPROOF1EXPORT.Enabled = True : BTNPROOF2EXPORT.Enabled = True : BTNPHOTOEXPORT.Enabled = True
    End Sub

    ''' <summary>
    ''' Clear runs first so that ENABLE and NewMode act on a blank form. The group button is locked
    ''' again after ENABLE has unlocked it.
    ''' </summary>
    Private Sub NEWPRODUCT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNNEW.Click
        Clear(NameData)
        ENABLE()
        NewMode()
        GroupNameTxt.Enabled = False
        NameTxt.Focus()
    End Sub

    ''' <summary>
    ''' CHECK stays False when the ID is 0 or the answer is No, so those cases also show "Could Not
    ''' Deleted". After a delete succeeds, the form is cleared and locked.
    ''' </summary>
    Private Sub BTNDELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDELETE.Click
        Dim CHECK As Boolean = False
        If Not IDTxt.Text = 0 Then
            If MsgBox(NameTxt.Text + " Can I Delete IT?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CHECK = Cmd_Execute("DELETE FROM Master_Account WHERE ID='" & IDTxt.Text.Replace("'", "''") & "'")
            End If
        End If
        If CHECK = False Then
            MsgBox(NameTxt.Text + " Could Not Deleted!")
        Else
            MsgBox(NameTxt.Text + " Deleted!")
            Clear()
            DISABLE()
        End If
    End Sub

    ''' <summary>
    ''' WEditMode is reset on every key, even when FormKeyDown then stops handling. While the group
    ''' button has focus (Tag "YES"), any Ctrl combination moves focus to ShortNameTxt first.
    ''' </summary>
    Private Sub Master_Account_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        WEditMode = False
        If FormKeyDown = False Then Exit Sub
        If e.Control Then
            If GroupNameTxt.Tag = "YES" Then ShortNameTxt.Focus()
            If e.KeyCode = Keys.S Then Save_Click(sender, e)
            If e.KeyCode = Keys.N Then NEWPRODUCT_Click(sender, e)
            If e.KeyCode = Keys.D Then BTNDELETE_Click(sender, e)
            If e.KeyCode = Keys.E Then BTNEDIT_Click(sender, e)
            If e.KeyCode = Keys.G Then GroupNameTxt_Click(sender, e)
        End If
        ' Setting DialogResult closes the form when it was opened with ShowDialog.
        If e.KeyCode = Keys.Escape Then Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Edit is ignored until an account is loaded. OLDNAME keeps the name as it was before the user
    ''' starts changing it.
    ''' </summary>
    Private Sub BTNEDIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNEDIT.Click
        If Val(IDTxt.Text) = 0 Then Exit Sub
        OLDNAME = NameTxt.Text
        EditMode()
        ENABLE()
        NameTxt.Focus()
    End Sub

    ''' <summary>
    ''' The picked photo is only previewed here. Its path stays in the Tag until Clear empties it.
    ''' </summary>
    Private Sub TImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TImage.Click
        Dim openFD As New OpenFileDialog With {.Filter = "IMAGEFILES(*.jpg;*.gif;*.bmp;*.png;)|*.jpg;*.JPG;*.gif;*.bmp;*.png;"}
        If openFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TImage.ImageLocation = openFD.FileName
            TImage.Tag = openFD.FileName
        End If
    End Sub

    ''' <summary>Import picks a file for Save to store; Export writes a stored one to a file (ACCOUNT_INFO.ExportAndImport).</summary>
    Public Sub ExportAndImport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNRESUMEEXPORT.Click,
        BTNPROOF1EXPORT.Click, BTNPROOF2EXPORT.Click, BTNPHOTOEXPORT.Click, BTNPROOF2IMPORT.Click, BTNPROOF1IMPORT.Click, BTNRESUMEIMPORT.Click
        ' The sender's name decides the action. Any name containing "import" picks a file; every
        ' other name exports.
        Dim BTNWork As String = sender.Name
        If BTNWork.ToLower.Contains("import") Then
            Dim OPF As New OpenFileDialog
            If OPF.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Only the resume and proof 1 buttons are tested by name, so any other import
                ' button fills proof 2.
                Dim Target As Label = If(BTNWork = "BTNRESUMEIMPORT", ResumeNameTxt, If(BTNWork = "BTNPROOF1IMPORT", Proof1NameTxt, Proof2Nametxt))
                Target.Text = OPF.SafeFileName
                ' The short file name is shown, and the full path is kept in the Tag for the save
                ' step.
                Target.Tag = OPF.FileName
            End If
            Exit Sub
        End If
        ' The photo export button matches none of the names tested, so it falls through to the
        ' Image and ImageName columns.
        Dim ExportParameter As String = If(BTNWork = "BTNRESUMEEXPORT", " ResumeIMG,ResumeName ", If(BTNWork = "BTNPROOF1EXPORT", " Proof1IMG,Proof1Name ",
            If(BTNWork = "BTNPROOF2EXPORT", " Proof2IMG,Proof2Name ", " Image,ImageName ")))
        dt = Get_Datatable("Select " & ExportParameter & " From Master_Account Where ID='" & IDTxt.Text.Replace("'", "''") & "'")
        ' When no row exists or nothing is stored, the method returns without a message.
        If dt Is Nothing OrElse dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0).Item(0)) Then Exit Sub
        Dim imageBytes() As Byte = CType(dt.Rows(0).Item(0), Byte()), imagetype As String = "jpg"
        ' The extension is taken from the part after the last dot of the stored name, so
        ' "scan.v2.pdf" gives "pdf". A name with no dot gives "jpg".
        If dt.Rows(0).Item(1).ToString.Contains(".") Then imagetype = dt.Rows(0).Item(1).ToString.Split(".").Last
        Dim savefl As New SaveFileDialog
        ' The extension is always appended. Choosing "out.pdf" for a stored "a.pdf" writes
        ' "out.pdf.pdf".
        If savefl.ShowDialog = Windows.Forms.DialogResult.OK Then IO.File.WriteAllBytes(savefl.FileName & "." & imagetype, imageBytes)
    End Sub

    Private Sub PRODUCT_INFO_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        NameTxt.Focus()
    End Sub

    ''' <summary>
    ''' Load also reads this Tag as a pending group, and KeyDown reads it as a focus flag.
    ''' </summary>
    Private Sub GroupNameTxt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupNameTxt.Leave
        GroupNameTxt.Tag = ""
    End Sub

    Private Sub GroupNameTxt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupNameTxt.GotFocus
        GroupNameTxt.Tag = "YES"
    End Sub

    Private Sub NameTxt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Address1Txt.KeyDown,
        Address2Txt.KeyDown, CSTTxt.KeyDown, CityTxt.KeyDown, CountryTxt.KeyDown, DescriptionTxt.KeyDown, Districttxt.KeyDown, DrugLicenceNOTxt.KeyDown,
        Phone1Txt.KeyDown, PrefixTxt.KeyDown, RegisterNOTxt.KeyDown, StateTxt.KeyDown, Streettxt.KeyDown, TINTxt.KeyDown, NameTxt.KeyDown, FullNameTxt.KeyDown,
        ShortNameTxt.KeyDown, Phone2Txt.KeyDown, EmailID1Txt.KeyDown, EmailID2Txt.KeyDown, CommissionTxt.KeyDown, CreditLimitTxt.KeyDown, DebitlimitTxt.KeyDown,
        DateOfJoinTxt.KeyDown, EmployeeIDTxt.KeyDown, BasicSalaryTxt.KeyDown, GroupNameTxt.KeyDown
        ' Enter sends a Tab keystroke to move to the next control, and Enter in CSTTxt moves focus
        ' back to NameTxt. Every key reaches the hook as the key name followed by the control
        ' name, such as "EnterNameTxt".
        Dim ctrl As String = sender.Name.ToString
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            If ctrl = "CSTTxt" Then NameTxt.Focus()
        End If
        PetrolbunkInfo(e.KeyCode.ToString & ctrl)
    End Sub

    ''' <summary>The extension hook of ACCOUNT_INFO.PetrolbunkInfo; like it, it does nothing.</summary>
    Public Sub PetrolbunkInfo(ByVal StrName As String)
    End Sub

    ''' <summary>
    ''' The dialog gets Tag "false" and the party type in AccessibleName. On OK, it returns the
    ''' chosen group in AccessibleName.
    ''' </summary>
    Private Sub GroupNameTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupNameTxt.Click
        Using OBJ As New ACCOUNTGROUP()
            OBJ.Tag = "false"
            OBJ.AccessibleName = PartyTypeTxt.Text
            If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then GroupNameTxt.Text = OBJ.AccessibleName
        End Using
    End Sub
End Class
