' Loads one Master_Account row, chosen by its ID, into this form's controls. SupplierView calls
' Clear and LoadMode, then queries the row and copies its columns into the text boxes, the
' attachment names and the picture. It ends with DISABLE(False). IdStatus is set to False only
' while IDTxt is filled. Any exception on the way calls Clear again, restores IdStatus to True and
' shows the message.
Imports System.Data.SqlClient
Partial Public Class ACCOUNT_INFO_DETAILED
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ProductName is compared against the ID column, not a product name.
    ''' </summary>
    Sub SupplierView(ByVal ProductName As String)
        ' Clear runs first and again in the Catch, so a failed load returns the form to the same
        ' state this call starts from.
        Clear()
        Try
            LoadMode()
            Dim Dt As String = ""
            ' Single quotes are doubled, so an ID of O'Brien becomes O''Brien inside the N'...'
            ' literal. If no row matches, Rows(0) throws and the Catch handles it. The Using block
            ' disposes the table at End Using.
            Using Da As System.Data.DataTable = Get_Datatable("Select * From Master_Account Where ID=N'" & Replace(ProductName, "'", "''") & "'")

                ' The Catch also sets IdStatus to True, so an exception after this line cannot
                ' leave it False.
                IdStatus = False
                IDTxt.Text = Da.Rows(0).Item("ID").ToString
                IdStatus = True

                ' Parent is copied only when GroupNameTxt.Tag is empty; otherwise the group text
                ' already shown is kept. ToString turns a DBNull Parent into an empty string.
                If GroupNameTxt.Tag = "" Then GroupNameTxt.Text = Da.Rows(0).Item("Parent").ToString
                ' Unlike the ID, Parent and UserType lines, these columns are assigned without
                ' ToString. A DBNull in any of them throws, and control jumps to the Catch, which
                ' clears the whole form.
                NameTxt.Text = Da.Rows(0).Item("Name")
                ShortNameTxt.Text = Da.Rows(0).Item("ShortName")
                FullNameTxt.Text = Da.Rows(0).Item("FullName")
                DescriptionTxt.Text = Da.Rows(0).Item("Description")
                PartyTypeTxt.Text = Da.Rows(0).Item("PartyType")


                Streettxt.Text = Da.Rows(0).Item("Street")
                Address1Txt.Text = Da.Rows(0).Item("Address1")
                Address2Txt.Text = Da.Rows(0).Item("Address2")
                CityTxt.Text = Da.Rows(0).Item("City")
                Districttxt.Text = Da.Rows(0).Item("District")
                StateTxt.Text = Da.Rows(0).Item("State")
                CountryTxt.Text = Da.Rows(0).Item("Country")
                PinTxt.Text = Da.Rows(0).Item("PIN")
                DrugLicenceNOTxt.Text = Da.Rows(0).Item("DrugLicenceNO")
                RegisterNOTxt.Text = Da.Rows(0).Item("RegisterNo")
                TINTxt.Text = Da.Rows(0).Item("TIN")
                CSTTxt.Text = Da.Rows(0).Item("CST")

                'Basic Information
                PrefixTxt.Text = Da.Rows(0).Item("Prefix")
                FatherNameTxt.Text = Da.Rows(0).Item("FatherName")
                MotherNameTxt.Text = Da.Rows(0).Item("MotherName")
                DateofBirthTxt.Text = Da.Rows(0).Item("DateofBirth")
                GenderTxt.Text = Da.Rows(0).Item("Gender")
                CasteTxt.Text = Da.Rows(0).Item("Caste")
                ReligionTxt.Text = Da.Rows(0).Item("Religion")
                BusinessTxt.Text = Da.Rows(0).Item("Business")
                AnnualIncomeTxt.Text = Da.Rows(0).Item("AnnualIncome")
                Physical1Txt.Text = Da.Rows(0).Item("Physical1")
                Physical2Txt.Text = Da.Rows(0).Item("Physical2")

                SpouceNameTxt.Text = Da.Rows(0).Item("SpouceName")
                MaritalStatusTxt = Val(Da.Rows(0).Item("MaritalStatus"))
                ChildrensTxt.Text = Da.Rows(0).Item("Childrens")

                Phone1Txt.Text = Da.Rows(0).Item("Phone1")
                Phone2Txt.Text = Da.Rows(0).Item("Phone2")
                Mobile1Txt.Text = Da.Rows(0).Item("Mobile1")
                Mobile2Txt.Text = Da.Rows(0).Item("Mobile2")
                EmailID1Txt.Text = Da.Rows(0).Item("EmailID1")
                EmailID2Txt.Text = Da.Rows(0).Item("EmailID2")
                WebSiteTxt.Text = Da.Rows(0).Item("Website")
                BankNameTxt.Text = Da.Rows(0).Item("BankName")
                BankAccountNameTxt.Text = Da.Rows(0).Item("BankAccountName")
                BankAccountNoTxt.Text = Da.Rows(0).Item("BankAccountNo")
                BankAccountTypeTxt.Text = Da.Rows(0).Item("BankAccountType")
                BankBranchNameTxt.Text = Da.Rows(0).Item("BankBranchName")
                BankNominalNameTxt.Text = Da.Rows(0).Item("BankNominalName")
                BankPlaceTxt.Text = Da.Rows(0).Item("BankPlace")
                BankCFSCodeTxt.Text = Da.Rows(0).Item("BankCFSCode")
                BankDateofOpenTxt.Text = Da.Rows(0).Item("BankDateofOpen")
                BankATMNoTxt.Text = Da.Rows(0).Item("BankATMNo")
                BankNetBankTxt.Text = Da.Rows(0).Item("BankNetbank")
                BankWebsiteTxt.Text = Da.Rows(0).Item("BankWebsite")
                BankRemarksTxt.Text = Da.Rows(0).Item("BankRemarks")

                DateOfJoinTxt.Text = Da.Rows(0).Item("DateOfJoin")
                BookAmountTxt.Text = Da.Rows(0).Item("BookAmount")
                ReferenceTxt.Text = Da.Rows(0).Item("Reference")
                JoinfeesTxt.Text = Da.Rows(0).Item("JoinFees")
                DebitlimitTxt.Text = Da.Rows(0).Item("DebitLimit")
                CreditLimitTxt.Text = Da.Rows(0).Item("CreditLimit")

                AdmissionNoTxt.Text = Da.Rows(0).Item("AdmissionNo")
                BasicSalaryTxt.Text = Da.Rows(0).Item("BasicSalary")
                Professiontxt.Text = Da.Rows(0).Item("Profession")
                EmployeeIDTxt.Text = Da.Rows(0).Item("EmployeeID")

                ' Each attachment name is filled only when its image column holds data; otherwise
                ' the text box keeps whatever Clear left.
                If Not IsDBNull(Da.Rows(0).Item("ResumeIMG")) Then ResumeNameTxt.Text = Da.Rows(0).Item("ResumeName")
                If Not IsDBNull(Da.Rows(0).Item("Proof1IMG")) Then Proof1NameTxt.Text = Da.Rows(0).Item("Proof1Name")
                If Not IsDBNull(Da.Rows(0).Item("Proof2IMG")) Then Proof2Nametxt.Text = Da.Rows(0).Item("Proof2Name")

                UserTypeTxt.Text = Da.Rows(0).Item("UserType").ToString
                ' The colon puts both statements under the single-line If. So AccessibleName
                ' receives ImageName only when Image is not DBNull, and only then is TImage set
                ' from Get_Image.
                If Not IsDBNull(Da.Rows(0).Item("Image")) Then TImage.Image = Get_Image(Da.Rows(0).Item("Image")) : TImage.AccessibleName = Da.Rows(0).Item("ImageName")
                ' This runs only after every column above has been copied without an exception.
                DISABLE(False)

            End Using

        Catch ex As Exception
            ' Any failure in LoadMode, the query or a column assignment ends here, and the message
            ' text is shown to the user.
            Clear()
            IdStatus = True
            MsgBox(ex.Message)
        Finally

        End Try

    End Sub

End Class
