''' <summary>
''' The view of ACCOUNT_INFO, the account editor: it creates the controls that ACCOUNT_INFO.vb and
''' its two designer files declare. A header row shows the ID and the party and user type; the
''' fields sit in Party Details, Address, Contact/Tax/Terms/Staff and Documents boxes; the photo,
''' the New/Edit/Save/Delete/Cancel buttons and the summary grid are on the right. Boxes, value
''' labels (ID, party and user type, group, file names) and pictures start empty, because the code
''' saves what they hold. The DataGridViewTextBoxColumn1..12 fields are column objects of no grid:
''' they are created, but shown nowhere.
''' </summary>
Partial Public Class ACCOUNT_INFO

    ''' <summary>
    ''' Every table row is this many pixels tall. ViewRow uses it for both the row style and the
    ''' table height, and ViewBox stacks by those heights, so the seven-row Party Details table is 7
    ''' * 28 = 196 pixels.
    ''' </summary>
    Private Const ViewRowHeight As Integer = 28

    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()

        ' Header: ID, party type, user type.
        Label92 = ViewCaption("Label92", "ID")
        IDTxt = New Button With {.Name = "IDTxt", .Text = "0", .Location = New Point(40, 7), .Size = New Size(80, 26)}
        Label90 = ViewCaption("Label90", "Party Type")
        PartyTypeTxt = ViewValue("PartyTypeTxt")
        Label91 = ViewCaption("Label91", "User Type")
        UserTypeTxt = ViewValue("UserTypeTxt")

        ' Party details.
        Label20 = ViewCaption("Label20", "Name")
        NameTxt = New Tamiltxt With {.Name = "NameTxt"}
        Label19 = ViewCaption("Label19", "Short Name")
        ShortNameTxt = New Tamiltxt With {.Name = "ShortNameTxt"}
        Label13 = ViewCaption("Label13", "Full Name")
        FullNameTxt = New Tamiltxt With {.Name = "FullNameTxt"}
        Label18 = ViewCaption("Label18", "Group (Ctrl+G)")
        GroupNameTxt = New Button With {.Name = "GroupNameTxt", .Text = "", .TextAlign = ContentAlignment.MiddleLeft}
        LPrefix = ViewCaption("LPrefix", "Prefix")
        PrefixTxt = New Tamiltxt With {.Name = "PrefixTxt"}
        Label4 = ViewCaption("Label4", "Description")
        DescriptionTxt = New Tamiltxt With {.Name = "DescriptionTxt"}
        Label95 = ViewCaption("Label95", "Date of Birth")
        DOBTxt = New TextBox With {.Name = "DOBTxt"}

        ' Address.
        Label11 = ViewCaption("Label11", "Street")
        Streettxt = New Tamiltxt With {.Name = "Streettxt"}
        Label15 = ViewCaption("Label15", "Address 1")
        Address1Txt = New Tamiltxt With {.Name = "Address1Txt"}
        Label7 = ViewCaption("Label7", "Address 2")
        Address2Txt = New Tamiltxt With {.Name = "Address2Txt"}
        Label16 = ViewCaption("Label16", "City")
        CityTxt = New Tamiltxt With {.Name = "CityTxt"}
        Label5 = ViewCaption("Label5", "District")
        Districttxt = New Tamiltxt With {.Name = "Districttxt"}
        Label17 = ViewCaption("Label17", "State")
        StateTxt = New Tamiltxt With {.Name = "StateTxt"}
        Label3 = ViewCaption("Label3", "Country")
        CountryTxt = New Tamiltxt With {.Name = "CountryTxt"}

        ' Contact and tax.
        Label14 = ViewCaption("Label14", "Phone 1")
        Phone1Txt = New TextBox With {.Name = "Phone1Txt"}
        Label59 = ViewCaption("Label59", "Phone 2")
        Phone2Txt = New TextBox With {.Name = "Phone2Txt"}
        Label6 = ViewCaption("Label6", "Email ID 1")
        EmailID1Txt = New TextBox With {.Name = "EmailID1Txt"}
        Label63 = ViewCaption("Label63", "Email ID 2")
        EmailID2Txt = New TextBox With {.Name = "EmailID2Txt"}
        Label22 = ViewCaption("Label22", "Drug Licence No")
        DrugLicenceNOTxt = New TextBox With {.Name = "DrugLicenceNOTxt"}
        Label23 = ViewCaption("Label23", "Register No")
        RegisterNOTxt = New TextBox With {.Name = "RegisterNOTxt"}
        Label8 = ViewCaption("Label8", "TIN")
        TINTxt = New TextBox With {.Name = "TINTxt"}
        Label25 = ViewCaption("Label25", "CST")
        CSTTxt = New TextBox With {.Name = "CSTTxt"}

        ' Terms and staff.
        Label85 = ViewCaption("Label85", "Price List")
        PriceListTxt = New TextBox With {.Name = "PriceListTxt"}
        Label83 = ViewCaption("Label83", "Discount")
        DiscountTxt = New TextBox With {.Name = "DiscountTxt"}
        Label80 = ViewCaption("Label80", "Credit Limit")
        CreditLimitTxt = New TextBox With {.Name = "CreditLimitTxt"}
        Label81 = ViewCaption("Label81", "Debit Limit")
        DebitlimitTxt = New TextBox With {.Name = "DebitlimitTxt"}
        Label78 = ViewCaption("Label78", "Due Days")
        DuedaysTxt = New TextBox With {.Name = "DuedaysTxt"}
        Label79 = ViewCaption("Label79", "Commission")
        CommissionTxt = New TextBox With {.Name = "CommissionTxt"}
        Label86 = ViewCaption("Label86", "Points ID")
        PointsIDTxt = New TextBox With {.Name = "PointsIDTxt"}
        Label94 = ViewCaption("Label94", "Employee ID")
        EmployeeIDTxt = New TextBox With {.Name = "EmployeeIDTxt"}
        Label64 = ViewCaption("Label64", "Basic Salary")
        BasicSalaryTxt = New TextBox With {.Name = "BasicSalaryTxt"}
        Label84 = ViewCaption("Label84", "Date of Join")
        DateOfJoinTxt = New TextBox With {.Name = "DateOfJoinTxt"}
        Label82 = ViewCaption("Label82", "Date of Releave")
        DateofreleaveTxt = New TextBox With {.Name = "DateofreleaveTxt"}
        Label1 = ViewCaption("Label1", "Option 1")
        ComboBox1 = New ComboBox With {.Name = "ComboBox1"}
        Label2 = ViewCaption("Label2", "Option 2")
        ComboBox2 = New ComboBox With {.Name = "ComboBox2"}

        ' Documents: the file name label shows the picked or stored file.
        Label43 = ViewCaption("Label43", "Files picked with Import are stored when the account is saved.")
        Label53 = ViewCaption("Label53", "Resume")
        ResumeNameTxt = ViewValue("ResumeNameTxt")
        BTNRESUMEIMPORT = New Button With {.Name = "BTNRESUMEIMPORT", .Text = "Import"}
        BTNRESUMEEXPORT = New Button With {.Name = "BTNRESUMEEXPORT", .Text = "Export"}
        Label51 = ViewCaption("Label51", "Proof 1")
        Proof1NameTxt = ViewValue("Proof1NameTxt")
        BTNPROOF1IMPORT = New Button With {.Name = "BTNPROOF1IMPORT", .Text = "Import"}
        BTNPROOF1EXPORT = New Button With {.Name = "BTNPROOF1EXPORT", .Text = "Export"}
        Label50 = ViewCaption("Label50", "Proof 2")
        Proof2Nametxt = ViewValue("Proof2Nametxt")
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
        GroupBox7 = New GroupBox With {.Name = "GroupBox7", .Text = "Contact, Tax, Terms and Staff", .Location = New Point(448, 4), .Width = 450, .TabIndex = 2}
        GroupBox2 = New GroupBox With {.Name = "GroupBox2", .Text = "Documents", .Location = New Point(448, 4), .Width = 450, .TabIndex = 3}
        TableLayoutPanel1 = ViewTable("TableLayoutPanel1", 422, 110)
        TableLayoutPanel4 = ViewTable("TableLayoutPanel4", 422, 110)
        TableLayoutPanel7 = ViewTable("TableLayoutPanel7", 438, 105, 105)
        TableLayoutPanel3 = ViewTable("TableLayoutPanel3", 438, 105, 105)
        TableLayoutPanel8 = ViewTable("TableLayoutPanel8", 438, 60)
        TableLayoutPanel2 = New TableLayoutPanel With {.Name = "TableLayoutPanel2", .Location = New Point(6, 206), .Size = New Size(178, 5 * 34), .ColumnCount = 1, .TabIndex = 1}
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))

        ViewRow(TableLayoutPanel1, Label20, NameTxt)
        ViewRow(TableLayoutPanel1, Label19, ShortNameTxt)
        ViewRow(TableLayoutPanel1, Label13, FullNameTxt)
        ViewRow(TableLayoutPanel1, Label18, GroupNameTxt)
        ViewRow(TableLayoutPanel1, LPrefix, PrefixTxt)
        ViewRow(TableLayoutPanel1, Label4, DescriptionTxt)
        ViewRow(TableLayoutPanel1, Label95, DOBTxt)

        ViewRow(TableLayoutPanel4, Label11, Streettxt)
        ViewRow(TableLayoutPanel4, Label15, Address1Txt)
        ViewRow(TableLayoutPanel4, Label7, Address2Txt)
        ViewRow(TableLayoutPanel4, Label16, CityTxt)
        ViewRow(TableLayoutPanel4, Label5, Districttxt)
        ViewRow(TableLayoutPanel4, Label17, StateTxt)
        ViewRow(TableLayoutPanel4, Label3, CountryTxt)

        ViewRow(TableLayoutPanel7, Label14, Phone1Txt, Label59, Phone2Txt)
        ViewRow(TableLayoutPanel7, Label6, EmailID1Txt, Label63, EmailID2Txt)
        ViewRow(TableLayoutPanel7, Label22, DrugLicenceNOTxt, Label23, RegisterNOTxt)
        ViewRow(TableLayoutPanel7, Label8, TINTxt, Label25, CSTTxt)

        ViewRow(TableLayoutPanel3, Label85, PriceListTxt, Label83, DiscountTxt)
        ViewRow(TableLayoutPanel3, Label80, CreditLimitTxt, Label81, DebitlimitTxt)
        ViewRow(TableLayoutPanel3, Label78, DuedaysTxt, Label79, CommissionTxt)
        ViewRow(TableLayoutPanel3, Label86, PointsIDTxt, Label94, EmployeeIDTxt)
        ViewRow(TableLayoutPanel3, Label64, BasicSalaryTxt, Label84, DateOfJoinTxt)
        ViewRow(TableLayoutPanel3, Label82, DateofreleaveTxt, Label1, ComboBox1)
        ViewRow(TableLayoutPanel3, Label2, ComboBox2)

        ' The documents table has a fourth column for the Export buttons.
        TableLayoutPanel8.ColumnCount = 4
        TableLayoutPanel8.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 70))
        TableLayoutPanel8.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 70))
        ViewRow(TableLayoutPanel8, Label53, ResumeNameTxt, BTNRESUMEIMPORT, BTNRESUMEEXPORT)
        ViewRow(TableLayoutPanel8, Label51, Proof1NameTxt, BTNPROOF1IMPORT, BTNPROOF1EXPORT)
        ViewRow(TableLayoutPanel8, Label50, Proof2Nametxt, BTNPROOF2IMPORT, BTNPROOF2EXPORT)
        ViewRow(TableLayoutPanel8, Label43)
        TableLayoutPanel8.SetColumnSpan(Label43, 4)

        For Each Btn As Button In New Button() {BTNNEW, BTNEDIT, BTNSave, BTNDELETE, BTNCANCEL}
            TableLayoutPanel2.RowCount += 1
            TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 34))
            Btn.TabIndex = TableLayoutPanel2.Controls.Count
            TableLayoutPanel2.Controls.Add(Btn, 0, TableLayoutPanel2.RowCount - 1)
        Next

        ' Each box holds its table(s) under the caption; the boxes stack in two columns.
        ViewBox(GroupBox1, TableLayoutPanel1)
        ViewBox(GroupBox10, TableLayoutPanel4)
        GroupBox10.Top = GroupBox1.Bottom + 6
        ViewBox(GroupBox7, TableLayoutPanel7, TableLayoutPanel3)
        ViewBox(GroupBox2, TableLayoutPanel8)
        GroupBox2.Top = GroupBox7.Bottom + 6
        Panel21.Controls.AddRange(New Control() {GroupBox1, GroupBox10, GroupBox7, GroupBox2})

        Panel7.Controls.AddRange(New Control() {Label21, TImage, BTNPHOTOEXPORT})
        RPanel.Controls.AddRange(New Control() {tdgv, BTN_Image, Button1})
        RightPanel.Controls.AddRange(New Control() {Panel7, TableLayoutPanel2, RPanel})

        Label92.Location = New Point(10, 12)
        Label90.Location = New Point(140, 12)
        PartyTypeTxt.Location = New Point(210, 9) : PartyTypeTxt.Size = New Size(170, 22)
        Label91.Location = New Point(400, 12)
        UserTypeTxt.Location = New Point(465, 9) : UserTypeTxt.Size = New Size(140, 22)
        Panel6.Controls.AddRange(New Control() {Label92, IDTxt, Label90, PartyTypeTxt, Label91, UserTypeTxt})

        ' Panel21 is added first so that it fills what the header and the right panel leave.
        Controls.Add(Panel21)
        Controls.Add(RightPanel)
        Controls.Add(Panel6)

        Name = "ACCOUNT_INFO"
        Text = "ACCOUNT INFO"
        ClientSize = New Size(1100, 600)
        StartPosition = FormStartPosition.CenterParent
        KeyPreview = True
    End Sub

    ''' <summary>A caption label, sized to its text.</summary>
    Friend Shared Function ViewCaption(ByVal Name As String, ByVal Text As String) As Label
        ' AutoSize also tells ViewRow to leave a caption at its text width instead of stretching
        ' it across the cell.
        Return New Label With {.Name = Name, .Text = Text, .AutoSize = True, .Anchor = AnchorStyles.Left}
    End Function

    ''' <summary>A label that shows a value (starting empty), framed like a read-only box.</summary>
    Friend Shared Function ViewValue(ByVal Name As String) As Label
        Return New Label With {.Name = Name, .Text = "", .BorderStyle = Windows.Forms.BorderStyle.FixedSingle, .TextAlign = ContentAlignment.MiddleLeft, .AutoEllipsis = True, .Height = 22}
    End Function

    ''' <summary>
    ''' A table of caption/field pairs, Width wide: each caption column is as wide as given, the field
    ''' columns share the rest (one pair per row for one width, two pairs for two widths).
    ''' </summary>
    Friend Shared Function ViewTable(ByVal Name As String, ByVal Width As Integer, ByVal ParamArray CaptionWidths() As Integer) As TableLayoutPanel
        ' Each caption width adds two columns. For example, ViewTable(name, 438, 105, 105) gives
        ' two fixed 105-pixel caption columns and two 50% field columns sharing the 228 pixels
        ' left.
        Dim Table As New TableLayoutPanel With {.Name = Name, .Width = Width, .ColumnCount = CaptionWidths.Length * 2}
        For Each CaptionWidth As Integer In CaptionWidths
            Table.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, CaptionWidth))
            Table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F / CaptionWidths.Length))
        Next
        Return Table
    End Function

    ''' <summary>Adds a row to Table with Cells in its columns; fields stretch across their column.</summary>
    Friend Shared Sub ViewRow(ByVal Table As TableLayoutPanel, ByVal ParamArray Cells() As Control)
        Table.RowCount += 1
        Table.RowStyles.Add(New RowStyle(SizeType.Absolute, ViewRowHeight))
        ' The height is kept current on every row because ViewBox reads Table.Height, so all rows
        ' must be added before the table's box is laid out.
        Table.Height = Table.RowCount * ViewRowHeight
        For Column As Integer = 0 To Cells.Length - 1
            Dim Cell As Control = Cells(Column)
            ' Text boxes, combos, buttons and the framed value labels, which are not AutoSize, get
            ' both side anchors and fill their cell.
            If Not (TypeOf Cell Is Label AndAlso Cell.AutoSize) Then Cell.Anchor = AnchorStyles.Left Or AnchorStyles.Right
            Cell.Margin = New Padding(3, 2, 3, 2)
            ' TabIndex follows the order of adding, so Tab moves across a row and then down.
            Cell.TabIndex = Table.Controls.Count
            Table.Controls.Add(Cell, Column, Table.RowCount - 1)
        Next
    End Sub

    ''' <summary>Puts the tables one under another inside Box and makes Box as tall as they are.</summary>
    Friend Shared Sub ViewBox(ByVal Box As GroupBox, ByVal ParamArray Tables() As TableLayoutPanel)
        ' The first table starts 20 pixels down, below the box caption. Party Details ends up 20 +
        ' 196 + 6 = 222 pixels tall.
        Dim Top As Integer = 20
        For Each Table As TableLayoutPanel In Tables
            Table.Location = New Point(6, Top)
            Table.TabIndex = Box.Controls.Count
            Box.Controls.Add(Table)
            Top += Table.Height
        Next
        Box.Height = Top + 6
    End Sub
End Class
