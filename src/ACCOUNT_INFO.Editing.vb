' Keeps the account-entry form in step with the Master_Account table. Clear resets the fields and
' suggests a numeric short name, and ENABLE and DISABLE switch the controls between editing and
' viewing. The New, Edit, Delete and keyboard-shortcut handlers combine these helpers with NewMode
' and EditMode. For a chosen resume, proof or photo file, the form shows only the file name and
' keeps the full path in the control's Tag. Export reads the stored bytes and file name for the
' current ID and writes them to a path the user picks.
Partial Public Class ACCOUNT_INFO
    Inherits System.Windows.Forms.Form



    ''SQL PHOTO VARIABLES
    ''OLDNAME FOR CHANGES IF EDITMODE

    Public Sub Clear(Optional ByVal str As String = "")
        ' An ID of 0 means no record is loaded; Delete and Edit test for this value before acting.
        IDTxt.Text = 0
        NameTxt.Text = str
        ' Opening and closing stock accounts get a blank short name. Every other account gets one
        ' more than the largest numeric short name of at most nine characters. For example, short
        ' names "7", "12" and "ABC" give 12, so the suggestion is "13".
        If NameTxt.Text.ToUpper = "OPENINGSTOCK" Or NameTxt.Text.ToUpper = "CLOSINGSTOCK" Then
            ShortNameTxt.Text = ""
        Else
            ShortNameTxt.Text = General_Class.SingleInteger("Select MAX(Convert(BigInt,ShortName)) From Master_Account Where Isnumeric(ShortName )=1 and Len(shortname)<=9", False) + 1
        End If

        PointsID()
        FullNameTxt.Text = ""
        DescriptionTxt.Text = ""
        Streettxt.Text = ""
        Address1Txt.Text = ""
        Address2Txt.Text = ""
        CityTxt.Text = ""
        Districttxt.Text = ""
        StateTxt.Text = ""
        CountryTxt.Text = ""
        DrugLicenceNOTxt.Text = ""
        RegisterNOTxt.Text = ""
        TINTxt.Text = ""
        CSTTxt.Text = ""
        PrefixTxt.Text = ""
        Phone1Txt.Text = ""
        Phone2Txt.Text = ""
        Phone2Txt.Text = ""
        EmailID1Txt.Text = ""
        EmailID2Txt.Text = ""
        DOBTxt.Text = ""
        DateOfJoinTxt.Text = ""
        PriceListTxt.Text = ""
        PointsIDTxt.Text = ""
        DiscountTxt.Text = ""
        DebitlimitTxt.Text = ""
        CreditLimitTxt.Text = ""
        DateofreleaveTxt.Text = ""
        BasicSalaryTxt.Text = ""
        EmployeeIDTxt.Text = ""
        UserTypeTxt.Text = ""
        ResumeNameTxt.Text = ""
        Proof1NameTxt.Text = ""
        Proof2Nametxt.Text = ""
        ' Nothing is loaded after a clear, so the export buttons are turned off until ENABLE or
        ' DISABLE turns them back on.
        BTNRESUMEEXPORT.Enabled = False
        BTNPROOF1EXPORT.Enabled = False
        BTNPROOF2EXPORT.Enabled = False
        BTNPHOTOEXPORT.Enabled = False
        ' The picture box Tag holds the path of a newly chosen photo, so clearing it drops any
        ' pending image.
        TImage.Tag = ""
    End Sub
    Public Sub ENABLE()
        NameTxt.Enabled = True
        ' A points customer's name stays enabled but cannot be typed over. ENABLE sets ReadOnly
        ' here but never sets it back to False.
        If PartyTypeTxt.Text.ToLower = "pointscustomer" Then NameTxt.ReadOnly = True
        GroupNameTxt.Enabled = True
        ShortNameTxt.Enabled = True
        FullNameTxt.Enabled = True
        DescriptionTxt.Enabled = True
        PartyTypeTxt.Enabled = True
        Streettxt.Enabled = True
        Address1Txt.Enabled = True
        Address2Txt.Enabled = True
        CityTxt.Enabled = True
        Districttxt.Enabled = True
        StateTxt.Enabled = True
        CountryTxt.Enabled = True
        DrugLicenceNOTxt.Enabled = True
        RegisterNOTxt.Enabled = True
        TINTxt.Enabled = True
        CSTTxt.Enabled = True
        PrefixTxt.Enabled = True
        Phone1Txt.Enabled = True
        Phone2Txt.Enabled = True
        Phone2Txt.Enabled = True
        EmailID1Txt.Enabled = True
        EmailID2Txt.Enabled = True
        DOBTxt.Enabled = True
        DateOfJoinTxt.Enabled = True
        PriceListTxt.Enabled = True
        PointsIDTxt.Enabled = True
        DiscountTxt.Enabled = True
        DebitlimitTxt.Enabled = True
        CreditLimitTxt.Enabled = True
        DateofreleaveTxt.Enabled = True
        BasicSalaryTxt.Enabled = True
        EmployeeIDTxt.Enabled = True
        UserTypeTxt.Enabled = True
        TImage.Enabled = True
        BTNRESUMEIMPORT.Enabled = True
        BTNPROOF1IMPORT.Enabled = True
        BTNPROOF2IMPORT.Enabled = True
        BTNRESUMEEXPORT.Enabled = True
        BTNPROOF1EXPORT.Enabled = True
        BTNPROOF2EXPORT.Enabled = True
        BTNPHOTOEXPORT.Enabled = True
    End Sub
    Public Sub DISABLE(Optional ByVal Group As Boolean = False)
        NameTxt.Enabled = False
        ' Passing True leaves only the name box usable while every other input is locked.
        If Group = True Then NameTxt.Enabled = True
        GroupNameTxt.Enabled = False
        ShortNameTxt.Enabled = False
        FullNameTxt.Enabled = False
        DescriptionTxt.Enabled = False
        Streettxt.Enabled = False
        Address1Txt.Enabled = False
        Address2Txt.Enabled = False
        CityTxt.Enabled = False
        Districttxt.Enabled = False
        StateTxt.Enabled = False
        CountryTxt.Enabled = False
        DrugLicenceNOTxt.Enabled = False
        RegisterNOTxt.Enabled = False
        TINTxt.Enabled = False
        CSTTxt.Enabled = False
        PrefixTxt.Enabled = False
        Phone1Txt.Enabled = False
        Phone2Txt.Enabled = False
        Phone2Txt.Enabled = False
        EmailID1Txt.Enabled = False
        EmailID2Txt.Enabled = False
        DOBTxt.Enabled = False
        DateOfJoinTxt.Enabled = False
        PriceListTxt.Enabled = False
        PointsIDTxt.Enabled = False
        DiscountTxt.Enabled = False
        DebitlimitTxt.Enabled = False
        CreditLimitTxt.Enabled = False
        DateofreleaveTxt.Enabled = False
        BasicSalaryTxt.Enabled = False
        EmployeeIDTxt.Enabled = False
        UserTypeTxt.Enabled = False
        TImage.Enabled = False
        BTNRESUMEIMPORT.Enabled = False
        BTNPROOF1IMPORT.Enabled = False
        BTNPROOF2IMPORT.Enabled = False
        ' The export buttons stay enabled while viewing, so stored files can still be saved from a
        ' locked record.
        BTNRESUMEEXPORT.Enabled = True
        BTNPROOF1EXPORT.Enabled = True
        BTNPROOF2EXPORT.Enabled = True
        BTNPHOTOEXPORT.Enabled = True
    End Sub
    ''' <summary>
    ''' Order matters here. ENABLE switches GroupNameTxt on, so the group box must be disabled after
    ''' it for a new record. Clear receives NameData to prefill the name.
    ''' </summary>
    Private Sub NEWPRODUCT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNNEW.Click
        Clear(NameData)
        ENABLE()
        NewMode()
        NameTxt.Focus()
        GroupNameTxt.Enabled = False
        NameTxt.Focus()
    End Sub

    Private Sub BTNDELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDELETE.Click
        ' CHECK stays False when no record is loaded or the user answers No, so both cases also
        ' show the "Could Not Deleted" message.
        Dim CHECK As Boolean = False
        Dim ANS As Boolean
        If Not IDTxt.Text = 0 Then
            ANS = MsgBox(NameTxt.Text + " Can I Delete IT?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If ANS = True Then
                CHECK = General_Class.Cmd_Execute("DELETE FROM Master_Account WHERE ID='" & IDTxt.Text.Replace("'", "''") & "'")
            End If
        End If
        If CHECK = False Then
            MsgBox(NameTxt.Text + " Could Not Deleted!")
        Else
            MsgBox(NameTxt.Text + " Deleted!")
            ' After a successful delete, the form returns to an empty, locked state.
            Clear()
            DISABLE()
        End If
    End Sub

    Private Sub Master_Account_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' This flag is reset on every key press, before the FormKeyDown check can exit.
        WEditMode = False

        ' When FormKeyDown is False, every shortcut is ignored, including Escape.
        If FormKeyDown = False Then Exit Sub
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            ' GroupNameTxt's Tag is "YES" only while it has focus, so any Ctrl combination pressed
            ' there first moves focus to the short name.
            If GroupNameTxt.Tag = "YES" Then ShortNameTxt.Focus()
            If e.KeyCode = Keys.S Then
                Save_Click(sender, e)
            End If
            If e.KeyCode = Keys.N Then
                NEWPRODUCT_Click(sender, e)
                NameTxt.Focus()
            End If
            If e.KeyCode = Keys.D Then
                BTNDELETE_Click(sender, e)
            End If
            If e.KeyCode = Keys.E Then
                BTNEDIT_Click(sender, e)
            End If
            If e.KeyCode = Keys.G Then
                GroupNameTxt_Click(sender, e)
            End If
        End If

        If e.KeyCode = Keys.Escape Then
            ' Setting DialogResult on a form shown modally closes it and reports Cancel to the
            ' caller.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub


    Private Sub BTNEDIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNEDIT.Click
        ' Val gives 0 for an empty or non-numeric ID, so editing needs a loaded record.
        If Val(IDTxt.Text) = 0 Then Exit Sub
        ' The current name is saved before the user can change it, so it is still available after
        ' edits.
        OLDNAME = NameTxt.Text
        EditMode()
        ENABLE()
        NameTxt.Focus()
    End Sub

    Private Sub BTN_BULKPRODUCT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim OBJ As New MASTER_BULK_PRODUCT
        ' The bulk-product screen opens as a new tab in the main window rather than as a separate
        ' window.
        MAINFORM.MDITAB.TabPages.Add(OBJ)

    End Sub

    Private Sub TImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TImage.Click
        Dim openFD As OpenFileDialog = New OpenFileDialog()
        openFD.Filter = "IMAGEFILES(*.jpg;*.gif;*.bmp;*.png;)|*.jpg;*.JPG;*.gif;*.bmp;*.png;"
        If openFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Select Case CType(sender, PictureBox).Name
                ' Only the picture box named TImage reacts. ImageLocation shows a preview, and the
                ' Tag keeps the full path for later use.
                Case "TImage"
                    TImage.ImageLocation = openFD.FileName
                    TImage.Tag = CType(openFD.FileName, String)
            End Select

        End If

    End Sub
    Public Sub ExportAndImport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNRESUMEEXPORT.Click,
        BTNPROOF1EXPORT.Click, BTNPROOF2EXPORT.Click, BTNPHOTOEXPORT.Click,
            BTNPROOF2IMPORT.Click, BTNPROOF1IMPORT.Click, BTNRESUMEIMPORT.Click
        ' One handler serves all seven buttons and branches on the button's Name, read late-bound
        ' from sender.
        Dim BTNWork As String = sender.Name
        Dim ExportParameter As String = ""
        If BTNWork = "BTNRESUMEEXPORT" Then
            ' Each pair lists the stored bytes first and the stored file name second, because the
            ' export code reads item 0 as bytes and item 1 as the name.
            ExportParameter = " ResumeIMG,ResumeName "
        ElseIf BTNWork = "BTNPROOF1EXPORT" Then
            ExportParameter = " Proof1IMG,Proof1Name "
        ElseIf BTNWork = "BTNPROOF2EXPORT" Then
            ExportParameter = " Proof2IMG,Proof2Name "
        ElseIf BTNWork = "BTNPHOTOEXPORT" Then
            ExportParameter = " Image,ImageName  "
        End If
        ' Any button whose name contains "import" only picks a file. The photo is chosen through
        ' TImage_Click instead.
        If BTNWork.ToLower.Contains("import") = True Then
            'IMPORT
            Dim OPF As OpenFileDialog = New OpenFileDialog
            If OPF.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    If BTNWork = "BTNRESUMEIMPORT" Then
                        ' The box shows the short file name, while the Tag keeps the full path.
                        ResumeNameTxt.Text = OPF.SafeFileName
                        ResumeNameTxt.Tag = CType(OPF.FileName, String)
                    ElseIf BTNWork = "BTNPROOF1IMPORT" Then
                        Proof1NameTxt.Text = OPF.SafeFileName
                        Proof1NameTxt.Tag = CType(OPF.FileName, String)
                    ElseIf BTNWork = "BTNPROOF2IMPORT" Then
                        Proof2Nametxt.Text = OPF.SafeFileName
                        Proof2Nametxt.Tag = CType(OPF.FileName, String)
                    End If
                Catch ex As Exception
                    MsgBox("Invalid File")
                    ' The full path is still stored in the Tag after the error message.
                    If BTNWork = "BTNRESUMEIMPORT" Then
                        ResumeNameTxt.Tag = CType(OPF.FileName, String)
                    ElseIf BTNWork = "BTNPROOF1IMPORT" Then
                        Proof1NameTxt.Tag = CType(OPF.FileName, String)
                    ElseIf BTNWork = "BTNPROOF2IMPORT" Then
                        Proof2Nametxt.Tag = CType(OPF.FileName, String)
                    End If
                End Try
            End If
        Else
            ' The result goes into the form-level dt. Quotes in the ID are doubled before the ID
            ' is placed in the query.
            dt = General_Class.Get_Datatable("Select " & ExportParameter & " From Master_Account Where ID='" & IDTxt.Text.Replace("'", "''") & "'")
            ' When there is no matching row or the file column is null, nothing is exported and no
            ' dialog appears.
            If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0).Item(0)) Then
                Dim imageBytes() As Byte, imagetype As String
                imageBytes = CType(dt.Rows(0).Item(0), Byte())
                imagetype = ""
                Try
                    ' The extension is the text after the last dot of the stored name: "cv.pdf"
                    ' gives "pdf" and "my.cv.pdf" gives "pdf". A name with no dot, or a null name,
                    ' throws here and falls back to "jpg".
                    imagetype = System.IO.Path.GetExtension(dt.Rows(0).Item(1).ToString).Substring(1)
                Catch ex As Exception
                    imagetype = "jpg"
                End Try
                Dim savefl As New SaveFileDialog
                If savefl.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The stored extension is always appended to the name the user types. For
                    ' example, "resume" with "pdf" saves "resume.pdf", and "resume.pdf" saves
                    ' "resume.pdf.pdf".
                    Dim XYZ As String = savefl.FileName & "." & imagetype
                    ' FileMode.Create replaces any existing file at that path.
                    Dim fstream As New System.IO.FileStream(XYZ, IO.FileMode.Create)
                    fstream.Write(imageBytes, 0, imageBytes.Length)
                    fstream.Close()
                End If
            End If

        End If

    End Sub

    Private Sub PRODUCT_INFO_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        NameTxt.Focus()
    End Sub

    Private Sub GroupNameTxt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupNameTxt.Leave
        ' Clearing the Tag on leave keeps the Ctrl check in the form's KeyDown handler limited to
        ' when the group box has focus.
        GroupNameTxt.Tag = ""
    End Sub

    Private Sub GroupNameTxt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupNameTxt.GotFocus
        GroupNameTxt.Tag = "YES"
    End Sub

    Private Sub BTNSendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        General_Class.Send_sms("MASTER_ACCOUNT", "None", IDTxt.Text)
    End Sub

    Private Sub NameTxt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EmailID2Txt.KeyDown, _
    Phone2Txt.KeyDown, DuedaysTxt.KeyDown, CommissionTxt.KeyDown, PointsIDTxt.KeyDown, CreditLimitTxt.KeyDown, DebitlimitTxt.KeyDown, CSTTxt.KeyDown, DrugLicenceNOTxt.KeyDown, RegisterNOTxt.KeyDown, TINTxt.KeyDown, PrefixTxt.KeyDown, CountryTxt.KeyDown, StateTxt.KeyDown, Districttxt.KeyDown, CityTxt.KeyDown, Address2Txt.KeyDown, Address1Txt.KeyDown, Streettxt.KeyDown, Phone1Txt.KeyDown, DescriptionTxt.KeyDown, FullNameTxt.KeyDown, NameTxt.KeyDown, DateOfJoinTxt.KeyDown, PriceListTxt.KeyDown, DiscountTxt.KeyDown, DateofreleaveTxt.KeyDown, GroupNameTxt.KeyDown, EmployeeIDTxt.KeyDown, BasicSalaryTxt.KeyDown, EmailID1Txt.KeyDown, DOBTxt.KeyDown, ShortNameTxt.KeyDown
        ' A single handler serves every listed text box and reads the sender's Name to tell which
        ' box it is.
        Dim ctrl As String = sender.Name.ToString

        If e.KeyCode = Keys.Enter Then
            ' Enter acts like Tab and moves focus to the next control. From CSTTxt, focus goes
            ' back to NameTxt instead.
            SendKeys.Send("{TAB}")
            If ctrl = "CSTTxt" Then NameTxt.Focus()
        End If
        ' The key name is joined to the control name, so Enter in CityTxt passes "EnterCityTxt".
        PetrolbunkInfo(e.KeyCode.ToString & ctrl)
    End Sub
    Public Sub PetrolbunkInfo(ByVal StrName As String)

    End Sub
    Private Sub GroupNameTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupNameTxt.Click
        Dim OBJ As New ACCOUNTGROUP()
        Try
            ' The party type travels to the group dialog in AccessibleName, and the chosen group
            ' name comes back the same way when the dialog returns OK.
            OBJ.Tag = "false"
            OBJ.AccessibleName = PartyTypeTxt.Text
            If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                GroupNameTxt.Text = OBJ.AccessibleName
            End If
        Finally
            ' The dialog is disposed in Finally, so it is released even if showing it throws.
            If Not OBJ Is Nothing Then
                OBJ.Dispose()
            End If
        End Try

    End Sub

    Private Sub PartyTypeTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartyTypeTxt.Click

    End Sub
End Class
