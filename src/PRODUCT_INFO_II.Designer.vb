Partial Class PRODUCT_INFO_II
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PRODUCT_INFO_II))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Grid_Save_Template = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.GroupNameTxt = New System.Windows.Forms.Button()
        Me.IDTxt = New System.Windows.Forms.Button()
        Me.BTNNEW = New System.Windows.Forms.Button()
        Me.BTNSave = New System.Windows.Forms.Button()
        Me.BTNEDIT = New System.Windows.Forms.Button()
        Me.BTNDELETE = New System.Windows.Forms.Button()
        Me.BTNCANCEL = New System.Windows.Forms.Button()
        Me.RightPanel = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BenefitNametxt = New System.Windows.Forms.ComboBox()
        Me.LocationTxt = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DescriptionTxt = New gartaza.Tamiltxt()
        Me.DefaultqtyTxt = New System.Windows.Forms.TextBox()
        Me.PackageTxt = New System.Windows.Forms.TextBox()
        Me.SupplierTxt = New System.Windows.Forms.TextBox()
        Me.BatchPrefixTxt = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ShortNameTxt = New System.Windows.Forms.TextBox()
        Me.NameTxt = New System.Windows.Forms.TextBox()
        Me.BarcodeTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TaxTxt = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Defaultunittxt = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dgvsearch = New System.Windows.Forms.DataGridView()
        Me.SearchTXT = New System.Windows.Forms.TextBox()
        Me.DGV = New gartaza.MyDGVSearch()
        Me.UNITTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UNIT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PURCHASERATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MARGINRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MARGINAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DISCOUNTRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DISCOUNTAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALESRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALESRATE1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALESRATE2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALESRATE3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRPRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FREEPRODUCT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FREEPRODUCTQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COMMENTS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.TImage = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.weightscalechk = New System.Windows.Forms.CheckBox()
        Me.inclratechk = New System.Windows.Forms.CheckBox()
        Me.ExpiryDateCHK = New System.Windows.Forms.CheckBox()
        Me.AutoBatchCHK = New System.Windows.Forms.CheckBox()
        Me.BatchChk = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.RightPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvsearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.TImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Grid_Save_Template})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(181, 26)
        '
        'Grid_Save_Template
        '
        Me.Grid_Save_Template.Name = "Grid_Save_Template"
        Me.Grid_Save_Template.Size = New System.Drawing.Size(180, 22)
        Me.Grid_Save_Template.Text = "Grid_Save_Template"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(108, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(208, 24)
        Me.ComboBox1.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Benefit Name"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(108, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(208, 24)
        Me.ComboBox2.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 16)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Location"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.mnu_back
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel6.Controls.Add(Me.GroupNameTxt)
        Me.Panel6.Controls.Add(Me.IDTxt)
        Me.Panel6.Controls.Add(Me.BTNNEW)
        Me.Panel6.Controls.Add(Me.BTNSave)
        Me.Panel6.Controls.Add(Me.BTNEDIT)
        Me.Panel6.Controls.Add(Me.BTNDELETE)
        Me.Panel6.Controls.Add(Me.BTNCANCEL)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.ForeColor = System.Drawing.Color.Blue
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(771, 38)
        Me.Panel6.TabIndex = 35
        '
        'GroupNameTxt
        '
        Me.GroupNameTxt.AutoSize = True
        Me.GroupNameTxt.BackColor = System.Drawing.Color.Transparent
        Me.GroupNameTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupNameTxt.FlatAppearance.BorderColor = System.Drawing.Color.SeaShell
        Me.GroupNameTxt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupNameTxt.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupNameTxt.ForeColor = System.Drawing.Color.Black
        Me.GroupNameTxt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.GroupNameTxt.Location = New System.Drawing.Point(62, 0)
        Me.GroupNameTxt.Name = "GroupNameTxt"
        Me.GroupNameTxt.Size = New System.Drawing.Size(382, 38)
        Me.GroupNameTxt.TabIndex = 13
        Me.GroupNameTxt.Text = "Group"
        Me.GroupNameTxt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.GroupNameTxt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.GroupNameTxt.UseVisualStyleBackColor = False
        '
        'IDTxt
        '
        Me.IDTxt.AutoSize = True
        Me.IDTxt.BackColor = System.Drawing.Color.Transparent
        Me.IDTxt.Dock = System.Windows.Forms.DockStyle.Left
        Me.IDTxt.FlatAppearance.BorderColor = System.Drawing.Color.SeaShell
        Me.IDTxt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IDTxt.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IDTxt.ForeColor = System.Drawing.Color.Black
        Me.IDTxt.Image = My.Resources.Resources.success
        Me.IDTxt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.IDTxt.Location = New System.Drawing.Point(0, 0)
        Me.IDTxt.Name = "IDTxt"
        Me.IDTxt.Size = New System.Drawing.Size(62, 38)
        Me.IDTxt.TabIndex = 12
        Me.IDTxt.Text = "ID"
        Me.IDTxt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.IDTxt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.IDTxt.UseVisualStyleBackColor = False
        '
        'BTNNEW
        '
        Me.BTNNEW.AutoSize = True
        Me.BTNNEW.BackColor = System.Drawing.Color.Transparent
        Me.BTNNEW.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNNEW.FlatAppearance.BorderColor = System.Drawing.Color.SeaShell
        Me.BTNNEW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNNEW.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNNEW.ForeColor = System.Drawing.Color.Black
        Me.BTNNEW.Image = My.Resources.Resources.success
        Me.BTNNEW.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNNEW.Location = New System.Drawing.Point(444, 0)
        Me.BTNNEW.Name = "BTNNEW"
        Me.BTNNEW.Size = New System.Drawing.Size(62, 38)
        Me.BTNNEW.TabIndex = 11
        Me.BTNNEW.Text = "New"
        Me.BTNNEW.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTNNEW.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTNNEW.UseVisualStyleBackColor = False
        '
        'BTNSave
        '
        Me.BTNSave.AutoSize = True
        Me.BTNSave.BackColor = System.Drawing.Color.Transparent
        Me.BTNSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNSave.FlatAppearance.BorderColor = System.Drawing.Color.SeaShell
        Me.BTNSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNSave.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSave.ForeColor = System.Drawing.Color.Black
        Me.BTNSave.Image = My.Resources.Resources.success
        Me.BTNSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNSave.Location = New System.Drawing.Point(506, 0)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(61, 38)
        Me.BTNSave.TabIndex = 10
        Me.BTNSave.Text = "Save"
        Me.BTNSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTNSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTNSave.UseVisualStyleBackColor = False
        '
        'BTNEDIT
        '
        Me.BTNEDIT.AutoSize = True
        Me.BTNEDIT.BackColor = System.Drawing.Color.Transparent
        Me.BTNEDIT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNEDIT.FlatAppearance.BorderColor = System.Drawing.Color.SeaShell
        Me.BTNEDIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNEDIT.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNEDIT.ForeColor = System.Drawing.Color.Black
        Me.BTNEDIT.Image = My.Resources.Resources.success
        Me.BTNEDIT.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNEDIT.Location = New System.Drawing.Point(567, 0)
        Me.BTNEDIT.Name = "BTNEDIT"
        Me.BTNEDIT.Size = New System.Drawing.Size(59, 38)
        Me.BTNEDIT.TabIndex = 9
        Me.BTNEDIT.Text = "Edit"
        Me.BTNEDIT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTNEDIT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTNEDIT.UseVisualStyleBackColor = False
        '
        'BTNDELETE
        '
        Me.BTNDELETE.AutoSize = True
        Me.BTNDELETE.BackColor = System.Drawing.Color.Transparent
        Me.BTNDELETE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNDELETE.FlatAppearance.BorderColor = System.Drawing.Color.SeaShell
        Me.BTNDELETE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNDELETE.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNDELETE.ForeColor = System.Drawing.Color.Black
        Me.BTNDELETE.Image = My.Resources.Resources.success
        Me.BTNDELETE.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNDELETE.Location = New System.Drawing.Point(626, 0)
        Me.BTNDELETE.Name = "BTNDELETE"
        Me.BTNDELETE.Size = New System.Drawing.Size(72, 38)
        Me.BTNDELETE.TabIndex = 8
        Me.BTNDELETE.Text = "Delete"
        Me.BTNDELETE.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTNDELETE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTNDELETE.UseVisualStyleBackColor = False
        '
        'BTNCANCEL
        '
        Me.BTNCANCEL.AutoSize = True
        Me.BTNCANCEL.BackColor = System.Drawing.Color.Transparent
        Me.BTNCANCEL.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNCANCEL.FlatAppearance.BorderColor = System.Drawing.Color.SeaShell
        Me.BTNCANCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNCANCEL.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNCANCEL.ForeColor = System.Drawing.Color.Black
        Me.BTNCANCEL.Image = My.Resources.Resources.success
        Me.BTNCANCEL.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNCANCEL.Location = New System.Drawing.Point(698, 0)
        Me.BTNCANCEL.Name = "BTNCANCEL"
        Me.BTNCANCEL.Size = New System.Drawing.Size(73, 38)
        Me.BTNCANCEL.TabIndex = 6
        Me.BTNCANCEL.Text = "Cancel"
        Me.BTNCANCEL.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTNCANCEL.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTNCANCEL.UseVisualStyleBackColor = False
        '
        'RightPanel
        '
        Me.RightPanel.BackgroundImage = My.Resources.Resources.mnu_dark
        Me.RightPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RightPanel.Controls.Add(Me.GroupBox1)
        Me.RightPanel.Controls.Add(Me.GroupBox5)
        Me.RightPanel.Controls.Add(Me.GroupBox4)
        Me.RightPanel.Controls.Add(Me.GroupBox3)
        Me.RightPanel.Controls.Add(Me.GroupBox2)
        Me.RightPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RightPanel.Location = New System.Drawing.Point(0, 38)
        Me.RightPanel.Name = "RightPanel"
        Me.RightPanel.Size = New System.Drawing.Size(771, 554)
        Me.RightPanel.TabIndex = 36
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox1.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(388, 214)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(379, 85)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search Information"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.52032!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.47968!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.BenefitNametxt, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LocationTxt, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label10, 0, 1)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(5, 25)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(369, 54)
        Me.TableLayoutPanel5.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 25)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Benefit Name"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BenefitNametxt
        '
        Me.BenefitNametxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BenefitNametxt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BenefitNametxt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BenefitNametxt.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BenefitNametxt.FormattingEnabled = True
        Me.BenefitNametxt.Location = New System.Drawing.Point(122, 3)
        Me.BenefitNametxt.Name = "BenefitNametxt"
        Me.BenefitNametxt.Size = New System.Drawing.Size(244, 26)
        Me.BenefitNametxt.TabIndex = 0
        '
        'LocationTxt
        '
        Me.LocationTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LocationTxt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LocationTxt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LocationTxt.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LocationTxt.FormattingEnabled = True
        Me.LocationTxt.Location = New System.Drawing.Point(122, 30)
        Me.LocationTxt.Name = "LocationTxt"
        Me.LocationTxt.Size = New System.Drawing.Size(244, 26)
        Me.LocationTxt.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 25)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Location"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox5.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.White
        Me.GroupBox5.Location = New System.Drawing.Point(3, 1)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(379, 213)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "General Information"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.52032!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.47968!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label20, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.DescriptionTxt, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.DefaultqtyTxt, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.PackageTxt, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.SupplierTxt, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.BatchPrefixTxt, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Label19, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label25, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label8, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label3, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label12, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Label18, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.ShortNameTxt, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.NameTxt, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.BarcodeTxt, 1, 2)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(5, 23)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 8
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(369, 183)
        Me.TableLayoutPanel4.TabIndex = 6
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Californian FB", 11.25!)
        Me.Label20.Location = New System.Drawing.Point(3, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(102, 22)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "Product"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DescriptionTxt
        '
        Me.DescriptionTxt.BackColor = System.Drawing.SystemColors.Window
        Me.DescriptionTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DescriptionTxt.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold)
        Me.DescriptionTxt.Location = New System.Drawing.Point(122, 69)
        Me.DescriptionTxt.Name = "DescriptionTxt"
        Me.DescriptionTxt.Size = New System.Drawing.Size(244, 25)
        Me.DescriptionTxt.TabIndex = 3
        '
        'DefaultqtyTxt
        '
        Me.DefaultqtyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.DefaultqtyTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DefaultqtyTxt.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold)
        Me.DefaultqtyTxt.Location = New System.Drawing.Point(122, 91)
        Me.DefaultqtyTxt.Name = "DefaultqtyTxt"
        Me.DefaultqtyTxt.Size = New System.Drawing.Size(244, 25)
        Me.DefaultqtyTxt.TabIndex = 4
        '
        'PackageTxt
        '
        Me.PackageTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PackageTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PackageTxt.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold)
        Me.PackageTxt.Location = New System.Drawing.Point(122, 113)
        Me.PackageTxt.Name = "PackageTxt"
        Me.PackageTxt.Size = New System.Drawing.Size(244, 25)
        Me.PackageTxt.TabIndex = 5
        '
        'SupplierTxt
        '
        Me.SupplierTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SupplierTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SupplierTxt.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold)
        Me.SupplierTxt.Location = New System.Drawing.Point(122, 135)
        Me.SupplierTxt.Name = "SupplierTxt"
        Me.SupplierTxt.Size = New System.Drawing.Size(244, 25)
        Me.SupplierTxt.TabIndex = 6
        '
        'BatchPrefixTxt
        '
        Me.BatchPrefixTxt.AutoCompleteCustomSource.AddRange(New String() {"Customer", "Supplier"})
        Me.BatchPrefixTxt.BackColor = System.Drawing.Color.White
        Me.BatchPrefixTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BatchPrefixTxt.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BatchPrefixTxt.Location = New System.Drawing.Point(122, 157)
        Me.BatchPrefixTxt.Name = "BatchPrefixTxt"
        Me.BatchPrefixTxt.ReadOnly = True
        Me.BatchPrefixTxt.Size = New System.Drawing.Size(244, 25)
        Me.BatchPrefixTxt.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Californian FB", 11.25!)
        Me.Label19.Location = New System.Drawing.Point(3, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(113, 22)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Short Name"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Californian FB", 11.25!)
        Me.Label4.Location = New System.Drawing.Point(3, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 22)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Barcode"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Californian FB", 11.25!)
        Me.Label25.Location = New System.Drawing.Point(3, 66)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(113, 22)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "Description"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Californian FB", 11.25!)
        Me.Label8.Location = New System.Drawing.Point(3, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 22)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Default Qty"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Californian FB", 11.25!)
        Me.Label3.Location = New System.Drawing.Point(3, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 22)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Package"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Californian FB", 11.25!)
        Me.Label12.Location = New System.Drawing.Point(3, 132)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 22)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Supplier"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Californian FB", 11.25!)
        Me.Label18.Location = New System.Drawing.Point(3, 154)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(113, 26)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Batch Prefix"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShortNameTxt
        '
        Me.ShortNameTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ShortNameTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ShortNameTxt.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold)
        Me.ShortNameTxt.Location = New System.Drawing.Point(122, 25)
        Me.ShortNameTxt.Name = "ShortNameTxt"
        Me.ShortNameTxt.Size = New System.Drawing.Size(244, 25)
        Me.ShortNameTxt.TabIndex = 1
        '
        'NameTxt
        '
        Me.NameTxt.BackColor = System.Drawing.SystemColors.Window
        Me.NameTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NameTxt.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold)
        Me.NameTxt.Location = New System.Drawing.Point(122, 3)
        Me.NameTxt.Name = "NameTxt"
        Me.NameTxt.Size = New System.Drawing.Size(244, 25)
        Me.NameTxt.TabIndex = 0
        '
        'BarcodeTxt
        '
        Me.BarcodeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.BarcodeTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarcodeTxt.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BarcodeTxt.Location = New System.Drawing.Point(122, 47)
        Me.BarcodeTxt.Name = "BarcodeTxt"
        Me.BarcodeTxt.Size = New System.Drawing.Size(244, 25)
        Me.BarcodeTxt.TabIndex = 2
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox4.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(3, 214)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(379, 86)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Default Information"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.24932!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.75068!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TaxTxt, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Defaultunittxt, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 25)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(369, 54)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 25)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Default Unit"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TaxTxt
        '
        Me.TaxTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TaxTxt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TaxTxt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TaxTxt.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TaxTxt.FormattingEnabled = True
        Me.TaxTxt.Location = New System.Drawing.Point(121, 30)
        Me.TaxTxt.Name = "TaxTxt"
        Me.TaxTxt.Size = New System.Drawing.Size(245, 26)
        Me.TaxTxt.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 25)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Tax"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Defaultunittxt
        '
        Me.Defaultunittxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Defaultunittxt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Defaultunittxt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Defaultunittxt.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Defaultunittxt.FormattingEnabled = True
        Me.Defaultunittxt.Location = New System.Drawing.Point(121, 3)
        Me.Defaultunittxt.Name = "Defaultunittxt"
        Me.Defaultunittxt.Size = New System.Drawing.Size(245, 26)
        Me.Defaultunittxt.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.dgvsearch)
        Me.GroupBox3.Controls.Add(Me.SearchTXT)
        Me.GroupBox3.Controls.Add(Me.DGV)
        Me.GroupBox3.Font = New System.Drawing.Font("Californian FB", 14.25!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(3, 299)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(764, 252)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Price information"
        '
        'dgvsearch
        '
        Me.dgvsearch.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.dgvsearch.AllowUserToAddRows = False
        Me.dgvsearch.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvsearch.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvsearch.ColumnHeadersVisible = False
        Me.dgvsearch.Location = New System.Drawing.Point(54, 59)
        Me.dgvsearch.Name = "dgvsearch"
        Me.dgvsearch.ReadOnly = True
        Me.dgvsearch.RowHeadersVisible = False
        Me.dgvsearch.Size = New System.Drawing.Size(102, 150)
        Me.dgvsearch.TabIndex = 49
        '
        'SearchTXT
        '
        Me.SearchTXT.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SearchTXT.Location = New System.Drawing.Point(3, 220)
        Me.SearchTXT.Name = "SearchTXT"
        Me.SearchTXT.Size = New System.Drawing.Size(758, 29)
        Me.SearchTXT.TabIndex = 48
        Me.SearchTXT.Visible = False
        '
        'DGV
        '
        Me.DGV.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.DGV.AllowUserToAddRows = False
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.LightYellow
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        Me.DGV.BackgroundColor = System.Drawing.Color.LightBlue
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Californian FB", 14.25!)
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.DGV.ColumnHeadersHeight = 33
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.UNITTYPE, Me.UNIT, Me.QTY, Me.PURCHASERATE, Me.MARGINRATE, Me.MARGINAMOUNT, Me.DISCOUNTRATE, Me.DISCOUNTAMOUNT, Me.SALESRATE, Me.SALESRATE1, Me.SALESRATE2, Me.SALESRATE3, Me.MRPRATE, Me.FREEPRODUCT, Me.FREEPRODUCTQTY, Me.COMMENTS})
        Me.DGV.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.GridColor = System.Drawing.Color.SteelBlue
        Me.DGV.Location = New System.Drawing.Point(3, 25)
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.LightCyan
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DGV.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Californian FB", 11.25!)
        Me.DGV.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DGV.RowTemplate.Height = 25
        Me.DGV.Size = New System.Drawing.Size(758, 224)
        Me.DGV.TabIndex = 24
        '
        'UNITTYPE
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.UNITTYPE.DefaultCellStyle = DataGridViewCellStyle1
        Me.UNITTYPE.HeaderText = "TYPE"
        Me.UNITTYPE.Name = "UNITTYPE"
        Me.UNITTYPE.ReadOnly = True
        Me.UNITTYPE.Width = 50
        '
        'UNIT
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.UNIT.DefaultCellStyle = DataGridViewCellStyle2
        Me.UNIT.HeaderText = "UNIT"
        Me.UNIT.Name = "UNIT"
        '
        'QTY
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.QTY.DefaultCellStyle = DataGridViewCellStyle3
        Me.QTY.HeaderText = "QTY"
        Me.QTY.Name = "QTY"
        Me.QTY.Width = 50
        '
        'PURCHASERATE
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.PURCHASERATE.DefaultCellStyle = DataGridViewCellStyle20
        Me.PURCHASERATE.HeaderText = "PRATE"
        Me.PURCHASERATE.Name = "PURCHASERATE"
        Me.PURCHASERATE.Width = 50
        '
        'MARGINRATE
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.MARGINRATE.DefaultCellStyle = DataGridViewCellStyle21
        Me.MARGINRATE.HeaderText = "MAR%"
        Me.MARGINRATE.Name = "MARGINRATE"
        Me.MARGINRATE.Width = 50
        '
        'MARGINAMOUNT
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.MARGINAMOUNT.DefaultCellStyle = DataGridViewCellStyle6
        Me.MARGINAMOUNT.HeaderText = "MAR(RS)"
        Me.MARGINAMOUNT.Name = "MARGINAMOUNT"
        Me.MARGINAMOUNT.Width = 50
        '
        'DISCOUNTRATE
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DISCOUNTRATE.DefaultCellStyle = DataGridViewCellStyle7
        Me.DISCOUNTRATE.HeaderText = "DISC%"
        Me.DISCOUNTRATE.Name = "DISCOUNTRATE"
        Me.DISCOUNTRATE.Width = 50
        '
        'DISCOUNTAMOUNT
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DISCOUNTAMOUNT.DefaultCellStyle = DataGridViewCellStyle8
        Me.DISCOUNTAMOUNT.HeaderText = "DISC(RS)"
        Me.DISCOUNTAMOUNT.Name = "DISCOUNTAMOUNT"
        Me.DISCOUNTAMOUNT.Width = 60
        '
        'SALESRATE
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.SALESRATE.DefaultCellStyle = DataGridViewCellStyle18
        Me.SALESRATE.HeaderText = "SRATE"
        Me.SALESRATE.Name = "SALESRATE"
        Me.SALESRATE.Width = 50
        '
        'SALESRATE1
        '
        Me.SALESRATE1.HeaderText = "SRATE1"
        Me.SALESRATE1.Name = "SALESRATE1"
        '
        'SALESRATE2
        '
        Me.SALESRATE2.HeaderText = "SRATE2"
        Me.SALESRATE2.Name = "SALESRATE2"
        '
        'SALESRATE3
        '
        Me.SALESRATE3.HeaderText = "SRATE3"
        Me.SALESRATE3.Name = "SALESRATE3"
        '
        'MRPRATE
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.MRPRATE.DefaultCellStyle = DataGridViewCellStyle16
        Me.MRPRATE.HeaderText = "MRP"
        Me.MRPRATE.Name = "MRPRATE"
        Me.MRPRATE.Width = 50
        '
        'FREEPRODUCT
        '
        Me.FREEPRODUCT.HeaderText = "FPRODUCT"
        Me.FREEPRODUCT.Name = "FREEPRODUCT"
        '
        'FREEPRODUCTQTY
        '
        Me.FREEPRODUCTQTY.HeaderText = "FPRODUCTQTY"
        Me.FREEPRODUCTQTY.Name = "FREEPRODUCTQTY"
        '
        'COMMENTS
        '
        Me.COMMENTS.HeaderText = "COMMENTS"
        Me.COMMENTS.Name = "COMMENTS"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox2.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(388, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(379, 213)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Conditional Information"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel9, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(5, 25)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(369, 180)
        Me.TableLayoutPanel2.TabIndex = 23
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.TImage)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.ForeColor = System.Drawing.Color.Blue
        Me.Panel9.Location = New System.Drawing.Point(187, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(179, 174)
        Me.Panel9.TabIndex = 22
        '
        'TImage
        '
        Me.TImage.BackColor = System.Drawing.Color.Transparent
        Me.TImage.BackgroundImage = CType(resources.GetObject("TImage.BackgroundImage"), System.Drawing.Image)
        Me.TImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TImage.Location = New System.Drawing.Point(0, 0)
        Me.TImage.Name = "TImage"
        Me.TImage.Size = New System.Drawing.Size(179, 174)
        Me.TImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TImage.TabIndex = 1
        Me.TImage.TabStop = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.weightscalechk, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.inclratechk, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.ExpiryDateCHK, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.AutoBatchCHK, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.BatchChk, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(178, 174)
        Me.TableLayoutPanel3.TabIndex = 23
        '
        'weightscalechk
        '
        Me.weightscalechk.AutoSize = True
        Me.weightscalechk.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.weightscalechk.Location = New System.Drawing.Point(3, 139)
        Me.weightscalechk.Name = "weightscalechk"
        Me.weightscalechk.Size = New System.Drawing.Size(105, 22)
        Me.weightscalechk.TabIndex = 16
        Me.weightscalechk.Text = "Weight Scale"
        Me.weightscalechk.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.weightscalechk.UseVisualStyleBackColor = True
        '
        'inclratechk
        '
        Me.inclratechk.AutoSize = True
        Me.inclratechk.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inclratechk.Location = New System.Drawing.Point(3, 105)
        Me.inclratechk.Name = "inclratechk"
        Me.inclratechk.Size = New System.Drawing.Size(119, 22)
        Me.inclratechk.TabIndex = 0
        Me.inclratechk.Text = "Inclusive of rate"
        Me.inclratechk.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.inclratechk.UseVisualStyleBackColor = True
        '
        'ExpiryDateCHK
        '
        Me.ExpiryDateCHK.AutoSize = True
        Me.ExpiryDateCHK.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpiryDateCHK.Location = New System.Drawing.Point(3, 71)
        Me.ExpiryDateCHK.Name = "ExpiryDateCHK"
        Me.ExpiryDateCHK.Size = New System.Drawing.Size(94, 22)
        Me.ExpiryDateCHK.TabIndex = 16
        Me.ExpiryDateCHK.Text = "Expirydate"
        Me.ExpiryDateCHK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ExpiryDateCHK.UseVisualStyleBackColor = True
        '
        'AutoBatchCHK
        '
        Me.AutoBatchCHK.AutoSize = True
        Me.AutoBatchCHK.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoBatchCHK.Location = New System.Drawing.Point(3, 37)
        Me.AutoBatchCHK.Name = "AutoBatchCHK"
        Me.AutoBatchCHK.Size = New System.Drawing.Size(89, 22)
        Me.AutoBatchCHK.TabIndex = 16
        Me.AutoBatchCHK.Text = "Autobatch"
        Me.AutoBatchCHK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.AutoBatchCHK.UseVisualStyleBackColor = True
        '
        'BatchChk
        '
        Me.BatchChk.AutoSize = True
        Me.BatchChk.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BatchChk.Location = New System.Drawing.Point(3, 3)
        Me.BatchChk.Name = "BatchChk"
        Me.BatchChk.Size = New System.Drawing.Size(110, 22)
        Me.BatchChk.TabIndex = 16
        Me.BatchChk.Text = "Batch product"
        Me.BatchChk.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BatchChk.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "UNIT"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "QTY"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "BASEUNIT"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "UNITQTY"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "PRATE"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "MAR%"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "MAR(RS)"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "DISC"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "SRATE"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'PRODUCT_INFO_II
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(771, 592)
        Me.Controls.Add(Me.RightPanel)
        Me.Controls.Add(Me.Panel6)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PRODUCT_INFO_II"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.RightPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dgvsearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.TImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
