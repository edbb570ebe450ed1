' Runs the account form's load and save. Loading either fills the form from an existing
' Master_Account row or resets it for a new one, then adjusts fields for the party type. Saving
' checks the group, the price list and that the name is not a login user name, then runs
' SpecialConditions. It then updates the row by ID or inserts a new one. After a successful write
' it stores extra values and attachments against the row ID and returns OK. For points customers,
' PointsID may replace the typed name with a generated number just before the insert.
Imports gartaza.General_Class
Partial Public Class ACCOUNT_INFO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles every single quote so a value placed between quotes in the SQL text stays one
    ''' literal, e.g. O'Neil becomes O''Neil. Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    Private Sub Master_Purchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Normalises the Tag to an Integer, with non-numeric text giving 0. The Tag is later saved
        ' as AccountType and filters PointsID.
        PartyTypeTxt.Tag = CInt(Val(PartyTypeTxt.Tag))
        ' A non-empty GroupNameTxt.Tag presets the group text. The Tag is then cleared, so the
        ' preset is applied once per load.
        If GroupNameTxt.Tag <> "" Then GroupNameTxt.Text = GroupNameTxt.Tag
        GroupNameTxt.Tag = ""

        ' The record is loaded or reset first, so the second PetrolbunkInfo call receives the name
        ' that GoToEdit left in NameTxt.
        GoToEdit()
        PetrolbunkInfo("LOAD")
        PetrolbunkInfo(NameTxt.Text)
        ' For patient and doctor party types the prefix field becomes a Sex field suggesting Male
        ' or Female. Because this runs after the record is loaded, PrefixTxt shows Male at this
        ' point.
        If PartyTypeTxt.Text = "patient" Or PartyTypeTxt.Text = "doctor" Then
            LPrefix.Text = "Sex"
            PrefixTxt.AutoCompleteCustomSource.Clear()
            PrefixTxt.AutoCompleteCustomSource.Add("Male")
            PrefixTxt.AutoCompleteCustomSource.Add("Female")
            PrefixTxt.Text = "Male"
            PrefixTxt.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            PrefixTxt.AutoCompleteSource = AutoCompleteSource.CustomSource
        End If
        ' Read is set outside this file; when True the account name cannot be edited.
        If Read = True Then
            NameTxt.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' An ID of 0, or text that Val reads as 0, is treated as a new account and resets the form
    ''' through the new-button handler. Any other ID loads that row through SupplierView.
    ''' </summary>
    Public Sub GoToEdit()
        If Val(IDTxt.Text) <> 0 Then
            SupplierView(Val(IDTxt.Text))
        Else
            NEWPRODUCT_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Each check shows its own message and returns False at the first failure, so later checks are
    ''' skipped. The uniqueness queries exclude the current ID, so a record being edited does not
    ''' clash with itself. For example, renaming ID 5 to Cash counts only other rows named Cash.
    ''' </summary>
    Public Function SpecialConditions() As Boolean
        If SingleInteger("SELECT COUNT(*) FROM Master_Account WHERE ID<>'" & SqlText(IDTxt.Text) & "' AND Name=N'" & SqlText(NameTxt.Text) & "'", False) > 0 Then
            MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation)
            Return False
        End If

        ' Changes the form as well as checking it: an empty group takes the party type as its
        ' value before the name-versus-group comparison.
        If GroupNameTxt.Text = "" Then GroupNameTxt.Text = PartyTypeTxt.Text
        If NameTxt.Text.Replace(" ", "") = "" Then
            MsgBox("Name Not Allowed To Empty!", MsgBoxStyle.Exclamation)
            Return False
        End If

        If NameTxt.Text = GroupNameTxt.Text Then
            MsgBox("Name,Group Not Allowed To Equal!", MsgBoxStyle.Exclamation)
            Return False
        End If

        ' Applies only to points customers with AUTO_POINTS_CUSTOMERID set to 1. A phone number is
        ' required and must not belong to another account. Spaces are removed before the lookup,
        ' and the other account's Name,Fullname is shown in the message. Any exception in this
        ' block is swallowed, and validation goes on with the short-name check.
        Try
            If PartyTypeTxt.Text.ToLower = "pointscustomer" Then
                If Val(MAINFORM.GENERAL_OPTIONS_1("AUTO_POINTS_CUSTOMERID")) = 1 Then
                    If Phone1Txt.Text.Replace(" ", "") = "" Then
                        MsgBox("Invalid Phone Number", MsgBoxStyle.Exclamation)
                        Return False
                    Else
                        Dim phonename As String = SingleString("SELECT Name+','+Fullname FROM Master_Account WHERE ID<>'" & SqlText(IDTxt.Text) & "' AND Phone1=N'" & SqlText(Phone1Txt.Text.Replace(" ", "")) & "'").Replace(" ", "")
                        If phonename <> "" Then
                            MsgBox("Phone Number Already Exist to " + phonename + ",Change Name", MsgBoxStyle.Exclamation)
                            Return False
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        ' With NOTDUPLICATESHORTNAME set to 1, a non-empty short name must be unique. Accounts
        ' named OPENINGSTOCK or CLOSINGSTOCK, in any letter case, are exempt.
        If MAINFORM.GENERAL_OPTIONS_1("NOTDUPLICATESHORTNAME") = 1 Then
            If ShortNameTxt.Text <> "" And Not (NameTxt.Text.ToUpper = "OPENINGSTOCK" Or NameTxt.Text.ToUpper = "CLOSINGSTOCK") Then
                If SingleInteger("SELECT COUNT(*) FROM Master_Account WHERE ID<>'" & SqlText(IDTxt.Text) & "' AND Shortname=N'" & SqlText(ShortNameTxt.Text) & "'", False) > 0 Then
                    MsgBox("Already Exist,Change Shortname", MsgBoxStyle.Exclamation)
                    Return False
                End If
            End If
        End If

        If NameTxt.Text = GroupNameTxt.Text Then
            MsgBox("Name,Group Not Allowed To Equal!", MsgBoxStyle.Exclamation)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Nothing happens while the save button is hidden. Otherwise validation runs in a fixed order
    ''' before any write, and each failure exits with the form still open.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSave.Click
        If BTNSave.Visible = False Then

        Else

            If GroupNameTxt.Text = "" Then
                MsgBox("Please select groupname")
                GroupNameTxt.Focus()
                Exit Sub
            End If

            ' Spaces are removed and letters upper-cased before the check, so " price 1 " is
            ' accepted as PRICE1. An empty value is saved as STANDARD.
            PriceListTxt.Text = PriceListTxt.Text.ToString.Replace(" ", "").ToUpper
            If PriceListTxt.Text <> "" Then
                Select Case PriceListTxt.Text
                    Case "STANDARD", "PRICE1", "PRICE2", "PRICE3"
                    Case Else
                        MsgBox("Price type should be STANDARD/PRICE1/PRICE2/PRICEE OR EMPTY", MsgBoxStyle.Information)
                        PriceListTxt.Focus()
                        Exit Sub
                End Select
            Else
                PriceListTxt.Text = "STANDARD"
            End If

            Dim qur As Boolean = False
            ' The name is compared with upper-cased UserName values in Nigol_Sys. A match shows a
            ' message and skips the whole save, including SpecialConditions.
            If SingleInteger("Select Count(*) From Nigol_Sys Where Upper(UserName) In(N'" & SqlText(NameTxt.Text) & "')", False) <> 0 Then
                MsgBox("Please change this name...")
            Else
                If SpecialConditions() = False Then
                    Exit Sub
                End If
                ' DOB holds a SQL fragment rather than a date: either the bare word Null or a
                ' quoted string. For 12/05/1990 the three parts pass through CDate, which checks
                ' them against the current culture, and the result is '12/05/1990'. Fewer than
                ' three parts or an invalid date raises an error and leaves Null. Parts beyond the
                ' third are ignored.
                Dim DOB = "Null"
                Try
                    If DOBTxt.Text.Contains("/") Then
                        Dim F() As String = DOBTxt.Text.Split("/")
                        Dim now As Date = CDate(F(0) & "/" & F(1) & "/" & F(2))
                        DOB = "'" & F(0) & "/" & F(1) & "/" & F(2) & "'"
                    End If
                Catch ex As Exception
                    DOB = "Null"
                End Try
                ' A non-zero ID rewrites the existing row by ID. PetrolbunkInfo("UPDATE") runs
                ' only when the command reports success.
                If Val(IDTxt.Text) <> 0 Then
                    qur = Cmd_Execute("Update Master_Account Set Name=N'" & SqlText(NameTxt.Text) & "',Root=N'" & SqlText(PartyTypeTxt.Text) & "',AccountType=N'" & SqlText(PartyTypeTxt.Tag) & "',Child=N'" & SqlText(NameTxt.Text) _
                        & "',Parent=N'" & SqlText(GroupNameTxt.Text) & "',ISGroup=N'0',ShortName=N'" & SqlText(ShortNameTxt.Text) & "',FullName=N'" & SqlText(FullNameTxt.Text) & "',Description=N'" & SqlText(DescriptionTxt.Text) & "',Street=N'" & SqlText(Streettxt.Text) _
                        & "',Address1=N'" & SqlText(Address1Txt.Text) & "',Address2=N'" & SqlText(Address2Txt.Text) & "',City=N'" & SqlText(CityTxt.Text) & "',District=N'" & SqlText(Districttxt.Text) _
                        & "',State=N'" & SqlText(StateTxt.Text) & "',Country='" & SqlText(CountryTxt.Text) & "',DrugLicenceNO=N'" & SqlText(DrugLicenceNOTxt.Text) & "',RegisterNo=N'" & SqlText(RegisterNOTxt.Text) & "',TIN=N'" & SqlText(TINTxt.Text) & "',CST=N'" & SqlText(CSTTxt.Text) _
                        & "',Prefix=N'" & SqlText(PrefixTxt.Text) _
                        & "',MaritalStatus=N'" & SqlText(MaritalStatusTxt) _
                        & "',Phone1=N'" & SqlText(Phone1Txt.Text) & "',Phone2=N'" & SqlText(Phone2Txt.Text) & "',PartyType=N'" & SqlText(PartyTypeTxt.Text) _
                        & "',EmailID1=N'" & SqlText(EmailID1Txt.Text) & "',EmailID2=N'" & SqlText(EmailID2Txt.Text) & "',DateofBirth=" & DOB & ",DateOfJoin=N'" & SqlText(DateOfJoinTxt.Text) & "',PriceList=N'" & SqlText(PriceListTxt.Text) _
                        & "',PointsID=N'" & SqlText(PointsIDTxt.Text) & "',Discount=N'" & Val(DiscountTxt.Text) & "',DebitLimit=N'" & SqlText(DebitlimitTxt.Text) & "',CreditLimit=N'" & SqlText(CreditLimitTxt.Text) _
                        & "',Dateofreleave=N'" & SqlText(DateofreleaveTxt.Text) & "',BasicSalary=N'" & Val(BasicSalaryTxt.Text) & "',EmployeeID=N'" & SqlText(EmployeeIDTxt.Text) _
                        & "',ImageName=N'" & SqlText(TImage.AccessibleName) & "',ResumeName=N'" & SqlText(ResumeNameTxt.Text) & "',Proof1Name=N'" & SqlText(Proof1NameTxt.Text) & "',Proof2Name=N'" & SqlText(Proof2Nametxt.Text) & "',Duedays='" & Val(DuedaysTxt.Text) & "' Where ID=N'" & SqlText(IDTxt.Text) & "'")
                    If qur = True Then
                        PetrolbunkInfo("UPDATE")
                    End If
                Else

                    ' Runs before the insert so a generated points number, if any, becomes the
                    ' Name that gets inserted.
                    PointsID()
                    ' Columns and values are paired by position, so adding or moving a field means
                    ' changing both lists in the same order. Child repeats Name, and IsGroup is
                    ' always '0'.
                    qur = Cmd_Execute("INSERT INTO Master_Account(Name,Root,Parent,Child,IsGroup,ShortName,FullName,Description,Street,Address1,Address2,City,District,State,Country,DrugLicenceNO,RegisterNo,TIN,CST,Prefix,MaritalStatus,Phone1,Phone2,EmailID1,EmailID2,DateOfJoin,PriceList,PointsID,Discount,DebitLimit,CreditLimit,Dateofreleave,BasicSalary,EmployeeID,ImageName,ResumeName,Proof1Name,Proof2Name,PartyType,AccountType,DateofBirth,Duedays)" _
                         & " VALUES(N'" & SqlText(NameTxt.Text) _
                         & "',N'" & SqlText(PartyTypeTxt.Text) _
                         & "',N'" & SqlText(GroupNameTxt.Text) _
                         & "',N'" & SqlText(NameTxt.Text) _
                         & "',N'0',N'" & SqlText(ShortNameTxt.Text) _
                         & "',N'" & SqlText(FullNameTxt.Text) _
                         & "',N'" & SqlText(DescriptionTxt.Text) _
                         & "',N'" & SqlText(Streettxt.Text) _
                         & "',N'" & SqlText(Address1Txt.Text) _
                         & "',N'" & SqlText(Address2Txt.Text) _
                         & "',N'" & SqlText(CityTxt.Text) _
                         & "',N'" & SqlText(Districttxt.Text) _
                         & "', N'" & SqlText(StateTxt.Text) _
                         & "', N'" & SqlText(CountryTxt.Text) _
                         & "',N'" & SqlText(DrugLicenceNOTxt.Text) _
                         & "',N'" & SqlText(RegisterNOTxt.Text) _
                         & "',N'" & SqlText(TINTxt.Text) _
                         & "',N'" & SqlText(CSTTxt.Text) _
                         & "',N'" & SqlText(PrefixTxt.Text) _
                         & "',N'" & SqlText(MaritalStatusTxt) _
                         & "',N'" & SqlText(Phone1Txt.Text) _
                         & "',N'" & SqlText(Phone2Txt.Text) _
                         & "',N'" & SqlText(EmailID1Txt.Text) _
                         & "',N'" & SqlText(EmailID2Txt.Text) _
                         & "',N'" & SqlText(DateOfJoinTxt.Text) _
                         & "',N'" & SqlText(PriceListTxt.Text) _
                         & "',N'" & SqlText(PointsIDTxt.Text) _
                         & "',N'" & Val(DiscountTxt.Text) _
                         & "',N'" & SqlText(DebitlimitTxt.Text) _
                         & "',N'" & SqlText(CreditLimitTxt.Text) _
                         & "',N'" & SqlText(DateofreleaveTxt.Text) _
                         & "',N'" & Val(BasicSalaryTxt.Text) _
                         & "',N'" & SqlText(EmployeeIDTxt.Text) _
                         & "',N'" & SqlText(TImage.AccessibleName) _
                         & "',N'" & SqlText(ResumeNameTxt.Text) _
                         & "',N'" & SqlText(Proof1NameTxt.Text) _
                         & "',N'" & SqlText(Proof2Nametxt.Text) _
                         & "',N'" & SqlText(PartyTypeTxt.Text) _
                         & "',N'" & SqlText(PartyTypeTxt.Tag) _
                         & "'," & DOB & ",'" & Val(DuedaysTxt.Text) & "')")
                    ' @@IDENTITY returns the last identity value the session generated. Storing it
                    ' in IDTxt lets the steps below address the new row.
                    If qur = True Then IDTxt.Text = SingleInteger("SELECT @@IDENTITY", False)

                End If
                ' These steps run only after a successful update or insert, and they rely on IDTxt
                ' already holding the row's ID.
                If qur = True Then
                    If PartyTypeTxt.Text.ToLower = "pointscustomer" Then
                        ' For points customers, the short name text is also stored as
                        ' OPENINGPOINTS.
                        Cmd_Execute("UPDATE MASTER_ACCOUNT SET OPENINGPOINTS='" & SqlText(ShortNameTxt.Text) & "' WHERE ID='" & SqlText(IDTxt.Text) & "'")
                    End If
                    ' Each attachment is written only when its Tag is non-empty. Each goes to its
                    ' own column of the row selected by ID; the main image passes False where the
                    ' other three pass True.
                    If TImage.Tag <> "" Then
                        WriteImage(TImage.Tag, "Image", "ID=" & IDTxt.Text, "Master_Account", False, 512000L)
                    End If
                    If ResumeNameTxt.Tag <> "" Then
                        WriteImage(ResumeNameTxt.Tag, "ResumeIMG", "ID=" & IDTxt.Text, "Master_Account", True, 512000L)
                    End If
                    If Proof1NameTxt.Tag <> "" Then
                        WriteImage(Proof1NameTxt.Tag, "Proof1IMG", "ID=" & IDTxt.Text, "Master_Account", True, 512000L)
                    End If
                    If Proof2Nametxt.Tag <> "" Then
                        WriteImage(Proof2Nametxt.Tag, "Proof2IMG", "ID=" & IDTxt.Text, "Master_Account", True, 512000L)
                    End If
                    ' Setting DialogResult on a form shown modally closes it and reports success
                    ' to the caller. A failed write leaves the form open.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' With the auto option on, a points customer's name becomes the next number for that account
    ''' type and cannot be edited. For example, existing numeric names 1001 and 1002 plus a
    ''' non-numeric Cash give 1003.
    ''' </summary>
    Public Sub PointsID()
        If PartyTypeTxt.Text.ToLower = "pointscustomer" Then
            If Val(MAINFORM.GENERAL_OPTIONS_1("AUTO_POINTS_CUSTOMERID")) = 1 Then
                Label20.Text = "PointsID"
                NameTxt.Text = CStr(SingleInteger("select Max(CONVERT(BigInt,Name)) from Master_Account  where  isNumeric(Name)=1 and accounttype='" & Val(PartyTypeTxt.Tag) & "'", False) + 1)
                NameTxt.ReadOnly = True
            End If
        End If
    End Sub
End Class
