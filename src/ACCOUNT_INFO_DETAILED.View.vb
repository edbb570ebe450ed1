''' <summary>
''' The view of ACCOUNT_INFO_DETAILED, the account editor with the fuller profile: it creates the
''' controls its three declaration files declare, laid out like ACCOUNT_INFO's view (whose layout
''' helpers it uses). A header row shows the ID and the party and user type; the fields sit in Party
''' Details, Address, Contact/Tax/Terms/Admission, Personal/Family/Bank and Documents boxes; the
''' photo, the New/Edit/Save/Delete/Cancel buttons and the summary grid are on the right. The
''' DataGridViewTextBoxColumn1..12 fields are column objects of no grid: created, shown nowhere.
''' </summary>
Partial Public Class ACCOUNT_INFO_DETAILED

    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()

        ' Header: ID, party type, user type.
        Label95 = ACCOUNT_INFO.ViewCaption("Label95", "ID")
        IDTxt = New Button With {.Name = "IDTxt", .Text = "0", .Location = New Point(40, 7), .Size = New Size(80, 26)}
        Label90 = ACCOUNT_INFO.ViewCaption("Label90", "Party Type")
        PartyTypeTxt = ACCOUNT_INFO.ViewValue("PartyTypeTxt")
        Label91 = ACCOUNT_INFO.ViewCaption("Label91", "User Type")
        UserTypeTxt = ACCOUNT_INFO.ViewValue("UserTypeTxt")

        ' Fields, each with its caption.
        Label20 = ACCOUNT_INFO.ViewCaption("Label20", "Name")
        NameTxt = New TextBox With {.Name = "NameTxt"}
        Label19 = ACCOUNT_INFO.ViewCaption("Label19", "Short Name")
        ShortNameTxt = New TextBox With {.Name = "ShortNameTxt"}
        Label13 = ACCOUNT_INFO.ViewCaption("Label13", "Full Name")
        FullNameTxt = New TextBox With {.Name = "FullNameTxt"}
        Label18 = ACCOUNT_INFO.ViewCaption("Label18", "Group (Ctrl+G)")
        GroupNameTxt = New Button With {.Name = "GroupNameTxt", .Text = "", .TextAlign = ContentAlignment.MiddleLeft}
        Label24 = ACCOUNT_INFO.ViewCaption("Label24", "Prefix")
        PrefixTxt = New TextBox With {.Name = "PrefixTxt"}
        Label4 = ACCOUNT_INFO.ViewCaption("Label4", "Description")
        DescriptionTxt = New TextBox With {.Name = "DescriptionTxt"}
        Label11 = ACCOUNT_INFO.ViewCaption("Label11", "Street")
        Streettxt = New TextBox With {.Name = "Streettxt"}
        Label15 = ACCOUNT_INFO.ViewCaption("Label15", "Address 1")
        Address1Txt = New TextBox With {.Name = "Address1Txt"}
        Label7 = ACCOUNT_INFO.ViewCaption("Label7", "Address 2")
        Address2Txt = New TextBox With {.Name = "Address2Txt"}
        Label16 = ACCOUNT_INFO.ViewCaption("Label16", "City")
        CityTxt = New TextBox With {.Name = "CityTxt"}
        Label5 = ACCOUNT_INFO.ViewCaption("Label5", "District")
        Districttxt = New TextBox With {.Name = "Districttxt"}
        Label17 = ACCOUNT_INFO.ViewCaption("Label17", "State")
        StateTxt = New TextBox With {.Name = "StateTxt"}
        Label3 = ACCOUNT_INFO.ViewCaption("Label3", "Country")
        CountryTxt = New TextBox With {.Name = "CountryTxt"}
        Label66 = ACCOUNT_INFO.ViewCaption("Label66", "PIN")
        PinTxt = New TextBox With {.Name = "PinTxt"}
        Label14 = ACCOUNT_INFO.ViewCaption("Label14", "Phone 1")
        Phone1Txt = New TextBox With {.Name = "Phone1Txt"}
        Label62 = ACCOUNT_INFO.ViewCaption("Label62", "Phone 2")
        Phone2Txt = New TextBox With {.Name = "Phone2Txt"}
        Label57 = ACCOUNT_INFO.ViewCaption("Label57", "Mobile 1")
        Mobile1Txt = New TextBox With {.Name = "Mobile1Txt"}
        Label64 = ACCOUNT_INFO.ViewCaption("Label64", "Mobile 2")
        Mobile2Txt = New TextBox With {.Name = "Mobile2Txt"}
        Label59 = ACCOUNT_INFO.ViewCaption("Label59", "Email ID 1")
        EmailID1Txt = New TextBox With {.Name = "EmailID1Txt"}
        Label63 = ACCOUNT_INFO.ViewCaption("Label63", "Email ID 2")
        EmailID2Txt = New TextBox With {.Name = "EmailID2Txt"}
        Label58 = ACCOUNT_INFO.ViewCaption("Label58", "Website")
        WebSiteTxt = New TextBox With {.Name = "WebSiteTxt"}
        Label22 = ACCOUNT_INFO.ViewCaption("Label22", "Drug Licence No")
        DrugLicenceNOTxt = New TextBox With {.Name = "DrugLicenceNOTxt"}
        Label23 = ACCOUNT_INFO.ViewCaption("Label23", "Register No")
        RegisterNOTxt = New TextBox With {.Name = "RegisterNOTxt"}
        Label8 = ACCOUNT_INFO.ViewCaption("Label8", "TIN")
        TINTxt = New TextBox With {.Name = "TINTxt"}
        Label25 = ACCOUNT_INFO.ViewCaption("Label25", "CST")
        CSTTxt = New TextBox With {.Name = "CSTTxt"}
        Label80 = ACCOUNT_INFO.ViewCaption("Label80", "Credit Limit")
        CreditLimitTxt = New TextBox With {.Name = "CreditLimitTxt"}
        Label81 = ACCOUNT_INFO.ViewCaption("Label81", "Debit Limit")
        DebitlimitTxt = New TextBox With {.Name = "DebitlimitTxt"}
        Label78 = ACCOUNT_INFO.ViewCaption("Label78", "Interest")
        InterestTxt = New TextBox With {.Name = "InterestTxt"}
        Label79 = ACCOUNT_INFO.ViewCaption("Label79", "Commission")
        CommissionTxt = New TextBox With {.Name = "CommissionTxt"}
        Label84 = ACCOUNT_INFO.ViewCaption("Label84", "Date of Join")
        DateOfJoinTxt = New TextBox With {.Name = "DateOfJoinTxt"}
        Label82 = ACCOUNT_INFO.ViewCaption("Label82", "Admission No")
        AdmissionNoTxt = New TextBox With {.Name = "AdmissionNoTxt"}
        Label85 = ACCOUNT_INFO.ViewCaption("Label85", "Book Amount")
        BookAmountTxt = New TextBox With {.Name = "BookAmountTxt"}
        Label83 = ACCOUNT_INFO.ViewCaption("Label83", "Join Fees")
        JoinfeesTxt = New TextBox With {.Name = "JoinfeesTxt"}
        Label94 = ACCOUNT_INFO.ViewCaption("Label94", "Employee ID")
        EmployeeIDTxt = New TextBox With {.Name = "EmployeeIDTxt"}
        Label92 = ACCOUNT_INFO.ViewCaption("Label92", "Basic Salary")
        BasicSalaryTxt = New TextBox With {.Name = "BasicSalaryTxt"}
        Label86 = ACCOUNT_INFO.ViewCaption("Label86", "Reference")
        ReferenceTxt = New TextBox With {.Name = "ReferenceTxt"}
        Label93 = ACCOUNT_INFO.ViewCaption("Label93", "Profession")
        Professiontxt = New TextBox With {.Name = "Professiontxt"}
        Label52 = ACCOUNT_INFO.ViewCaption("Label52", "Father Name")
        FatherNameTxt = New TextBox With {.Name = "FatherNameTxt"}
        Label60 = ACCOUNT_INFO.ViewCaption("Label60", "Mother Name")
        MotherNameTxt = New TextBox With {.Name = "MotherNameTxt"}
        Label49 = ACCOUNT_INFO.ViewCaption("Label49", "Date of Birth")
        DateofBirthTxt = New TextBox With {.Name = "DateofBirthTxt"}
        Label54 = ACCOUNT_INFO.ViewCaption("Label54", "Gender")
        GenderTxt = New ComboBox With {.Name = "GenderTxt"}
        Label46 = ACCOUNT_INFO.ViewCaption("Label46", "Caste")
        CasteTxt = New TextBox With {.Name = "CasteTxt"}
        Label47 = ACCOUNT_INFO.ViewCaption("Label47", "Religion")
        ReligionTxt = New TextBox With {.Name = "ReligionTxt"}
        Label45 = ACCOUNT_INFO.ViewCaption("Label45", "Business")
        BusinessTxt = New TextBox With {.Name = "BusinessTxt"}
        Label55 = ACCOUNT_INFO.ViewCaption("Label55", "Annual Income")
        AnnualIncomeTxt = New TextBox With {.Name = "AnnualIncomeTxt"}
        Label56 = ACCOUNT_INFO.ViewCaption("Label56", "Physical 1")
        Physical1Txt = New TextBox With {.Name = "Physical1Txt"}
        Label44 = ACCOUNT_INFO.ViewCaption("Label44", "Physical 2")
        Physical2Txt = New TextBox With {.Name = "Physical2Txt"}
        Label41 = ACCOUNT_INFO.ViewCaption("Label41", "Spouse Name")
        SpouceNameTxt = New TextBox With {.Name = "SpouceNameTxt"}
        Label42 = ACCOUNT_INFO.ViewCaption("Label42", "Childrens")
        ChildrensTxt = New TextBox With {.Name = "ChildrensTxt"}
        Label48 = ACCOUNT_INFO.ViewCaption("Label48", "Bank Name")
        BankNameTxt = New TextBox With {.Name = "BankNameTxt"}
        Label70 = ACCOUNT_INFO.ViewCaption("Label70", "Place")
        BankPlaceTxt = New TextBox With {.Name = "BankPlaceTxt"}
        Label72 = ACCOUNT_INFO.ViewCaption("Label72", "Branch Name")
        BankBranchNameTxt = New TextBox With {.Name = "BankBranchNameTxt"}
        Label71 = ACCOUNT_INFO.ViewCaption("Label71", "CFS Code")
        BankCFSCodeTxt = New TextBox With {.Name = "BankCFSCodeTxt"}
        Label74 = ACCOUNT_INFO.ViewCaption("Label74", "Account Name")
        BankAccountNameTxt = New TextBox With {.Name = "BankAccountNameTxt"}
        Label73 = ACCOUNT_INFO.ViewCaption("Label73", "Account No")
        BankAccountNoTxt = New TextBox With {.Name = "BankAccountNoTxt"}
        Label75 = ACCOUNT_INFO.ViewCaption("Label75", "Account Type")
        BankAccountTypeTxt = New TextBox With {.Name = "BankAccountTypeTxt"}
        Label77 = ACCOUNT_INFO.ViewCaption("Label77", "Date of Open")
        BankDateofOpenTxt = New TextBox With {.Name = "BankDateofOpenTxt"}
        Label69 = ACCOUNT_INFO.ViewCaption("Label69", "ATM No")
        BankATMNoTxt = New TextBox With {.Name = "BankATMNoTxt"}
        Label87 = ACCOUNT_INFO.ViewCaption("Label87", "Net Bank")
        BankNetBankTxt = New TextBox With {.Name = "BankNetBankTxt"}
        Label88 = ACCOUNT_INFO.ViewCaption("Label88", "Nominee Name")
        BankNominalNameTxt = New TextBox With {.Name = "BankNominalNameTxt"}
        Label61 = ACCOUNT_INFO.ViewCaption("Label61", "Bank Website")
        BankWebsiteTxt = New TextBox With {.Name = "BankWebsiteTxt"}
        Label65 = ACCOUNT_INFO.ViewCaption("Label65", "Remarks")
        BankRemarksTxt = New TextBox With {.Name = "BankRemarksTxt"}
        Label1 = ACCOUNT_INFO.ViewCaption("Label1", "Option 1")
        ComboBox1 = New ComboBox With {.Name = "ComboBox1"}
        Label2 = ACCOUNT_INFO.ViewCaption("Label2", "Option 2")
        ComboBox2 = New ComboBox With {.Name = "ComboBox2"}
        GenderTxt.Items.AddRange(New Object() {"Male", "Female"})

        ' Documents: the file name label shows the picked or stored file.
        Label43 = ACCOUNT_INFO.ViewCaption("Label43", "Files picked with Import are stored when the account is saved.")
        Label53 = ACCOUNT_INFO.ViewCaption("Label53", "Resume")
        ResumeNameTxt = ACCOUNT_INFO.ViewValue("ResumeNameTxt")
        BTNRESUMEIMPORT = New Button With {.Name = "BTNRESUMEIMPORT", .Text = "Import"}
        BTNRESUMEEXPORT = New Button With {.Name = "BTNRESUMEEXPORT", .Text = "Export"}
        Label51 = ACCOUNT_INFO.ViewCaption("Label51", "Proof 1")
        Proof1NameTxt = ACCOUNT_INFO.ViewValue("Proof1NameTxt")
        BTNPROOF1IMPORT = New Button With {.Name = "BTNPROOF1IMPORT", .Text = "Import"}
        BTNPROOF1EXPORT = New Button With {.Name = "BTNPROOF1EXPORT", .Text = "Export"}
        Label50 = ACCOUNT_INFO.ViewCaption("Label50", "Proof 2")
        Proof2Nametxt = ACCOUNT_INFO.ViewValue("Proof2Nametxt")
        BTNPROOF2IMPORT = New Button With {.Name = "BTNPROOF2IMPORT", .Text = "Import"}
        BTNPROOF2EXPORT = New Button With {.Name = "BTNPROOF2EXPORT", .Text = "Export"}

        ' Photo: a click on the picture picks a new one.
        Label21 = New Label With {.Name = "Label21", .Text = "Photo (click to pick)", .Location = New Point(0, 0), .Size = New Size(178, 18)}
        TImage = New PictureBox With {.Name = "TImage", .Location = New Point(0, 20), .Size = New Size(178, 140), .SizeMode = PictureBoxSizeMode.Zoom, .BorderStyle = Windows.Forms.BorderStyle.FixedSingle, .Cursor = Cursors.Hand}
        BTNPHOTOEXPORT = New Button With {.Name = "BTNPHOTOEXPORT", .Text = "Photo Export", .Location = New Point(0, 166), .Size = New Size(178, 28)}

        ' Action buttons.
        BTNNEW = New Button With {.Name = "BTNNEW", .Text = "New (Ctrl+N)", .Dock = DockStyle.Fill}
        BTNEDIT = New Button With {.Name = "BTNEDIT", .Text = "Edit (Ctrl+E)", .Dock = DockStyle.Fill}
        BTNSave = New Button With {.Name = "BTNSave", .Text = "Save (Ctrl+S)", .Dock = DockStyle.Fill}
        BTNDELETE = New Button With {.Name = "BTNDELETE", .Text = "Delete (Ctrl+D)", .Dock = DockStyle.Fill}
        BTNCANCEL = New Button With {.Name = "BTNCANCEL", .Text = "Cancel", .Dock = DockStyle.Fill}

        ' Summary grid with its template menu, and the two spare buttons under it.
        Grid_Save_Template = New ToolStripMenuItem With {.Name = "Grid_Save_Template", .Text = "Save Template"}
        ContextMenuStrip1 = New ContextMenuStrip(components) With {.Name = "ContextMenuStrip1"}
        ContextMenuStrip1.Items.Add(Grid_Save_Template)
        GParticular = New DataGridViewTextBoxColumn With {.Name = "GParticular", .HeaderText = "Particular"}
        GBalance = New DataGridViewTextBoxColumn With {.Name = "GBalance", .HeaderText = "Balance"}
        GBalance.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        tdgv = New DataGridView With {.Name = "tdgv", .Location = New Point(0, 0), .Size = New Size(178, 116), .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .ReadOnly = True, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
            .ContextMenuStrip = ContextMenuStrip1}
        tdgv.Columns.AddRange(New DataGridViewColumn() {GParticular, GBalance})
        BTN_Image = New Button With {.Name = "BTN_Image", .Text = "Image", .Location = New Point(0, 120), .Size = New Size(87, 26)}
        Button1 = New Button With {.Name = "Button1", .Text = "Button1", .Location = New Point(91, 120), .Size = New Size(87, 26)}
        DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn1", .HeaderText = "Column 1"}
        DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn2", .HeaderText = "Column 2"}
        DataGridViewTextBoxColumn3 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn3", .HeaderText = "Column 3"}
        DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn4", .HeaderText = "Column 4"}
        DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn5", .HeaderText = "Column 5"}
        DataGridViewTextBoxColumn6 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn6", .HeaderText = "Column 6"}
        DataGridViewTextBoxColumn7 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn7", .HeaderText = "Column 7"}
        DataGridViewTextBoxColumn8 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn8", .HeaderText = "Column 8"}
        DataGridViewTextBoxColumn9 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn9", .HeaderText = "Column 9"}
        DataGridViewTextBoxColumn10 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn10", .HeaderText = "Column 10"}
        DataGridViewTextBoxColumn11 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn11", .HeaderText = "Column 11"}
        DataGridViewTextBoxColumn12 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn12", .HeaderText = "Column 12"}

        ' Containers. Panel21 (fields, left), RightPanel (photo, buttons, grid) and Panel6 (header).
        Panel6 = New Panel With {.Name = "Panel6", .Dock = DockStyle.Top, .Height = 40, .TabIndex = 2}
        RightPanel = New Panel With {.Name = "RightPanel", .Dock = DockStyle.Right, .Width = 196, .AutoScroll = True, .TabIndex = 1}
        Panel21 = New Panel With {.Name = "Panel21", .Dock = DockStyle.Fill, .AutoScroll = True, .TabIndex = 0}
        Panel7 = New Panel With {.Name = "Panel7", .Location = New Point(6, 4), .Size = New Size(178, 196), .TabIndex = 0}
        RPanel = New Panel With {.Name = "RPanel", .Location = New Point(6, 384), .Size = New Size(178, 148), .TabIndex = 2}
        GroupBox1 = New GroupBox With {.Name = "GroupBox1", .Text = "Party Details", .Location = New Point(6, 4), .Width = 434, .TabIndex = 0}
        GroupBox10 = New GroupBox With {.Name = "GroupBox10", .Text = "Address", .Location = New Point(6, 4), .Width = 434, .TabIndex = 1}
        GroupBox6 = New GroupBox With {.Name = "GroupBox6", .Text = "Personal, Family and Bank", .Location = New Point(6, 4), .Width = 434, .TabIndex = 2}
        GroupBox7 = New GroupBox With {.Name = "GroupBox7", .Text = "Contact, Tax, Terms and Admission", .Location = New Point(448, 4), .Width = 450, .TabIndex = 3}
        GroupBox2 = New GroupBox With {.Name = "GroupBox2", .Text = "Documents", .Location = New Point(448, 4), .Width = 450, .TabIndex = 4}
        TableLayoutPanel1 = ACCOUNT_INFO.ViewTable("TableLayoutPanel1", 422, 110)
        TableLayoutPanel4 = ACCOUNT_INFO.ViewTable("TableLayoutPanel4", 422, 110)
        TableLayoutPanel5 = ACCOUNT_INFO.ViewTable("TableLayoutPanel5", 422, 90, 90)
        TableLayoutPanel6 = ACCOUNT_INFO.ViewTable("TableLayoutPanel6", 422, 90, 90)
        TableLayoutPanel10 = ACCOUNT_INFO.ViewTable("TableLayoutPanel10", 422, 90, 90)
        TableLayoutPanel11 = ACCOUNT_INFO.ViewTable("TableLayoutPanel11", 422, 90, 90)
        TableLayoutPanel12 = ACCOUNT_INFO.ViewTable("TableLayoutPanel12", 422, 90, 90)
        TableLayoutPanel7 = ACCOUNT_INFO.ViewTable("TableLayoutPanel7", 438, 105, 105)
        TableLayoutPanel3 = ACCOUNT_INFO.ViewTable("TableLayoutPanel3", 438, 105, 105)
        TableLayoutPanel9 = ACCOUNT_INFO.ViewTable("TableLayoutPanel9", 438, 105, 105)
        TableLayoutPanel13 = ACCOUNT_INFO.ViewTable("TableLayoutPanel13", 438, 105, 105)
        TableLayoutPanel8 = ACCOUNT_INFO.ViewTable("TableLayoutPanel8", 438, 60)
        TableLayoutPanel2 = New TableLayoutPanel With {.Name = "TableLayoutPanel2", .Location = New Point(6, 206), .Size = New Size(178, 5 * 34), .ColumnCount = 1, .TabIndex = 1}
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))

        ACCOUNT_INFO.ViewRow(TableLayoutPanel1, Label20, NameTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel1, Label19, ShortNameTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel1, Label13, FullNameTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel1, Label18, GroupNameTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel1, Label24, PrefixTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel1, Label4, DescriptionTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel4, Label11, Streettxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel4, Label15, Address1Txt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel4, Label7, Address2Txt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel4, Label16, CityTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel4, Label5, Districttxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel4, Label17, StateTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel4, Label3, CountryTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel4, Label66, PinTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel7, Label14, Phone1Txt, Label62, Phone2Txt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel7, Label57, Mobile1Txt, Label64, Mobile2Txt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel7, Label59, EmailID1Txt, Label63, EmailID2Txt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel7, Label58, WebSiteTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel3, Label22, DrugLicenceNOTxt, Label23, RegisterNOTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel3, Label8, TINTxt, Label25, CSTTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel3, Label80, CreditLimitTxt, Label81, DebitlimitTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel3, Label78, InterestTxt, Label79, CommissionTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel9, Label84, DateOfJoinTxt, Label82, AdmissionNoTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel9, Label85, BookAmountTxt, Label83, JoinfeesTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel9, Label94, EmployeeIDTxt, Label92, BasicSalaryTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel9, Label86, ReferenceTxt, Label93, Professiontxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel13, Label1, ComboBox1, Label2, ComboBox2)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel5, Label52, FatherNameTxt, Label60, MotherNameTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel5, Label49, DateofBirthTxt, Label54, GenderTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel5, Label46, CasteTxt, Label47, ReligionTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel5, Label45, BusinessTxt, Label55, AnnualIncomeTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel6, Label56, Physical1Txt, Label44, Physical2Txt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel6, Label41, SpouceNameTxt, Label42, ChildrensTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel10, Label48, BankNameTxt, Label70, BankPlaceTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel10, Label72, BankBranchNameTxt, Label71, BankCFSCodeTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel11, Label74, BankAccountNameTxt, Label73, BankAccountNoTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel11, Label75, BankAccountTypeTxt, Label77, BankDateofOpenTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel11, Label69, BankATMNoTxt, Label87, BankNetBankTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel12, Label88, BankNominalNameTxt, Label61, BankWebsiteTxt)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel12, Label65, BankRemarksTxt)

        ' The documents table has a fourth column for the Export buttons.
        TableLayoutPanel8.ColumnCount = 4
        TableLayoutPanel8.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 70))
        TableLayoutPanel8.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 70))
        ACCOUNT_INFO.ViewRow(TableLayoutPanel8, Label53, ResumeNameTxt, BTNRESUMEIMPORT, BTNRESUMEEXPORT)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel8, Label51, Proof1NameTxt, BTNPROOF1IMPORT, BTNPROOF1EXPORT)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel8, Label50, Proof2Nametxt, BTNPROOF2IMPORT, BTNPROOF2EXPORT)
        ACCOUNT_INFO.ViewRow(TableLayoutPanel8, Label43)
        TableLayoutPanel8.SetColumnSpan(Label43, 4)

        For Each Btn As Button In New Button() {BTNNEW, BTNEDIT, BTNSave, BTNDELETE, BTNCANCEL}
            TableLayoutPanel2.RowCount += 1
            TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 34))
            Btn.TabIndex = TableLayoutPanel2.Controls.Count
            TableLayoutPanel2.Controls.Add(Btn, 0, TableLayoutPanel2.RowCount - 1)
        Next

        ' Each box holds its tables under the caption; the boxes stack in two columns.
        ACCOUNT_INFO.ViewBox(GroupBox1, TableLayoutPanel1)
        ACCOUNT_INFO.ViewBox(GroupBox10, TableLayoutPanel4)
        GroupBox10.Top = GroupBox1.Bottom + 6
        ACCOUNT_INFO.ViewBox(GroupBox6, TableLayoutPanel5, TableLayoutPanel6, TableLayoutPanel10, TableLayoutPanel11, TableLayoutPanel12)
        GroupBox6.Top = GroupBox10.Bottom + 6
        ACCOUNT_INFO.ViewBox(GroupBox7, TableLayoutPanel7, TableLayoutPanel3, TableLayoutPanel9, TableLayoutPanel13)
        ACCOUNT_INFO.ViewBox(GroupBox2, TableLayoutPanel8)
        GroupBox2.Top = GroupBox7.Bottom + 6
        Panel21.Controls.AddRange(New Control() {GroupBox1, GroupBox10, GroupBox6, GroupBox7, GroupBox2})

        Panel7.Controls.AddRange(New Control() {Label21, TImage, BTNPHOTOEXPORT})
        RPanel.Controls.AddRange(New Control() {tdgv, BTN_Image, Button1})
        RightPanel.Controls.AddRange(New Control() {Panel7, TableLayoutPanel2, RPanel})

        Label95.Location = New Point(10, 12)
        Label90.Location = New Point(140, 12)
        PartyTypeTxt.Location = New Point(210, 9) : PartyTypeTxt.Size = New Size(170, 22)
        Label91.Location = New Point(400, 12)
        UserTypeTxt.Location = New Point(465, 9) : UserTypeTxt.Size = New Size(140, 22)
        Panel6.Controls.AddRange(New Control() {Label95, IDTxt, Label90, PartyTypeTxt, Label91, UserTypeTxt})

        ' Panel21 is added first so that it fills what the header and the right panel leave.
        Controls.Add(Panel21)
        Controls.Add(RightPanel)
        Controls.Add(Panel6)

        Name = "ACCOUNT_INFO_DETAILED"
        Text = "ACCOUNT INFO"
        ClientSize = New Size(1120, 680)
        StartPosition = FormStartPosition.CenterParent
        KeyPreview = True
    End Sub
End Class
