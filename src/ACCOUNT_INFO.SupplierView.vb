' Loads one Master_Account record, chosen by its ID, into the ACCOUNT_INFO form's fields so it can
' be viewed. SupplierView first resets the form and calls LoadMode, then reads the single matching
' row and copies each column into its control. Nullable columns are checked before they are
' copied, and some conversions sit in their own Try blocks so one bad value does not stop the
' rest. Any other failure clears the form again and sets IdStatus back to True.
Imports System
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class ACCOUNT_INFO
    Inherits System.Windows.Forms.Form

    Public Sub SupplierView(ByVal ProductName As String)
        Clear("")
        Try
            LoadMode()

            ' Apostrophes in the ID are doubled so that they cannot end the N'...' literal early.
            ' If no row matches, Rows(0) throws and control goes to the outer Catch.
            Using tblsales As DataTable = General_Class.Get_Datatable("Select * From Master_Account Where ID=N'" & Replace(ProductName, "'", "''") & "'")
                ' IdStatus is False only while IDTxt is being assigned. The outer Catch also sets
                ' it to True, so a failure between these lines does not leave it False.
                IdStatus = False
                IDTxt.Text = tblsales.Rows(0).Item("ID").ToString
                IdStatus = True
                ' The parent is copied only when GroupNameTxt.Tag is empty. Otherwise the group
                ' text already on the form is kept.
                If GroupNameTxt.Tag = "" Then
                    GroupNameTxt.Text = tblsales.Rows(0).Item("Parent").ToString
                End If
                ' These columns are assigned without a DBNull check, so a null in any of them ends
                ' the whole load in the outer Catch.
                NameTxt.Text = tblsales.Rows(0).Item("Name")
                ShortNameTxt.Text = tblsales.Rows(0).Item("ShortName")
                FullNameTxt.Text = tblsales.Rows(0).Item("FullName")
                DescriptionTxt.Text = tblsales.Rows(0).Item("Description")
                PartyTypeTxt.Text = tblsales.Rows(0).Item("PartyType")
                Streettxt.Text = tblsales.Rows(0).Item("Street")
                Address1Txt.Text = tblsales.Rows(0).Item("Address1")
                Address2Txt.Text = tblsales.Rows(0).Item("Address2")
                CityTxt.Text = tblsales.Rows(0).Item("City")
                Districttxt.Text = tblsales.Rows(0).Item("District")
                StateTxt.Text = tblsales.Rows(0).Item("State")
                CountryTxt.Text = tblsales.Rows(0).Item("Country")
                DrugLicenceNOTxt.Text = tblsales.Rows(0).Item("DrugLicenceNO")
                RegisterNOTxt.Text = tblsales.Rows(0).Item("RegisterNo")
                TINTxt.Text = tblsales.Rows(0).Item("TIN")
                CSTTxt.Text = tblsales.Rows(0).Item("CST")
                PrefixTxt.Text = tblsales.Rows(0).Item("Prefix")

                ' Val reads the leading number and gives 0 for text that does not begin with one.
                MaritalStatusTxt = Val(tblsales.Rows(0).Item("MaritalStatus"))

                Phone1Txt.Text = tblsales.Rows(0).Item("Phone1")
                If IsDBNull(tblsales.Rows(0).Item("Phone2")) = False Then
                    Phone2Txt.Text = tblsales.Rows(0).Item("Phone2")
                End If
                EmailID1Txt.Text = tblsales.Rows(0).Item("EmailID1")
                EmailID2Txt.Text = tblsales.Rows(0).Item("EmailID2")
                If IsDBNull(tblsales.Rows(0).Item("DateofBirth")) = False Then
                    ' A value that will not convert leaves DOBTxt as it is, and loading goes on.
                    Try
                        DOBTxt.Text = tblsales.Rows(0).Item("DateofBirth")
                    Catch ex As Exception

                    End Try
                End If

                If IsDBNull(tblsales.Rows(0).Item("DateOfJoin")) = False Then
                    Try
                        DateOfJoinTxt.Text = tblsales.Rows(0).Item("DateOfJoin")
                    Catch ex As Exception

                    End Try
                End If

                If IsDBNull(tblsales.Rows(0).Item("PriceList")) = False Then
                    PriceListTxt.Text = tblsales.Rows(0).Item("PriceList")
                End If
                If IsDBNull(tblsales.Rows(0).Item("PointsID")) = False Then
                    Try
                        PointsIDTxt.Text = tblsales.Rows(0).Item("PointsID")
                    Catch ex As Exception

                    End Try

                End If
                If IsDBNull(tblsales.Rows(0).Item("Discount")) = False Then
                    DiscountTxt.Text = tblsales.Rows(0).Item("Discount")
                End If
                ' These five assignments share one Try. If BasicSalary fails, for example,
                ' DebitLimit through EmployeeID are all skipped, but the fields after the block
                ' still load.
                Try
                    BasicSalaryTxt.Text = tblsales.Rows(0).Item("BasicSalary")
                    DebitlimitTxt.Text = tblsales.Rows(0).Item("DebitLimit")
                    CreditLimitTxt.Text = tblsales.Rows(0).Item("CreditLimit")
                    If IsDBNull(tblsales.Rows(0).Item("Dateofreleave")) = False Then
                        DateofreleaveTxt.Text = tblsales.Rows(0).Item("Dateofreleave")
                    End If
                    EmployeeIDTxt.Text = tblsales.Rows(0).Item("EmployeeID")
                Catch ex As Exception

                End Try
                Try
                    ' Val keeps only the leading number, so "30 days" shows as 30.
                    DuedaysTxt.Text = Val(tblsales.Rows(0).Item("Duedays"))
                Catch ex As Exception

                End Try
                ' Whether the name is shown depends on the image column being non-null, not on the
                ' name column.
                If IsDBNull(tblsales.Rows(0).Item("ResumeIMG")) = False Then
                    ResumeNameTxt.Text = tblsales.Rows(0).Item("ResumeName")
                End If

                If IsDBNull(tblsales.Rows(0).Item("Proof1IMG")) = False Then
                    Proof1NameTxt.Text = tblsales.Rows(0).Item("Proof1Name")
                End If
                If IsDBNull(tblsales.Rows(0).Item("Proof2IMG")) = False Then
                    Proof2Nametxt.Text = tblsales.Rows(0).Item("Proof2Name")
                End If
                UserTypeTxt.Text = tblsales.Rows(0).Item("UserType").ToString
                If IsDBNull(tblsales.Rows(0).Item("Image")) = False Then
                    ' The stored image bytes go through Get_Image, and the file name is kept in
                    ' AccessibleName.
                    TImage.Image = General_Class.Get_Image(tblsales.Rows(0).Item("Image"))
                    TImage.AccessibleName = tblsales.Rows(0).Item("ImageName")
                End If
                ' This is reached only after every earlier assignment has succeeded.
                DISABLE(False)
            End Using

        Catch ex As Exception
            ' The form is reset when lookup or mapping fails, so it never shows a record that only
            ' partly loaded.
            Call Clear("")
            IdStatus = True

        Finally

        End Try
    End Sub
End Class
