Partial Public Class ACCOUNT_INFO_DETAILED
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes Object so both Text values and Tag values can be passed in. It doubles each single
    ''' quote so the value cannot end the '...' or N'...' literal it is placed in, e.g. O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace(CStr(value), "'", "''")
    End Function

    ''' <summary>
    ''' Saves the form's account row. It updates the row when the form holds an ID and inserts one
    ''' otherwise. After the row succeeds, it stores any picked files against the row's ID.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSave.Click
        ' LoadMode hides the Save button while a record is only being viewed. A Click raised in
        ' that state does nothing, so saving happens only in EditMode or NewMode.
        If Not BTNSave.Visible Then Exit Sub
        ' Marital status comes only from the spouse field: any spouse text gives "Married", and an
        ' empty field gives "Unmarried". The value is one of these two fixed words, so it goes
        ' into the SQL without SqlText.
        If Not (SpouceNameTxt.Text = "") Then
            MaritalStatusTxt = "Married"
        Else
            MaritalStatusTxt = "Unmarried"
        End If
        ' A group is required. An empty group text stops the save before any database work and
        ' moves focus to the group field.
        If Not (GroupNameTxt.Text <> "") Then
            MsgBox("Please select groupname")
            GroupNameTxt.Focus()
            Exit Sub
        End If
        Dim EntryFlag As Boolean = False
        ' Any nonzero count of Nigol_Sys rows whose UserName matches this name stops the save with
        ' a message. This happens before SpecialConditions runs and before anything is written.
        If General_Class.SingleInteger("Select Count(*) From Nigol_Sys Where Upper(UserName) In('" & SqlText(NameTxt.Text) & "')", False) <> 0 Then MsgBox("Please change this name...") : Exit Sub
        ' A False result from SpecialConditions abandons the save with nothing written.
        If Not SpecialConditions() Then Exit Sub
        ' The view starts IDTxt at "0", and Val("0") is 0, so a new account takes the INSERT
        ' branch. A loaded account has a nonzero ID and takes the UPDATE branch.
        If Val(IDTxt.Text) <> 0 Then
            ' Every field is written back, not only changed ones. Name also fills Child.
            ' PartyTypeTxt.Text fills both Root and PartyType, and its Tag fills AccountType.
            ' ISGroup is always 0. The image name comes from TImage.AccessibleName, which
            ' SupplierView sets when a stored image exists.
            EntryFlag = General_Class.Cmd_Execute("Update Master_Account Set Name=N'" & SqlText(NameTxt.Text) & "',Root=N'" & SqlText(PartyTypeTxt.Text) & "',AccountType=N'" & SqlText(PartyTypeTxt.Tag) & "',Child=N'" & SqlText(NameTxt.Text) & "',Parent=N'" & SqlText(GroupNameTxt.Text) & "',ISGroup=N'0',ShortName='" & SqlText(ShortNameTxt.Text) & "',FullName='" & SqlText(FullNameTxt.Text) & "',Description=N'" & SqlText(DescriptionTxt.Text) & "',Street='" & SqlText(Streettxt.Text) & "',Address1=N'" & SqlText(Address1Txt.Text) & "',Address2=N'" & SqlText(Address2Txt.Text) & "',City='" & SqlText(CityTxt.Text) & "',District='" & SqlText(Districttxt.Text) & "',State='" & SqlText(StateTxt.Text) & "',Country='" & SqlText(CountryTxt.Text) & "',PIN=N'" & SqlText(PinTxt.Text) & "',DrugLicenceNO=N'" & SqlText(DrugLicenceNOTxt.Text) & "',RegisterNo=N'" & SqlText(RegisterNOTxt.Text) & "',TIN=N'" & SqlText(TINTxt.Text) & "',CST=N'" & SqlText(CSTTxt.Text) & "',Prefix=N'" & SqlText(PrefixTxt.Text) & "',FatherName=N'" & SqlText(FatherNameTxt.Text) & "',MotherName=N'" & SqlText(MotherNameTxt.Text) & "',DateofBirth=N'" & SqlText(DateofBirthTxt.Text) & "',Gender=N'" & SqlText(GenderTxt.Text) & "',Caste=N'" & SqlText(CasteTxt.Text) & "',Religion=N'" & SqlText(ReligionTxt.Text) & "',Business=N'" & SqlText(BusinessTxt.Text) & "',AnnualIncome=N'" & SqlText(AnnualIncomeTxt.Text) & "',Physical1=N'" & SqlText(Physical1Txt.Text) & "',Physical2=N'" & SqlText(Physical2Txt.Text) & "',MaritalStatus=N'" & MaritalStatusTxt & "',SpouceName=N'" & SqlText(SpouceNameTxt.Text) & "',Childrens=N'" & SqlText(ChildrensTxt.Text) & "',Phone1=N'" & SqlText(Phone1Txt.Text) & "',Phone2=N'" & SqlText(Phone2Txt.Text) & "',Mobile1=N'" & SqlText(Mobile1Txt.Text) & "',Mobile2=N'" & SqlText(Mobile2Txt.Text) & "',PartyType=N'" & SqlText(PartyTypeTxt.Text) & "',EmailID1=N'" & SqlText(EmailID1Txt.Text) & "',EmailID2=N'" & SqlText(EmailID2Txt.Text) & "',Website=N'" & SqlText(WebSiteTxt.Text) & "',BankName=N'" & SqlText(BankNameTxt.Text) & "',BankAccountName=N'" & SqlText(BankAccountNameTxt.Text) & "',BankAccountNo=N'" & SqlText(BankAccountNoTxt.Text) & "',BankAccountType=N'" & SqlText(BankAccountTypeTxt.Text) & "',BankBranchName=N'" & SqlText(BankBranchNameTxt.Text) & "',BankNominalName=N'" & SqlText(BankNominalNameTxt.Text) & "',BankPlace=N'" & SqlText(BankPlaceTxt.Text) & "',BankCFSCode=N'" & SqlText(BankCFSCodeTxt.Text) & "',BankDateofOpen=N'" & SqlText(BankDateofOpenTxt.Text) & "',BankATMNo=N'" & SqlText(BankATMNoTxt.Text) & "',BankNetbank=N'" & SqlText(BankNetBankTxt.Text) & "',BankWebsite=N'" & SqlText(BankWebsiteTxt.Text) & "',BankRemarks=N'" & SqlText(BankRemarksTxt.Text) & "',DateOfJoin=N'" & SqlText(DateOfJoinTxt.Text) & "',BookAmount=N'" & SqlText(BookAmountTxt.Text) & "',Reference=N'" & SqlText(ReferenceTxt.Text) & "',JoinFees=N'" & SqlText(JoinfeesTxt.Text) & "',DebitLimit=N'" & SqlText(DebitlimitTxt.Text) & "',CreditLimit=N'" & SqlText(CreditLimitTxt.Text) & "',AdmissionNo=N'" & SqlText(AdmissionNoTxt.Text) & "',BasicSalary=N'" & SqlText(BasicSalaryTxt.Text) & "',Profession=N'" & SqlText(Professiontxt.Text) & "',EmployeeID=N'" & SqlText(EmployeeIDTxt.Text) & "',ImageName=N'" & SqlText(TImage.AccessibleName) & "',ResumeName=N'" & SqlText(ResumeNameTxt.Text) & "',Proof1Name=N'" & SqlText(Proof1NameTxt.Text) & "',Proof2Name=N'" & SqlText(Proof2Nametxt.Text) & "' Where ID=N'" & IDTxt.Text & "'")
            ' PetrolbunkInfo runs only after an update succeeds. The insert branch does not call
            ' it.
            If EntryFlag = True Then PetrolbunkInfo("UPDATE")
        Else
            ' The column list and the VALUES list are matched by position. A new column must be
            ' added at the same place in both, or every later value lands in the wrong column.
            EntryFlag = General_Class.Cmd_Execute("INSERT INTO Master_Account(Name,Root,Parent,Child,IsGroup,ShortName,FullName,Description,Street,Address1,Address2,City,District,State,Country,PIN,DrugLicenceNO,RegisterNo,TIN,CST,Prefix,FatherName,MotherName,DateofBirth,Gender,Caste,Religion,Business,AnnualIncome,Physical1,Physical2,MaritalStatus,SpouceName,Childrens,Phone1,Phone2,Mobile1,Mobile2,EmailID1,EmailID2,Website,BankName,BankAccountName,BankAccountNo,BankAccountType,BankBranchName,BankNominalName,BankPlace,BankCFSCode,BankDateofOpen,BankATMNo,BankNetbank,BankWebsite,BankRemarks,DateOfJoin,BookAmount,Reference,JoinFees,DebitLimit,CreditLimit,AdmissionNo,BasicSalary,Profession,EmployeeID,ImageName,ResumeName,Proof1Name,Proof2Name,PartyType,AccountType) VALUES(N'" & SqlText(NameTxt.Text) & "',N'" & SqlText(PartyTypeTxt.Text) & "',N'" & SqlText(GroupNameTxt.Text) & "',N'" & SqlText(NameTxt.Text) & "',N'0',N'" & SqlText(ShortNameTxt.Text) & "',N'" & SqlText(FullNameTxt.Text) & "',N'" & SqlText(DescriptionTxt.Text) & "',N'" & SqlText(Streettxt.Text) & "',N'" & SqlText(Address1Txt.Text) & "',N'" & SqlText(Address2Txt.Text) & "',N'" & SqlText(CityTxt.Text) & "',N'" & SqlText(Districttxt.Text) & "', N'" & SqlText(StateTxt.Text) & "', N'" & SqlText(CountryTxt.Text) & "',N'" & SqlText(PinTxt.Text) & "',N'" & SqlText(DrugLicenceNOTxt.Text) & "',N'" & SqlText(RegisterNOTxt.Text) & "',N'" & SqlText(TINTxt.Text) & "',N'" & SqlText(CSTTxt.Text) & "',N'" & SqlText(PrefixTxt.Text) & "',N'" & SqlText(FatherNameTxt.Text) & "',N'" & SqlText(MotherNameTxt.Text) & "',N'" & SqlText(DateofBirthTxt.Text) & "',N'" & SqlText(GenderTxt.Text) & "',N'" & SqlText(CasteTxt.Text) & "',N'" & SqlText(ReligionTxt.Text) & "',N'" & SqlText(BusinessTxt.Text) & "',N'" & SqlText(AnnualIncomeTxt.Text) & "',N'" & SqlText(Physical1Txt.Text) & "',N'" & SqlText(Physical2Txt.Text) & "',N'" & MaritalStatusTxt & "',N'" & SqlText(SpouceNameTxt.Text) & "',N'" & SqlText(ChildrensTxt.Text) & "',N'" & SqlText(Phone1Txt.Text) & "',N'" & SqlText(Phone2Txt.Text) & "',N'" & SqlText(Mobile1Txt.Text) & "',N'" & SqlText(Mobile2Txt.Text) & "',N'" & SqlText(EmailID1Txt.Text) & "',N'" & SqlText(EmailID2Txt.Text) & "',N'" & SqlText(WebSiteTxt.Text) & "',N'" & SqlText(BankNameTxt.Text) & "',N'" & SqlText(BankAccountNameTxt.Text) & "',N'" & SqlText(BankAccountNoTxt.Text) & "',N'" & SqlText(BankAccountTypeTxt.Text) & "',N'" & SqlText(BankBranchNameTxt.Text) & "',N'" & SqlText(BankNominalNameTxt.Text) & "',N'" & SqlText(BankPlaceTxt.Text) & "',N'" & SqlText(BankCFSCodeTxt.Text) & "',N'" & SqlText(BankDateofOpenTxt.Text) & "',N'" & SqlText(BankATMNoTxt.Text) & "',N'" & SqlText(BankNetBankTxt.Text) & "',N'" & SqlText(BankWebsiteTxt.Text) & "',N'" & SqlText(BankRemarksTxt.Text) & "',N'" & SqlText(DateOfJoinTxt.Text) & "',N'" & SqlText(BookAmountTxt.Text) & "',N'" & SqlText(ReferenceTxt.Text) & "',N'" & SqlText(JoinfeesTxt.Text) & "',N'" & SqlText(DebitlimitTxt.Text) & "',N'" & SqlText(CreditLimitTxt.Text) & "',N'" & SqlText(AdmissionNoTxt.Text) & "',N'" & SqlText(BasicSalaryTxt.Text) & "',N'" & SqlText(Professiontxt.Text) & "',N'" & SqlText(EmployeeIDTxt.Text) & "',N'" & SqlText(TImage.AccessibleName) & "',N'" & SqlText(ResumeNameTxt.Text) & "',N'" & SqlText(Proof1NameTxt.Text) & "',N'" & SqlText(Proof2Nametxt.Text) & "',N'" & SqlText(PartyTypeTxt.Text) & "',N'" & SqlText(PartyTypeTxt.Tag) & "')")
            ' Reading @@IDENTITY right after the insert gives the new row's ID. Putting it in
            ' IDTxt lets the file writes below find the new row, and a later Save on this form
            ' then takes the UPDATE branch instead of inserting again.
            If EntryFlag = True Then IDTxt.Text = General_Class.SingleInteger("SELECT @@IDENTITY", False)
        End If
        ' Files are written only after the row exists, because each write locates the row by "ID="
        ' and the current IDTxt. Each Tag holds a picked file. An empty Tag skips that column, so
        ' a file already stored stays untouched.
        If EntryFlag = True Then
            If TImage.Tag <> "" Then General_Class.WriteImage(TImage.Tag, "Image", "ID=" & IDTxt.Text, "Master_Account", False, 512000)
            If ResumeNameTxt.Tag <> "" Then General_Class.WriteImage(ResumeNameTxt.Tag, "ResumeIMG", "ID=" & IDTxt.Text, "Master_Account", True, 512000)
            If Proof1NameTxt.Tag <> "" Then General_Class.WriteImage(Proof1NameTxt.Tag, "Proof1IMG", "ID=" & IDTxt.Text, "Master_Account", True, 512000)
            If Proof2Nametxt.Tag <> "" Then General_Class.WriteImage(Proof2Nametxt.Tag, "Proof2IMG", "ID=" & IDTxt.Text, "Master_Account", True, 512000)
            ' Setting DialogResult closes a form shown with ShowDialog and reports OK to the
            ' caller. A failed insert or update leaves the form open with the entered values.
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    ''' <summary>
    ''' View state: only New and Edit are shown. Hiding Save also makes Save_Click ignore clicks.
    ''' SupplierView switches to this state after it loads a record.
    ''' </summary>
    Sub LoadMode()
        BTNSave.Visible = False
        BTNDELETE.Visible = False
        BTNCANCEL.Visible = False
        BTNNEW.Visible = True
        BTNEDIT.Visible = True
    End Sub
    ''' <summary>
    ''' Edit state: Save, Delete, Cancel and New are shown, and Edit is hidden because editing is
    ''' already under way.
    ''' </summary>
    Sub EditMode()
        BTNSave.Visible = True
        BTNDELETE.Visible = True
        BTNCANCEL.Visible = True
        BTNNEW.Visible = True
        BTNEDIT.Visible = False
    End Sub
    ''' <summary>
    ''' New state: only Save and Cancel are shown. Delete stays hidden because the new account has
    ''' no row yet.
    ''' </summary>
    Sub NewMode()
        BTNSave.Visible = True
        BTNDELETE.Visible = False
        BTNCANCEL.Visible = True
        BTNNEW.Visible = False
        BTNEDIT.Visible = False
    End Sub
End Class
