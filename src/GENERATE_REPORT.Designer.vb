Partial Class GENERATE_REPORT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GENERATE_REPORT))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ConfigPanel = New System.Windows.Forms.Panel
        Me.BodyPanel = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.MoveUp = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MoveDown = New System.Windows.Forms.ToolStripButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Tree_View = New System.Windows.Forms.TreeView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CField = New System.Windows.Forms.ComboBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TPFIELD = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.LOrderList = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.TORDERBY = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Panel60 = New System.Windows.Forms.Panel
        Me.LGroupList = New System.Windows.Forms.Label
        Me.Panel64 = New System.Windows.Forms.Panel
        Me.TGROUPBY = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.SFIELD2 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.RFIELD2 = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.MTABLE2 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Panel65 = New System.Windows.Forms.Panel
        Me.TNOOFDECIMAL = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Panel66 = New System.Windows.Forms.Panel
        Me.TDATEFORMAT = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel67 = New System.Windows.Forms.Panel
        Me.TCOLUMNTYPE = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.CKWRAP = New System.Windows.Forms.CheckBox
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.CHKRemoveChar = New System.Windows.Forms.CheckBox
        Me.Panel52 = New System.Windows.Forms.Panel
        Me.CKTOTAL = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.TSpecilafield = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.CKHide = New System.Windows.Forms.CheckBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Panel38 = New System.Windows.Forms.Panel
        Me.TAGGREGATE = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel33 = New System.Windows.Forms.Panel
        Me.SFIELD3 = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.RFIELD3 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Panel35 = New System.Windows.Forms.Panel
        Me.MTABLE3 = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.SFIELD1 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.RFIELD1 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.MTABLE1 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.SFIELD = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.RFIELD = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.MTABLE = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.TFIELDNAME = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.BTNGet = New System.Windows.Forms.Button
        Me.TTableName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.THeaderText = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TPSTYLE = New System.Windows.Forms.TabPage
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.LCondition = New System.Windows.Forms.TextBox
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.TSCSAVE = New System.Windows.Forms.Button
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.CKRepairTotal = New System.Windows.Forms.CheckBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.TFORMULAEXPRESSION = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.TFORMULATYPE = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.CKFORMULA = New System.Windows.Forms.CheckBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Panel68 = New System.Windows.Forms.Panel
        Me.TFOODERTEXT = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Panel69 = New System.Windows.Forms.Panel
        Me.TWidth = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Panel70 = New System.Windows.Forms.Panel
        Me.TALIGN = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.BTNForeColor = New System.Windows.Forms.Button
        Me.TFORECOLOR = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.BTNBackColor = New System.Windows.Forms.Button
        Me.TBACKCOLOR = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.BTNFont = New System.Windows.Forms.Button
        Me.TFONT = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Panel74 = New System.Windows.Forms.Panel
        Me.TREPLACE = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Panel71 = New System.Windows.Forms.Panel
        Me.TFIND = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Panel72 = New System.Windows.Forms.Panel
        Me.TSUFFIX = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Panel73 = New System.Windows.Forms.Panel
        Me.TPREFIX = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.TPDIALOG = New System.Windows.Forms.TabPage
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.DGrid = New gartaza.MyDataGridView
        Me.Dialogfieldname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Dialogquery = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Dialoglabel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Dialogvisiblity = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.Label23 = New System.Windows.Forms.Label
        Me.btnDialogsave = New System.Windows.Forms.Button
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.LMASTERTABLE = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.MASTER = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.LBaseTable = New System.Windows.Forms.Label
        Me.BASE = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.TSTSAVE = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.TPSAVE = New System.Windows.Forms.TabPage
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.pnlMquery = New System.Windows.Forms.Panel
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.ManualQueryTxt = New System.Windows.Forms.TextBox
        Me.pnlLquery = New System.Windows.Forms.Panel
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.Ledgerquerytxt = New System.Windows.Forms.TextBox
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.BTN_ManualQueryGenerate = New System.Windows.Forms.Button
        Me.CBOManual = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TPPRINT = New System.Windows.Forms.TabPage
        Me.Panel58 = New System.Windows.Forms.Panel
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.PRINTGRID = New System.Windows.Forms.DataGridView
        Me.POrder = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PHeaderText = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PFont = New System.Windows.Forms.DataGridViewButtonColumn
        Me.PFORECOLOR = New System.Windows.Forms.DataGridViewButtonColumn
        Me.PBACKCOLOR = New System.Windows.Forms.DataGridViewButtonColumn
        Me.PAlign = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PHeight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PShowIn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PDisplay = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.PRI_CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BTN_PrintGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.BTN_Print_Save = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel43 = New System.Windows.Forms.Panel
        Me.Label32 = New System.Windows.Forms.Label
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.BTN_PRINTSAVE = New System.Windows.Forms.Button
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel44 = New System.Windows.Forms.Panel
        Me.Label38 = New System.Windows.Forms.Label
        Me.HeaderPanel = New System.Windows.Forms.Panel
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.TSNew = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TSEdit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TSSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.TSDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.BTNGENERATE = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.txtReportID = New System.Windows.Forms.ToolStripLabel
        Me.BTNExport = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.CON_CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BTN_ConditionGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ConfigPanel.SuspendLayout()
        Me.BodyPanel.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TPFIELD.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TPSTYLE.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.TPDIALOG.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        CType(Me.DGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel40.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.TPSAVE.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.pnlMquery.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.pnlLquery.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.TPPRINT.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.PRINTGRID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PRI_CMS.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.HeaderPanel.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.CON_CMS.SuspendLayout()
        Me.SuspendLayout()
        '
        'ConfigPanel
        '
        Me.ConfigPanel.Controls.Add(Me.BodyPanel)
        Me.ConfigPanel.Controls.Add(Me.HeaderPanel)
        Me.ConfigPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigPanel.Location = New System.Drawing.Point(0, 0)
        Me.ConfigPanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ConfigPanel.Name = "ConfigPanel"
        Me.ConfigPanel.Size = New System.Drawing.Size(967, 746)
        Me.ConfigPanel.TabIndex = 1
        '
        'BodyPanel
        '
        Me.BodyPanel.Controls.Add(Me.SplitContainer1)
        Me.BodyPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BodyPanel.Location = New System.Drawing.Point(0, 37)
        Me.BodyPanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BodyPanel.Name = "BodyPanel"
        Me.BodyPanel.Size = New System.Drawing.Size(967, 709)
        Me.BodyPanel.TabIndex = 1
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(967, 709)
        Me.SplitContainer1.SplitterDistance = 177
        Me.SplitContainer1.SplitterWidth = 6
        Me.SplitContainer1.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ToolStrip1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 671)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(177, 38)
        Me.Panel3.TabIndex = 2
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.NavajoWhite
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveUp, Me.ToolStripSeparator1, Me.MoveDown})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(177, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'MoveUp
        '
        Me.MoveUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MoveUp.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MoveUp.ForeColor = System.Drawing.Color.Blue
        Me.MoveUp.Image = CType(resources.GetObject("MoveUp.Image"), System.Drawing.Image)
        Me.MoveUp.ImageTransparentColor = System.Drawing.Color.MediumAquamarine
        Me.MoveUp.Name = "MoveUp"
        Me.MoveUp.Size = New System.Drawing.Size(104, 22)
        Me.MoveUp.Text = "Move Up             "
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'MoveDown
        '
        Me.MoveDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MoveDown.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MoveDown.ForeColor = System.Drawing.Color.Blue
        Me.MoveDown.Image = CType(resources.GetObject("MoveDown.Image"), System.Drawing.Image)
        Me.MoveDown.ImageTransparentColor = System.Drawing.Color.MediumAquamarine
        Me.MoveDown.Name = "MoveDown"
        Me.MoveDown.Size = New System.Drawing.Size(82, 19)
        Me.MoveDown.Text = "Move Down"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Tree_View)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 33)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(177, 676)
        Me.Panel2.TabIndex = 1
        '
        'Tree_View
        '
        Me.Tree_View.BackColor = System.Drawing.Color.Cornsilk
        Me.Tree_View.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tree_View.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tree_View.ForeColor = System.Drawing.Color.Black
        Me.Tree_View.Location = New System.Drawing.Point(0, 0)
        Me.Tree_View.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Tree_View.Name = "Tree_View"
        Me.Tree_View.Size = New System.Drawing.Size(177, 676)
        Me.Tree_View.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CField)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(177, 33)
        Me.Panel1.TabIndex = 0
        '
        'CField
        '
        Me.CField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CField.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CField.FormattingEnabled = True
        Me.CField.Location = New System.Drawing.Point(0, 0)
        Me.CField.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CField.Name = "CField"
        Me.CField.Size = New System.Drawing.Size(177, 27)
        Me.CField.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TPFIELD)
        Me.TabControl1.Controls.Add(Me.TPSTYLE)
        Me.TabControl1.Controls.Add(Me.TPDIALOG)
        Me.TabControl1.Controls.Add(Me.TPSAVE)
        Me.TabControl1.Controls.Add(Me.TPPRINT)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(784, 709)
        Me.TabControl1.TabIndex = 0
        '
        'TPFIELD
        '
        Me.TPFIELD.BackColor = System.Drawing.Color.NavajoWhite
        Me.TPFIELD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TPFIELD.Controls.Add(Me.GroupBox8)
        Me.TPFIELD.Controls.Add(Me.GroupBox7)
        Me.TPFIELD.Controls.Add(Me.GroupBox4)
        Me.TPFIELD.Controls.Add(Me.GroupBox10)
        Me.TPFIELD.Controls.Add(Me.GroupBox9)
        Me.TPFIELD.Controls.Add(Me.GroupBox6)
        Me.TPFIELD.Controls.Add(Me.GroupBox5)
        Me.TPFIELD.Controls.Add(Me.GroupBox3)
        Me.TPFIELD.Controls.Add(Me.GroupBox2)
        Me.TPFIELD.Controls.Add(Me.GroupBox1)
        Me.TPFIELD.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TPFIELD.Location = New System.Drawing.Point(4, 31)
        Me.TPFIELD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TPFIELD.Name = "TPFIELD"
        Me.TPFIELD.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TPFIELD.Size = New System.Drawing.Size(776, 674)
        Me.TPFIELD.TabIndex = 0
        Me.TPFIELD.Text = "Field"
        Me.TPFIELD.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel24)
        Me.GroupBox8.Controls.Add(Me.Panel25)
        Me.GroupBox8.Location = New System.Drawing.Point(392, 458)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox8.Size = New System.Drawing.Size(379, 105)
        Me.GroupBox8.TabIndex = 54
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "ORDER BY"
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.LOrderList)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel24.Location = New System.Drawing.Point(1, 48)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(377, 54)
        Me.Panel24.TabIndex = 46
        '
        'LOrderList
        '
        Me.LOrderList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LOrderList.Enabled = False
        Me.LOrderList.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.LOrderList.ForeColor = System.Drawing.Color.Blue
        Me.LOrderList.Location = New System.Drawing.Point(0, 0)
        Me.LOrderList.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOrderList.Name = "LOrderList"
        Me.LOrderList.Size = New System.Drawing.Size(377, 54)
        Me.LOrderList.TabIndex = 2
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.TORDERBY)
        Me.Panel25.Controls.Add(Me.Label5)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel25.Location = New System.Drawing.Point(1, 20)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(377, 28)
        Me.Panel25.TabIndex = 44
        '
        'TORDERBY
        '
        Me.TORDERBY.BackColor = System.Drawing.Color.Cornsilk
        Me.TORDERBY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TORDERBY.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TORDERBY.Location = New System.Drawing.Point(102, 0)
        Me.TORDERBY.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TORDERBY.Name = "TORDERBY"
        Me.TORDERBY.Size = New System.Drawing.Size(275, 26)
        Me.TORDERBY.TabIndex = 42
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 28)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Order By"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel60)
        Me.GroupBox7.Controls.Add(Me.Panel64)
        Me.GroupBox7.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 458)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox7.Size = New System.Drawing.Size(379, 105)
        Me.GroupBox7.TabIndex = 53
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "GROUP BY"
        '
        'Panel60
        '
        Me.Panel60.Controls.Add(Me.LGroupList)
        Me.Panel60.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel60.Location = New System.Drawing.Point(1, 48)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(377, 54)
        Me.Panel60.TabIndex = 46
        '
        'LGroupList
        '
        Me.LGroupList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LGroupList.Enabled = False
        Me.LGroupList.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.LGroupList.ForeColor = System.Drawing.Color.Blue
        Me.LGroupList.Location = New System.Drawing.Point(0, 0)
        Me.LGroupList.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LGroupList.Name = "LGroupList"
        Me.LGroupList.Size = New System.Drawing.Size(377, 54)
        Me.LGroupList.TabIndex = 2
        '
        'Panel64
        '
        Me.Panel64.Controls.Add(Me.TGROUPBY)
        Me.Panel64.Controls.Add(Me.Label36)
        Me.Panel64.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel64.Location = New System.Drawing.Point(1, 20)
        Me.Panel64.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(377, 28)
        Me.Panel64.TabIndex = 44
        '
        'TGROUPBY
        '
        Me.TGROUPBY.BackColor = System.Drawing.Color.Cornsilk
        Me.TGROUPBY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TGROUPBY.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TGROUPBY.Location = New System.Drawing.Point(102, 0)
        Me.TGROUPBY.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TGROUPBY.Name = "TGROUPBY"
        Me.TGROUPBY.Size = New System.Drawing.Size(275, 26)
        Me.TGROUPBY.TabIndex = 3
        '
        'Label36
        '
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label36.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(102, 28)
        Me.Label36.TabIndex = 41
        Me.Label36.Text = "Group By"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel19)
        Me.GroupBox4.Controls.Add(Me.Panel20)
        Me.GroupBox4.Controls.Add(Me.Panel8)
        Me.GroupBox4.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.GroupBox4.Location = New System.Drawing.Point(392, 120)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox4.Size = New System.Drawing.Size(379, 105)
        Me.GroupBox4.TabIndex = 50
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "MASTER II"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.SFIELD2)
        Me.Panel19.Controls.Add(Me.Label16)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel19.Location = New System.Drawing.Point(1, 76)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(377, 28)
        Me.Panel19.TabIndex = 47
        '
        'SFIELD2
        '
        Me.SFIELD2.BackColor = System.Drawing.Color.Cornsilk
        Me.SFIELD2.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.SFIELD2.ForeColor = System.Drawing.Color.Black
        Me.SFIELD2.FormattingEnabled = True
        Me.SFIELD2.Location = New System.Drawing.Point(102, 0)
        Me.SFIELD2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SFIELD2.Name = "SFIELD2"
        Me.SFIELD2.Size = New System.Drawing.Size(275, 27)
        Me.SFIELD2.TabIndex = 43
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label16.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(103, 28)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "Show"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.RFIELD2)
        Me.Panel20.Controls.Add(Me.Label17)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel20.Location = New System.Drawing.Point(1, 48)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(377, 28)
        Me.Panel20.TabIndex = 46
        '
        'RFIELD2
        '
        Me.RFIELD2.BackColor = System.Drawing.Color.Cornsilk
        Me.RFIELD2.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.RFIELD2.ForeColor = System.Drawing.Color.Black
        Me.RFIELD2.FormattingEnabled = True
        Me.RFIELD2.Location = New System.Drawing.Point(102, 0)
        Me.RFIELD2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RFIELD2.Name = "RFIELD2"
        Me.RFIELD2.Size = New System.Drawing.Size(275, 27)
        Me.RFIELD2.TabIndex = 43
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label17.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(103, 28)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "Field"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.MTABLE2)
        Me.Panel8.Controls.Add(Me.Label18)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(1, 20)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(377, 28)
        Me.Panel8.TabIndex = 44
        '
        'MTABLE2
        '
        Me.MTABLE2.BackColor = System.Drawing.Color.Cornsilk
        Me.MTABLE2.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.MTABLE2.ForeColor = System.Drawing.Color.Black
        Me.MTABLE2.FormattingEnabled = True
        Me.MTABLE2.Location = New System.Drawing.Point(102, 0)
        Me.MTABLE2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MTABLE2.Name = "MTABLE2"
        Me.MTABLE2.Size = New System.Drawing.Size(275, 27)
        Me.MTABLE2.TabIndex = 43
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(103, 28)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Master"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Panel65)
        Me.GroupBox10.Controls.Add(Me.Panel66)
        Me.GroupBox10.Controls.Add(Me.Panel67)
        Me.GroupBox10.Location = New System.Drawing.Point(392, 230)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox10.Size = New System.Drawing.Size(379, 105)
        Me.GroupBox10.TabIndex = 56
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "TYPE"
        '
        'Panel65
        '
        Me.Panel65.Controls.Add(Me.TNOOFDECIMAL)
        Me.Panel65.Controls.Add(Me.Label28)
        Me.Panel65.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel65.Location = New System.Drawing.Point(1, 76)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(377, 28)
        Me.Panel65.TabIndex = 47
        '
        'TNOOFDECIMAL
        '
        Me.TNOOFDECIMAL.BackColor = System.Drawing.Color.Cornsilk
        Me.TNOOFDECIMAL.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TNOOFDECIMAL.Location = New System.Drawing.Point(102, 0)
        Me.TNOOFDECIMAL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TNOOFDECIMAL.Name = "TNOOFDECIMAL"
        Me.TNOOFDECIMAL.Size = New System.Drawing.Size(275, 26)
        Me.TNOOFDECIMAL.TabIndex = 43
        '
        'Label28
        '
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label28.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(0, 0)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(103, 28)
        Me.Label28.TabIndex = 42
        Me.Label28.Text = "No Of Decimal"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel66
        '
        Me.Panel66.Controls.Add(Me.TDATEFORMAT)
        Me.Panel66.Controls.Add(Me.Label25)
        Me.Panel66.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel66.Location = New System.Drawing.Point(1, 48)
        Me.Panel66.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(377, 28)
        Me.Panel66.TabIndex = 46
        '
        'TDATEFORMAT
        '
        Me.TDATEFORMAT.BackColor = System.Drawing.Color.Cornsilk
        Me.TDATEFORMAT.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TDATEFORMAT.FormattingEnabled = True
        Me.TDATEFORMAT.Items.AddRange(New Object() {"(0).MMM dd yyyy hh:mmtt", "(1).MM/dd/yyyy", "(2).yy.MM.dd", "(3).dd/MM/yyyy", "(4).dd.MM.yy", "(5).dd/MM/yyyy", "(6).dd-MMM-yy", "(8).hh.mm.ss", "(9).MMM dd yyyy hh:mm:ss", "(11).yy/MM/dd", "(12).yyMMdd", "(13).MM/dd/yyyy hh:mm", "(14).hh:mm:ss:msec", "(102).yyyy.MM.dd", "(104).dd.MM.yyyy", "(109).MMM dd yyyy hh:mm:ss", "(112).yyyyMMdd", "(126).yyyy-MM-ddThh:mm:ss"})
        Me.TDATEFORMAT.Location = New System.Drawing.Point(102, 0)
        Me.TDATEFORMAT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TDATEFORMAT.Name = "TDATEFORMAT"
        Me.TDATEFORMAT.Size = New System.Drawing.Size(275, 27)
        Me.TDATEFORMAT.TabIndex = 43
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label25.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(0, 0)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(103, 28)
        Me.Label25.TabIndex = 42
        Me.Label25.Text = "Date Format"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel67
        '
        Me.Panel67.Controls.Add(Me.TCOLUMNTYPE)
        Me.Panel67.Controls.Add(Me.Label3)
        Me.Panel67.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel67.Location = New System.Drawing.Point(1, 20)
        Me.Panel67.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(377, 28)
        Me.Panel67.TabIndex = 44
        '
        'TCOLUMNTYPE
        '
        Me.TCOLUMNTYPE.BackColor = System.Drawing.Color.Cornsilk
        Me.TCOLUMNTYPE.Enabled = False
        Me.TCOLUMNTYPE.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TCOLUMNTYPE.FormattingEnabled = True
        Me.TCOLUMNTYPE.Items.AddRange(New Object() {"TEXT", "NUMBER", "DATE"})
        Me.TCOLUMNTYPE.Location = New System.Drawing.Point(102, 0)
        Me.TCOLUMNTYPE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TCOLUMNTYPE.Name = "TCOLUMNTYPE"
        Me.TCOLUMNTYPE.Size = New System.Drawing.Size(275, 27)
        Me.TCOLUMNTYPE.TabIndex = 43
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 28)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Type"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel26)
        Me.GroupBox9.Controls.Add(Me.Panel27)
        Me.GroupBox9.Controls.Add(Me.Panel52)
        Me.GroupBox9.Location = New System.Drawing.Point(392, 343)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox9.Size = New System.Drawing.Size(379, 105)
        Me.GroupBox9.TabIndex = 55
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "TOTAL"
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.CKWRAP)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel26.Location = New System.Drawing.Point(1, 76)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(377, 28)
        Me.Panel26.TabIndex = 47
        '
        'CKWRAP
        '
        Me.CKWRAP.AutoSize = True
        Me.CKWRAP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CKWRAP.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.CKWRAP.ForeColor = System.Drawing.Color.Blue
        Me.CKWRAP.Location = New System.Drawing.Point(0, 0)
        Me.CKWRAP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CKWRAP.Name = "CKWRAP"
        Me.CKWRAP.Size = New System.Drawing.Size(377, 28)
        Me.CKWRAP.TabIndex = 3
        Me.CKWRAP.Text = "Please, I Want WRAP !"
        Me.CKWRAP.UseVisualStyleBackColor = True
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.CHKRemoveChar)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel27.Location = New System.Drawing.Point(1, 48)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(377, 28)
        Me.Panel27.TabIndex = 46
        '
        'CHKRemoveChar
        '
        Me.CHKRemoveChar.AutoSize = True
        Me.CHKRemoveChar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CHKRemoveChar.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.CHKRemoveChar.ForeColor = System.Drawing.Color.Blue
        Me.CHKRemoveChar.Location = New System.Drawing.Point(0, 0)
        Me.CHKRemoveChar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CHKRemoveChar.Name = "CHKRemoveChar"
        Me.CHKRemoveChar.Size = New System.Drawing.Size(377, 28)
        Me.CHKRemoveChar.TabIndex = 4
        Me.CHKRemoveChar.Text = "Please, I Want Remove Char From Ordered Field !"
        Me.CHKRemoveChar.UseVisualStyleBackColor = True
        '
        'Panel52
        '
        Me.Panel52.Controls.Add(Me.CKTOTAL)
        Me.Panel52.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel52.Location = New System.Drawing.Point(1, 20)
        Me.Panel52.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(377, 28)
        Me.Panel52.TabIndex = 44
        '
        'CKTOTAL
        '
        Me.CKTOTAL.AutoSize = True
        Me.CKTOTAL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CKTOTAL.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.CKTOTAL.ForeColor = System.Drawing.Color.Blue
        Me.CKTOTAL.Location = New System.Drawing.Point(0, 0)
        Me.CKTOTAL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CKTOTAL.Name = "CKTOTAL"
        Me.CKTOTAL.Size = New System.Drawing.Size(377, 28)
        Me.CKTOTAL.TabIndex = 58
        Me.CKTOTAL.Text = "Please, I Want Total !"
        Me.CKTOTAL.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel36)
        Me.GroupBox6.Controls.Add(Me.Panel37)
        Me.GroupBox6.Controls.Add(Me.Panel38)
        Me.GroupBox6.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 343)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox6.Size = New System.Drawing.Size(379, 105)
        Me.GroupBox6.TabIndex = 52
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "SPECIAL"
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.TSpecilafield)
        Me.Panel36.Controls.Add(Me.Label27)
        Me.Panel36.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel36.Location = New System.Drawing.Point(1, 76)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(377, 28)
        Me.Panel36.TabIndex = 47
        '
        'TSpecilafield
        '
        Me.TSpecilafield.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TSpecilafield.BackColor = System.Drawing.Color.Cornsilk
        Me.TSpecilafield.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TSpecilafield.ForeColor = System.Drawing.Color.Black
        Me.TSpecilafield.Location = New System.Drawing.Point(102, 0)
        Me.TSpecilafield.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TSpecilafield.Name = "TSpecilafield"
        Me.TSpecilafield.Size = New System.Drawing.Size(275, 26)
        Me.TSpecilafield.TabIndex = 64
        '
        'Label27
        '
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label27.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(94, 28)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "Specialfield"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.CKHide)
        Me.Panel37.Controls.Add(Me.Label34)
        Me.Panel37.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel37.Location = New System.Drawing.Point(1, 48)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(377, 28)
        Me.Panel37.TabIndex = 46
        '
        'CKHide
        '
        Me.CKHide.AutoSize = True
        Me.CKHide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CKHide.Enabled = False
        Me.CKHide.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.CKHide.ForeColor = System.Drawing.Color.Blue
        Me.CKHide.Location = New System.Drawing.Point(94, 0)
        Me.CKHide.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CKHide.Name = "CKHide"
        Me.CKHide.Size = New System.Drawing.Size(283, 28)
        Me.CKHide.TabIndex = 42
        Me.CKHide.Text = "Hide, This Field !"
        Me.CKHide.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label34.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(94, 28)
        Me.Label34.TabIndex = 41
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.TAGGREGATE)
        Me.Panel38.Controls.Add(Me.Label35)
        Me.Panel38.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel38.Location = New System.Drawing.Point(1, 20)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(377, 28)
        Me.Panel38.TabIndex = 44
        '
        'TAGGREGATE
        '
        Me.TAGGREGATE.BackColor = System.Drawing.Color.Cornsilk
        Me.TAGGREGATE.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TAGGREGATE.ForeColor = System.Drawing.Color.Black
        Me.TAGGREGATE.FormattingEnabled = True
        Me.TAGGREGATE.Location = New System.Drawing.Point(102, 0)
        Me.TAGGREGATE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TAGGREGATE.Name = "TAGGREGATE"
        Me.TAGGREGATE.Size = New System.Drawing.Size(275, 27)
        Me.TAGGREGATE.TabIndex = 43
        '
        'Label35
        '
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label35.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(94, 28)
        Me.Label35.TabIndex = 41
        Me.Label35.Text = "Function"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel33)
        Me.GroupBox5.Controls.Add(Me.Panel34)
        Me.GroupBox5.Controls.Add(Me.Panel35)
        Me.GroupBox5.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 230)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox5.Size = New System.Drawing.Size(379, 105)
        Me.GroupBox5.TabIndex = 51
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "MASTER III"
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.SFIELD3)
        Me.Panel33.Controls.Add(Me.Label19)
        Me.Panel33.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel33.Location = New System.Drawing.Point(1, 76)
        Me.Panel33.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(377, 28)
        Me.Panel33.TabIndex = 47
        '
        'SFIELD3
        '
        Me.SFIELD3.BackColor = System.Drawing.Color.Cornsilk
        Me.SFIELD3.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.SFIELD3.ForeColor = System.Drawing.Color.Black
        Me.SFIELD3.FormattingEnabled = True
        Me.SFIELD3.Location = New System.Drawing.Point(102, 0)
        Me.SFIELD3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SFIELD3.Name = "SFIELD3"
        Me.SFIELD3.Size = New System.Drawing.Size(275, 27)
        Me.SFIELD3.TabIndex = 43
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(103, 28)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = "Show"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.RFIELD3)
        Me.Panel34.Controls.Add(Me.Label20)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel34.Location = New System.Drawing.Point(1, 48)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(377, 28)
        Me.Panel34.TabIndex = 46
        '
        'RFIELD3
        '
        Me.RFIELD3.BackColor = System.Drawing.Color.Cornsilk
        Me.RFIELD3.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.RFIELD3.ForeColor = System.Drawing.Color.Black
        Me.RFIELD3.FormattingEnabled = True
        Me.RFIELD3.Location = New System.Drawing.Point(102, 0)
        Me.RFIELD3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RFIELD3.Name = "RFIELD3"
        Me.RFIELD3.Size = New System.Drawing.Size(275, 27)
        Me.RFIELD3.TabIndex = 43
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 28)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "Field"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.MTABLE3)
        Me.Panel35.Controls.Add(Me.Label21)
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel35.Location = New System.Drawing.Point(1, 20)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(377, 28)
        Me.Panel35.TabIndex = 44
        '
        'MTABLE3
        '
        Me.MTABLE3.BackColor = System.Drawing.Color.Cornsilk
        Me.MTABLE3.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.MTABLE3.ForeColor = System.Drawing.Color.Black
        Me.MTABLE3.FormattingEnabled = True
        Me.MTABLE3.Location = New System.Drawing.Point(102, 0)
        Me.MTABLE3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MTABLE3.Name = "MTABLE3"
        Me.MTABLE3.Size = New System.Drawing.Size(275, 27)
        Me.MTABLE3.TabIndex = 43
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label21.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(103, 28)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "Master"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel16)
        Me.GroupBox3.Controls.Add(Me.Panel17)
        Me.GroupBox3.Controls.Add(Me.Panel18)
        Me.GroupBox3.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 120)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox3.Size = New System.Drawing.Size(379, 105)
        Me.GroupBox3.TabIndex = 49
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "MASTER I"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.SFIELD1)
        Me.Panel16.Controls.Add(Me.Label13)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(1, 76)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(377, 28)
        Me.Panel16.TabIndex = 47
        '
        'SFIELD1
        '
        Me.SFIELD1.BackColor = System.Drawing.Color.Cornsilk
        Me.SFIELD1.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.SFIELD1.ForeColor = System.Drawing.Color.Black
        Me.SFIELD1.FormattingEnabled = True
        Me.SFIELD1.Location = New System.Drawing.Point(102, 0)
        Me.SFIELD1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SFIELD1.Name = "SFIELD1"
        Me.SFIELD1.Size = New System.Drawing.Size(275, 27)
        Me.SFIELD1.TabIndex = 43
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 28)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "Show"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.RFIELD1)
        Me.Panel17.Controls.Add(Me.Label14)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(1, 48)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(377, 28)
        Me.Panel17.TabIndex = 46
        '
        'RFIELD1
        '
        Me.RFIELD1.BackColor = System.Drawing.Color.Cornsilk
        Me.RFIELD1.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.RFIELD1.ForeColor = System.Drawing.Color.Black
        Me.RFIELD1.FormattingEnabled = True
        Me.RFIELD1.Location = New System.Drawing.Point(102, 0)
        Me.RFIELD1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RFIELD1.Name = "RFIELD1"
        Me.RFIELD1.Size = New System.Drawing.Size(275, 27)
        Me.RFIELD1.TabIndex = 43
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(103, 28)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Field"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.MTABLE1)
        Me.Panel18.Controls.Add(Me.Label15)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Location = New System.Drawing.Point(1, 20)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(377, 28)
        Me.Panel18.TabIndex = 44
        '
        'MTABLE1
        '
        Me.MTABLE1.BackColor = System.Drawing.Color.Cornsilk
        Me.MTABLE1.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.MTABLE1.ForeColor = System.Drawing.Color.Black
        Me.MTABLE1.FormattingEnabled = True
        Me.MTABLE1.Location = New System.Drawing.Point(102, 0)
        Me.MTABLE1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MTABLE1.Name = "MTABLE1"
        Me.MTABLE1.Size = New System.Drawing.Size(275, 27)
        Me.MTABLE1.TabIndex = 43
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(103, 28)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "Master"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.Panel14)
        Me.GroupBox2.Controls.Add(Me.Panel15)
        Me.GroupBox2.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(392, 7)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox2.Size = New System.Drawing.Size(379, 105)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "MASTER"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.SFIELD)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(1, 76)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(377, 28)
        Me.Panel7.TabIndex = 47
        '
        'SFIELD
        '
        Me.SFIELD.BackColor = System.Drawing.Color.Cornsilk
        Me.SFIELD.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.SFIELD.ForeColor = System.Drawing.Color.Black
        Me.SFIELD.FormattingEnabled = True
        Me.SFIELD.Location = New System.Drawing.Point(102, 0)
        Me.SFIELD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SFIELD.Name = "SFIELD"
        Me.SFIELD.Size = New System.Drawing.Size(275, 27)
        Me.SFIELD.TabIndex = 43
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 28)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Show"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.RFIELD)
        Me.Panel14.Controls.Add(Me.Label11)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(1, 48)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(377, 28)
        Me.Panel14.TabIndex = 46
        '
        'RFIELD
        '
        Me.RFIELD.BackColor = System.Drawing.Color.Cornsilk
        Me.RFIELD.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.RFIELD.ForeColor = System.Drawing.Color.Black
        Me.RFIELD.FormattingEnabled = True
        Me.RFIELD.Location = New System.Drawing.Point(102, 0)
        Me.RFIELD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RFIELD.Name = "RFIELD"
        Me.RFIELD.Size = New System.Drawing.Size(275, 27)
        Me.RFIELD.TabIndex = 43
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 28)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Field"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.MTABLE)
        Me.Panel15.Controls.Add(Me.Label12)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(1, 20)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(377, 28)
        Me.Panel15.TabIndex = 44
        '
        'MTABLE
        '
        Me.MTABLE.BackColor = System.Drawing.Color.Cornsilk
        Me.MTABLE.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.MTABLE.ForeColor = System.Drawing.Color.Black
        Me.MTABLE.FormattingEnabled = True
        Me.MTABLE.Location = New System.Drawing.Point(102, 0)
        Me.MTABLE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MTABLE.Name = "MTABLE"
        Me.MTABLE.Size = New System.Drawing.Size(275, 27)
        Me.MTABLE.TabIndex = 43
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 28)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "Master"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel6)
        Me.GroupBox1.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Size = New System.Drawing.Size(379, 105)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "HEADER"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TFIELDNAME)
        Me.Panel4.Controls.Add(Me.Label33)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 75)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(379, 28)
        Me.Panel4.TabIndex = 47
        '
        'TFIELDNAME
        '
        Me.TFIELDNAME.BackColor = System.Drawing.Color.Cornsilk
        Me.TFIELDNAME.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TFIELDNAME.ForeColor = System.Drawing.Color.Black
        Me.TFIELDNAME.FormattingEnabled = True
        Me.TFIELDNAME.Location = New System.Drawing.Point(102, 0)
        Me.TFIELDNAME.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TFIELDNAME.Name = "TFIELDNAME"
        Me.TFIELDNAME.Size = New System.Drawing.Size(277, 27)
        Me.TFIELDNAME.TabIndex = 43
        '
        'Label33
        '
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label33.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(0, 0)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(103, 28)
        Me.Label33.TabIndex = 41
        Me.Label33.Text = "Field"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.BTNGet)
        Me.Panel5.Controls.Add(Me.TTableName)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 47)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(379, 28)
        Me.Panel5.TabIndex = 46
        '
        'BTNGet
        '
        Me.BTNGet.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNGet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNGet.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.BTNGet.ForeColor = System.Drawing.Color.Blue
        Me.BTNGet.Location = New System.Drawing.Point(307, 0)
        Me.BTNGet.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTNGet.Name = "BTNGet"
        Me.BTNGet.Size = New System.Drawing.Size(72, 28)
        Me.BTNGet.TabIndex = 65
        Me.BTNGet.Text = "Get"
        Me.BTNGet.UseVisualStyleBackColor = True
        '
        'TTableName
        '
        Me.TTableName.BackColor = System.Drawing.Color.Cornsilk
        Me.TTableName.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TTableName.ForeColor = System.Drawing.Color.Black
        Me.TTableName.Location = New System.Drawing.Point(102, 0)
        Me.TTableName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TTableName.Name = "TTableName"
        Me.TTableName.Size = New System.Drawing.Size(277, 26)
        Me.TTableName.TabIndex = 64
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 28)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Table"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.THeaderText)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel6.Location = New System.Drawing.Point(0, 19)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(379, 28)
        Me.Panel6.TabIndex = 44
        '
        'THeaderText
        '
        Me.THeaderText.BackColor = System.Drawing.Color.Cornsilk
        Me.THeaderText.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.THeaderText.ForeColor = System.Drawing.Color.Black
        Me.THeaderText.Location = New System.Drawing.Point(102, 0)
        Me.THeaderText.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.THeaderText.Name = "THeaderText"
        Me.THeaderText.Size = New System.Drawing.Size(277, 26)
        Me.THeaderText.TabIndex = 64
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 28)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "HeaderText"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TPSTYLE
        '
        Me.TPSTYLE.BackColor = System.Drawing.Color.NavajoWhite
        Me.TPSTYLE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TPSTYLE.Controls.Add(Me.GroupBox15)
        Me.TPSTYLE.Controls.Add(Me.GroupBox14)
        Me.TPSTYLE.Controls.Add(Me.GroupBox12)
        Me.TPSTYLE.Controls.Add(Me.GroupBox11)
        Me.TPSTYLE.Controls.Add(Me.GroupBox13)
        Me.TPSTYLE.Location = New System.Drawing.Point(4, 31)
        Me.TPSTYLE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TPSTYLE.Name = "TPSTYLE"
        Me.TPSTYLE.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TPSTYLE.Size = New System.Drawing.Size(776, 674)
        Me.TPSTYLE.TabIndex = 1
        Me.TPSTYLE.Text = "Style"
        Me.TPSTYLE.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.LCondition)
        Me.GroupBox15.Controls.Add(Me.Panel39)
        Me.GroupBox15.Location = New System.Drawing.Point(8, 289)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox15.Size = New System.Drawing.Size(766, 350)
        Me.GroupBox15.TabIndex = 53
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "CONDITION"
        '
        'LCondition
        '
        Me.LCondition.BackColor = System.Drawing.Color.Cornsilk
        Me.LCondition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCondition.Location = New System.Drawing.Point(4, 52)
        Me.LCondition.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LCondition.Multiline = True
        Me.LCondition.Name = "LCondition"
        Me.LCondition.Size = New System.Drawing.Size(758, 293)
        Me.LCondition.TabIndex = 55
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.Label6)
        Me.Panel39.Controls.Add(Me.TSCSAVE)
        Me.Panel39.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel39.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel39.Location = New System.Drawing.Point(4, 24)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(758, 28)
        Me.Panel39.TabIndex = 54
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(472, 28)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "condition special #field# and remove with $:-"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TSCSAVE
        '
        Me.TSCSAVE.BackColor = System.Drawing.Color.Transparent
        Me.TSCSAVE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSCSAVE.Dock = System.Windows.Forms.DockStyle.Right
        Me.TSCSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.TSCSAVE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TSCSAVE.ForeColor = System.Drawing.Color.Blue
        Me.TSCSAVE.Location = New System.Drawing.Point(565, 0)
        Me.TSCSAVE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TSCSAVE.Name = "TSCSAVE"
        Me.TSCSAVE.Size = New System.Drawing.Size(193, 28)
        Me.TSCSAVE.TabIndex = 8
        Me.TSCSAVE.Text = "Save"
        Me.TSCSAVE.UseVisualStyleBackColor = False
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Panel9)
        Me.GroupBox14.Controls.Add(Me.Panel10)
        Me.GroupBox14.Controls.Add(Me.Panel11)
        Me.GroupBox14.Controls.Add(Me.Panel12)
        Me.GroupBox14.Location = New System.Drawing.Point(393, 133)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox14.Size = New System.Drawing.Size(378, 146)
        Me.GroupBox14.TabIndex = 51
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "FORMULA"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.CKRepairTotal)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(4, 108)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(370, 25)
        Me.Panel9.TabIndex = 48
        '
        'CKRepairTotal
        '
        Me.CKRepairTotal.AutoSize = True
        Me.CKRepairTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CKRepairTotal.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.CKRepairTotal.ForeColor = System.Drawing.Color.Blue
        Me.CKRepairTotal.Location = New System.Drawing.Point(0, 0)
        Me.CKRepairTotal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CKRepairTotal.Name = "CKRepairTotal"
        Me.CKRepairTotal.Size = New System.Drawing.Size(370, 25)
        Me.CKRepairTotal.TabIndex = 4
        Me.CKRepairTotal.Text = "Yes, I Want Repair Total?"
        Me.CKRepairTotal.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.TFORMULAEXPRESSION)
        Me.Panel10.Controls.Add(Me.Label7)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(4, 80)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(370, 28)
        Me.Panel10.TabIndex = 47
        '
        'TFORMULAEXPRESSION
        '
        Me.TFORMULAEXPRESSION.BackColor = System.Drawing.Color.Cornsilk
        Me.TFORMULAEXPRESSION.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TFORMULAEXPRESSION.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TFORMULAEXPRESSION.Location = New System.Drawing.Point(103, 0)
        Me.TFORMULAEXPRESSION.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TFORMULAEXPRESSION.Name = "TFORMULAEXPRESSION"
        Me.TFORMULAEXPRESSION.Size = New System.Drawing.Size(267, 26)
        Me.TFORMULAEXPRESSION.TabIndex = 42
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 28)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Expression"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.TFORMULATYPE)
        Me.Panel11.Controls.Add(Me.Label8)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(4, 52)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(370, 28)
        Me.Panel11.TabIndex = 46
        '
        'TFORMULATYPE
        '
        Me.TFORMULATYPE.BackColor = System.Drawing.Color.Cornsilk
        Me.TFORMULATYPE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TFORMULATYPE.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TFORMULATYPE.FormattingEnabled = True
        Me.TFORMULATYPE.Items.AddRange(New Object() {"TEXT", "NUMBER"})
        Me.TFORMULATYPE.Location = New System.Drawing.Point(103, 0)
        Me.TFORMULATYPE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TFORMULATYPE.Name = "TFORMULATYPE"
        Me.TFORMULATYPE.Size = New System.Drawing.Size(267, 27)
        Me.TFORMULATYPE.TabIndex = 42
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 28)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "Type"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.CKFORMULA)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(4, 24)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(370, 28)
        Me.Panel12.TabIndex = 44
        '
        'CKFORMULA
        '
        Me.CKFORMULA.AutoSize = True
        Me.CKFORMULA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CKFORMULA.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.CKFORMULA.ForeColor = System.Drawing.Color.Blue
        Me.CKFORMULA.Location = New System.Drawing.Point(0, 0)
        Me.CKFORMULA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CKFORMULA.Name = "CKFORMULA"
        Me.CKFORMULA.Size = New System.Drawing.Size(370, 28)
        Me.CKFORMULA.TabIndex = 4
        Me.CKFORMULA.Text = "Yes, I Need Formula !"
        Me.CKFORMULA.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Panel68)
        Me.GroupBox12.Controls.Add(Me.Panel69)
        Me.GroupBox12.Controls.Add(Me.Panel70)
        Me.GroupBox12.Location = New System.Drawing.Point(393, 7)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox12.Size = New System.Drawing.Size(379, 116)
        Me.GroupBox12.TabIndex = 49
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "ALIGN"
        '
        'Panel68
        '
        Me.Panel68.Controls.Add(Me.TFOODERTEXT)
        Me.Panel68.Controls.Add(Me.Label46)
        Me.Panel68.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel68.Location = New System.Drawing.Point(4, 80)
        Me.Panel68.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(371, 28)
        Me.Panel68.TabIndex = 47
        '
        'TFOODERTEXT
        '
        Me.TFOODERTEXT.BackColor = System.Drawing.Color.Cornsilk
        Me.TFOODERTEXT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TFOODERTEXT.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TFOODERTEXT.Location = New System.Drawing.Point(103, 0)
        Me.TFOODERTEXT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TFOODERTEXT.Name = "TFOODERTEXT"
        Me.TFOODERTEXT.Size = New System.Drawing.Size(268, 26)
        Me.TFOODERTEXT.TabIndex = 42
        '
        'Label46
        '
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label46.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label46.ForeColor = System.Drawing.Color.Blue
        Me.Label46.Location = New System.Drawing.Point(0, 0)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(103, 28)
        Me.Label46.TabIndex = 41
        Me.Label46.Text = "Footertext"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel69
        '
        Me.Panel69.Controls.Add(Me.TWidth)
        Me.Panel69.Controls.Add(Me.Label47)
        Me.Panel69.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel69.Location = New System.Drawing.Point(4, 52)
        Me.Panel69.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(371, 28)
        Me.Panel69.TabIndex = 46
        '
        'TWidth
        '
        Me.TWidth.BackColor = System.Drawing.Color.Cornsilk
        Me.TWidth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TWidth.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TWidth.Location = New System.Drawing.Point(103, 0)
        Me.TWidth.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TWidth.Name = "TWidth"
        Me.TWidth.Size = New System.Drawing.Size(268, 26)
        Me.TWidth.TabIndex = 42
        '
        'Label47
        '
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label47.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label47.ForeColor = System.Drawing.Color.Blue
        Me.Label47.Location = New System.Drawing.Point(0, 0)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(103, 28)
        Me.Label47.TabIndex = 41
        Me.Label47.Text = "Width"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel70
        '
        Me.Panel70.Controls.Add(Me.TALIGN)
        Me.Panel70.Controls.Add(Me.Label48)
        Me.Panel70.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel70.Location = New System.Drawing.Point(4, 24)
        Me.Panel70.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(371, 28)
        Me.Panel70.TabIndex = 44
        '
        'TALIGN
        '
        Me.TALIGN.BackColor = System.Drawing.Color.Cornsilk
        Me.TALIGN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TALIGN.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TALIGN.FormattingEnabled = True
        Me.TALIGN.Items.AddRange(New Object() {"(512).BottomCenter", "(256).BottomLeft", "(1024).BottomRight", "(32).MiddleCenter", "(16).MiddleLeft", "(64).MiddleRight", "(2).TopCenter", "(1).TopLeft", "(4).TopRight"})
        Me.TALIGN.Location = New System.Drawing.Point(103, 0)
        Me.TALIGN.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TALIGN.Name = "TALIGN"
        Me.TALIGN.Size = New System.Drawing.Size(268, 27)
        Me.TALIGN.TabIndex = 43
        '
        'Label48
        '
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label48.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label48.ForeColor = System.Drawing.Color.Blue
        Me.Label48.Location = New System.Drawing.Point(0, 0)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(103, 28)
        Me.Label48.TabIndex = 41
        Me.Label48.Text = "Align"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Panel29)
        Me.GroupBox11.Controls.Add(Me.Panel30)
        Me.GroupBox11.Controls.Add(Me.Panel31)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox11.Size = New System.Drawing.Size(379, 116)
        Me.GroupBox11.TabIndex = 48
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "FONT"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.BTNForeColor)
        Me.Panel29.Controls.Add(Me.TFORECOLOR)
        Me.Panel29.Controls.Add(Me.Label29)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel29.Location = New System.Drawing.Point(4, 80)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(371, 28)
        Me.Panel29.TabIndex = 47
        '
        'BTNForeColor
        '
        Me.BTNForeColor.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNForeColor.FlatAppearance.BorderSize = 0
        Me.BTNForeColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BTNForeColor.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNForeColor.ForeColor = System.Drawing.Color.Blue
        Me.BTNForeColor.Location = New System.Drawing.Point(317, 0)
        Me.BTNForeColor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTNForeColor.Name = "BTNForeColor"
        Me.BTNForeColor.Size = New System.Drawing.Size(54, 28)
        Me.BTNForeColor.TabIndex = 19
        Me.BTNForeColor.Text = "Ok"
        Me.BTNForeColor.UseVisualStyleBackColor = True
        '
        'TFORECOLOR
        '
        Me.TFORECOLOR.BackColor = System.Drawing.Color.Cornsilk
        Me.TFORECOLOR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TFORECOLOR.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TFORECOLOR.Location = New System.Drawing.Point(103, 0)
        Me.TFORECOLOR.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TFORECOLOR.Name = "TFORECOLOR"
        Me.TFORECOLOR.Size = New System.Drawing.Size(268, 26)
        Me.TFORECOLOR.TabIndex = 42
        '
        'Label29
        '
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label29.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(103, 28)
        Me.Label29.TabIndex = 41
        Me.Label29.Text = "ForeColor"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.BTNBackColor)
        Me.Panel30.Controls.Add(Me.TBACKCOLOR)
        Me.Panel30.Controls.Add(Me.Label30)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel30.Location = New System.Drawing.Point(4, 52)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(371, 28)
        Me.Panel30.TabIndex = 46
        '
        'BTNBackColor
        '
        Me.BTNBackColor.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNBackColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BTNBackColor.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNBackColor.ForeColor = System.Drawing.Color.Blue
        Me.BTNBackColor.Location = New System.Drawing.Point(317, 0)
        Me.BTNBackColor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTNBackColor.Name = "BTNBackColor"
        Me.BTNBackColor.Size = New System.Drawing.Size(54, 28)
        Me.BTNBackColor.TabIndex = 5
        Me.BTNBackColor.Text = "Ok"
        Me.BTNBackColor.UseVisualStyleBackColor = True
        '
        'TBACKCOLOR
        '
        Me.TBACKCOLOR.BackColor = System.Drawing.Color.Cornsilk
        Me.TBACKCOLOR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBACKCOLOR.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TBACKCOLOR.Location = New System.Drawing.Point(103, 0)
        Me.TBACKCOLOR.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TBACKCOLOR.Name = "TBACKCOLOR"
        Me.TBACKCOLOR.Size = New System.Drawing.Size(268, 26)
        Me.TBACKCOLOR.TabIndex = 42
        '
        'Label30
        '
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label30.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(0, 0)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(103, 28)
        Me.Label30.TabIndex = 41
        Me.Label30.Text = "BackColor"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.BTNFont)
        Me.Panel31.Controls.Add(Me.TFONT)
        Me.Panel31.Controls.Add(Me.Label31)
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel31.Location = New System.Drawing.Point(4, 24)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(371, 28)
        Me.Panel31.TabIndex = 44
        '
        'BTNFont
        '
        Me.BTNFont.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNFont.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BTNFont.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNFont.ForeColor = System.Drawing.Color.Blue
        Me.BTNFont.Location = New System.Drawing.Point(317, 0)
        Me.BTNFont.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTNFont.Name = "BTNFont"
        Me.BTNFont.Size = New System.Drawing.Size(54, 28)
        Me.BTNFont.TabIndex = 4
        Me.BTNFont.Text = "Ok"
        Me.BTNFont.UseVisualStyleBackColor = True
        '
        'TFONT
        '
        Me.TFONT.BackColor = System.Drawing.Color.Cornsilk
        Me.TFONT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TFONT.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TFONT.Location = New System.Drawing.Point(103, 0)
        Me.TFONT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TFONT.Name = "TFONT"
        Me.TFONT.Size = New System.Drawing.Size(268, 26)
        Me.TFONT.TabIndex = 3
        '
        'Label31
        '
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label31.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(103, 28)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "Font"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Panel74)
        Me.GroupBox13.Controls.Add(Me.Panel71)
        Me.GroupBox13.Controls.Add(Me.Panel72)
        Me.GroupBox13.Controls.Add(Me.Panel73)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 133)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox13.Size = New System.Drawing.Size(379, 146)
        Me.GroupBox13.TabIndex = 50
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "PREFIX"
        '
        'Panel74
        '
        Me.Panel74.Controls.Add(Me.TREPLACE)
        Me.Panel74.Controls.Add(Me.Label52)
        Me.Panel74.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel74.Location = New System.Drawing.Point(4, 108)
        Me.Panel74.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(371, 28)
        Me.Panel74.TabIndex = 48
        '
        'TREPLACE
        '
        Me.TREPLACE.BackColor = System.Drawing.Color.Cornsilk
        Me.TREPLACE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TREPLACE.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TREPLACE.Location = New System.Drawing.Point(103, 0)
        Me.TREPLACE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TREPLACE.Name = "TREPLACE"
        Me.TREPLACE.Size = New System.Drawing.Size(268, 26)
        Me.TREPLACE.TabIndex = 42
        '
        'Label52
        '
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label52.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label52.ForeColor = System.Drawing.Color.Blue
        Me.Label52.Location = New System.Drawing.Point(0, 0)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(103, 28)
        Me.Label52.TabIndex = 41
        Me.Label52.Text = "Replace"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel71
        '
        Me.Panel71.Controls.Add(Me.TFIND)
        Me.Panel71.Controls.Add(Me.Label49)
        Me.Panel71.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel71.Location = New System.Drawing.Point(4, 80)
        Me.Panel71.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(371, 28)
        Me.Panel71.TabIndex = 47
        '
        'TFIND
        '
        Me.TFIND.BackColor = System.Drawing.Color.Cornsilk
        Me.TFIND.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TFIND.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TFIND.Location = New System.Drawing.Point(103, 0)
        Me.TFIND.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TFIND.Name = "TFIND"
        Me.TFIND.Size = New System.Drawing.Size(268, 26)
        Me.TFIND.TabIndex = 42
        '
        'Label49
        '
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label49.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label49.ForeColor = System.Drawing.Color.Blue
        Me.Label49.Location = New System.Drawing.Point(0, 0)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(103, 28)
        Me.Label49.TabIndex = 41
        Me.Label49.Text = "Find"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel72
        '
        Me.Panel72.Controls.Add(Me.TSUFFIX)
        Me.Panel72.Controls.Add(Me.Label50)
        Me.Panel72.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel72.Location = New System.Drawing.Point(4, 52)
        Me.Panel72.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(371, 28)
        Me.Panel72.TabIndex = 46
        '
        'TSUFFIX
        '
        Me.TSUFFIX.BackColor = System.Drawing.Color.Cornsilk
        Me.TSUFFIX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TSUFFIX.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TSUFFIX.Location = New System.Drawing.Point(103, 0)
        Me.TSUFFIX.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TSUFFIX.Name = "TSUFFIX"
        Me.TSUFFIX.Size = New System.Drawing.Size(268, 26)
        Me.TSUFFIX.TabIndex = 42
        '
        'Label50
        '
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label50.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label50.ForeColor = System.Drawing.Color.Blue
        Me.Label50.Location = New System.Drawing.Point(0, 0)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(103, 28)
        Me.Label50.TabIndex = 41
        Me.Label50.Text = "Suffix"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel73
        '
        Me.Panel73.Controls.Add(Me.TPREFIX)
        Me.Panel73.Controls.Add(Me.Label51)
        Me.Panel73.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel73.Location = New System.Drawing.Point(4, 24)
        Me.Panel73.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(371, 28)
        Me.Panel73.TabIndex = 44
        '
        'TPREFIX
        '
        Me.TPREFIX.BackColor = System.Drawing.Color.Cornsilk
        Me.TPREFIX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TPREFIX.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TPREFIX.Location = New System.Drawing.Point(103, 0)
        Me.TPREFIX.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TPREFIX.Name = "TPREFIX"
        Me.TPREFIX.Size = New System.Drawing.Size(268, 26)
        Me.TPREFIX.TabIndex = 42
        '
        'Label51
        '
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label51.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label51.ForeColor = System.Drawing.Color.Blue
        Me.Label51.Location = New System.Drawing.Point(0, 0)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(103, 28)
        Me.Label51.TabIndex = 41
        Me.Label51.Text = "Prefix"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TPDIALOG
        '
        Me.TPDIALOG.BackColor = System.Drawing.Color.NavajoWhite
        Me.TPDIALOG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TPDIALOG.Controls.Add(Me.GroupBox16)
        Me.TPDIALOG.Controls.Add(Me.GroupBox18)
        Me.TPDIALOG.Location = New System.Drawing.Point(4, 31)
        Me.TPDIALOG.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TPDIALOG.Name = "TPDIALOG"
        Me.TPDIALOG.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TPDIALOG.Size = New System.Drawing.Size(776, 674)
        Me.TPDIALOG.TabIndex = 5
        Me.TPDIALOG.Text = "Dialog"
        Me.TPDIALOG.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.DGrid)
        Me.GroupBox16.Controls.Add(Me.Panel40)
        Me.GroupBox16.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox16.Size = New System.Drawing.Size(771, 433)
        Me.GroupBox16.TabIndex = 54
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "DIALOG"
        '
        'DGrid
        '
        Me.DGrid.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightYellow
        Me.DGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGrid.BackgroundColor = System.Drawing.Color.NavajoWhite
        Me.DGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Californian FB", 12.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGrid.ColumnHeadersHeight = 33
        Me.DGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Dialogfieldname, Me.Dialogquery, Me.Dialoglabel, Me.Dialogvisiblity})
        Me.DGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGrid.GridColor = System.Drawing.Color.SteelBlue
        Me.DGrid.Location = New System.Drawing.Point(4, 52)
        Me.DGrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DGrid.Name = "DGrid"
        Me.DGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Californian FB", 12.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGrid.RowHeadersVisible = False
        Me.DGrid.RowHeadersWidth = 45
        Me.DGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGrid.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGrid.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGrid.RowTemplate.Height = 30
        Me.DGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGrid.Size = New System.Drawing.Size(763, 376)
        Me.DGrid.TabIndex = 56
        '
        'Dialogfieldname
        '
        Me.Dialogfieldname.FillWeight = 120.0!
        Me.Dialogfieldname.HeaderText = "Field"
        Me.Dialogfieldname.Name = "Dialogfieldname"
        Me.Dialogfieldname.ReadOnly = True
        Me.Dialogfieldname.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Dialogfieldname.Width = 110
        '
        'Dialogquery
        '
        Me.Dialogquery.HeaderText = "Query"
        Me.Dialogquery.Name = "Dialogquery"
        Me.Dialogquery.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Dialogquery.Width = 481
        '
        'Dialoglabel
        '
        Me.Dialoglabel.HeaderText = "Label"
        Me.Dialoglabel.Name = "Dialoglabel"
        Me.Dialoglabel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Dialoglabel.Width = 120
        '
        'Dialogvisiblity
        '
        Me.Dialogvisiblity.HeaderText = "Show"
        Me.Dialogvisiblity.Name = "Dialogvisiblity"
        Me.Dialogvisiblity.Width = 50
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.Label23)
        Me.Panel40.Controls.Add(Me.btnDialogsave)
        Me.Panel40.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel40.Location = New System.Drawing.Point(4, 24)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(763, 28)
        Me.Panel40.TabIndex = 55
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label23.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(325, 28)
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "Type conditions below here:-"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDialogsave
        '
        Me.btnDialogsave.BackColor = System.Drawing.Color.Transparent
        Me.btnDialogsave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDialogsave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDialogsave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDialogsave.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.btnDialogsave.ForeColor = System.Drawing.Color.Blue
        Me.btnDialogsave.Location = New System.Drawing.Point(570, 0)
        Me.btnDialogsave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDialogsave.Name = "btnDialogsave"
        Me.btnDialogsave.Size = New System.Drawing.Size(193, 28)
        Me.btnDialogsave.TabIndex = 8
        Me.btnDialogsave.Text = "Save"
        Me.btnDialogsave.UseVisualStyleBackColor = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Panel22)
        Me.GroupBox18.Location = New System.Drawing.Point(8, 444)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox18.Size = New System.Drawing.Size(769, 159)
        Me.GroupBox18.TabIndex = 55
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "TABLES"
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.LMASTERTABLE)
        Me.Panel22.Controls.Add(Me.Panel13)
        Me.Panel22.Controls.Add(Me.Panel21)
        Me.Panel22.Controls.Add(Me.Panel42)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(4, 24)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(761, 130)
        Me.Panel22.TabIndex = 46
        '
        'LMASTERTABLE
        '
        Me.LMASTERTABLE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LMASTERTABLE.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.LMASTERTABLE.ForeColor = System.Drawing.Color.Black
        Me.LMASTERTABLE.Location = New System.Drawing.Point(0, 84)
        Me.LMASTERTABLE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LMASTERTABLE.Name = "LMASTERTABLE"
        Me.LMASTERTABLE.Size = New System.Drawing.Size(761, 46)
        Me.LMASTERTABLE.TabIndex = 64
        Me.LMASTERTABLE.Text = "mastertables"
        Me.LMASTERTABLE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.MASTER)
        Me.Panel13.Controls.Add(Me.Label10)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 56)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(761, 28)
        Me.Panel13.TabIndex = 62
        '
        'MASTER
        '
        Me.MASTER.Dock = System.Windows.Forms.DockStyle.Right
        Me.MASTER.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.MASTER.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.MASTER.ForeColor = System.Drawing.Color.Blue
        Me.MASTER.Location = New System.Drawing.Point(634, 0)
        Me.MASTER.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MASTER.Name = "MASTER"
        Me.MASTER.Size = New System.Drawing.Size(127, 28)
        Me.MASTER.TabIndex = 42
        Me.MASTER.Text = "Ok"
        Me.MASTER.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(185, 28)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Master tables given below :-"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.LBaseTable)
        Me.Panel21.Controls.Add(Me.BASE)
        Me.Panel21.Controls.Add(Me.Label9)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(0, 28)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(761, 28)
        Me.Panel21.TabIndex = 61
        '
        'LBaseTable
        '
        Me.LBaseTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBaseTable.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.LBaseTable.ForeColor = System.Drawing.Color.Black
        Me.LBaseTable.Location = New System.Drawing.Point(185, 0)
        Me.LBaseTable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBaseTable.Name = "LBaseTable"
        Me.LBaseTable.Size = New System.Drawing.Size(486, 28)
        Me.LBaseTable.TabIndex = 43
        Me.LBaseTable.Text = "basetable"
        Me.LBaseTable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BASE
        '
        Me.BASE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BASE.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BASE.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.BASE.ForeColor = System.Drawing.Color.Blue
        Me.BASE.Location = New System.Drawing.Point(671, 0)
        Me.BASE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BASE.Name = "BASE"
        Me.BASE.Size = New System.Drawing.Size(90, 28)
        Me.BASE.TabIndex = 42
        Me.BASE.Text = "Ok"
        Me.BASE.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(185, 28)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "Basetable:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.TSTSAVE)
        Me.Panel42.Controls.Add(Me.Label24)
        Me.Panel42.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel42.Location = New System.Drawing.Point(0, 0)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(761, 28)
        Me.Panel42.TabIndex = 60
        '
        'TSTSAVE
        '
        Me.TSTSAVE.Dock = System.Windows.Forms.DockStyle.Right
        Me.TSTSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.TSTSAVE.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TSTSAVE.ForeColor = System.Drawing.Color.Blue
        Me.TSTSAVE.Location = New System.Drawing.Point(702, 0)
        Me.TSTSAVE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TSTSAVE.Name = "TSTSAVE"
        Me.TSTSAVE.Size = New System.Drawing.Size(59, 28)
        Me.TSTSAVE.TabIndex = 42
        Me.TSTSAVE.Text = "Save"
        Me.TSTSAVE.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label24.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(185, 28)
        Me.Label24.TabIndex = 41
        Me.Label24.Text = "Tables information:-"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TPSAVE
        '
        Me.TPSAVE.BackColor = System.Drawing.Color.Transparent
        Me.TPSAVE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TPSAVE.Controls.Add(Me.GroupBox19)
        Me.TPSAVE.Location = New System.Drawing.Point(4, 31)
        Me.TPSAVE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TPSAVE.Name = "TPSAVE"
        Me.TPSAVE.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TPSAVE.Size = New System.Drawing.Size(776, 674)
        Me.TPSAVE.TabIndex = 6
        Me.TPSAVE.Text = "Manual"
        Me.TPSAVE.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.BackColor = System.Drawing.Color.NavajoWhite
        Me.GroupBox19.Controls.Add(Me.Panel23)
        Me.GroupBox19.Controls.Add(Me.Panel28)
        Me.GroupBox19.Controls.Add(Me.Panel32)
        Me.GroupBox19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox19.Location = New System.Drawing.Point(4, 5)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox19.Size = New System.Drawing.Size(768, 664)
        Me.GroupBox19.TabIndex = 56
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "TABLES"
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.pnlMquery)
        Me.Panel23.Controls.Add(Me.pnlLquery)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(4, 62)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(760, 597)
        Me.Panel23.TabIndex = 46
        '
        'pnlMquery
        '
        Me.pnlMquery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMquery.Controls.Add(Me.GroupBox20)
        Me.pnlMquery.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMquery.Location = New System.Drawing.Point(0, 0)
        Me.pnlMquery.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlMquery.Name = "pnlMquery"
        Me.pnlMquery.Size = New System.Drawing.Size(760, 515)
        Me.pnlMquery.TabIndex = 13
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.ManualQueryTxt)
        Me.GroupBox20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox20.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.GroupBox20.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox20.Size = New System.Drawing.Size(758, 513)
        Me.GroupBox20.TabIndex = 48
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "MANUAL"
        '
        'ManualQueryTxt
        '
        Me.ManualQueryTxt.BackColor = System.Drawing.Color.Cornsilk
        Me.ManualQueryTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ManualQueryTxt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManualQueryTxt.Location = New System.Drawing.Point(0, 19)
        Me.ManualQueryTxt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ManualQueryTxt.Multiline = True
        Me.ManualQueryTxt.Name = "ManualQueryTxt"
        Me.ManualQueryTxt.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.ManualQueryTxt.Size = New System.Drawing.Size(758, 494)
        Me.ManualQueryTxt.TabIndex = 9
        '
        'pnlLquery
        '
        Me.pnlLquery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLquery.Controls.Add(Me.GroupBox21)
        Me.pnlLquery.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlLquery.Location = New System.Drawing.Point(0, 253)
        Me.pnlLquery.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlLquery.Name = "pnlLquery"
        Me.pnlLquery.Size = New System.Drawing.Size(760, 344)
        Me.pnlLquery.TabIndex = 12
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Ledgerquerytxt)
        Me.GroupBox21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox21.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.GroupBox21.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox21.Size = New System.Drawing.Size(758, 342)
        Me.GroupBox21.TabIndex = 49
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "LEDGER"
        '
        'Ledgerquerytxt
        '
        Me.Ledgerquerytxt.BackColor = System.Drawing.Color.Cornsilk
        Me.Ledgerquerytxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ledgerquerytxt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ledgerquerytxt.Location = New System.Drawing.Point(0, 19)
        Me.Ledgerquerytxt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Ledgerquerytxt.Multiline = True
        Me.Ledgerquerytxt.Name = "Ledgerquerytxt"
        Me.Ledgerquerytxt.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.Ledgerquerytxt.Size = New System.Drawing.Size(758, 323)
        Me.Ledgerquerytxt.TabIndex = 9
        '
        'Panel28
        '
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel28.Location = New System.Drawing.Point(4, 52)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(760, 10)
        Me.Panel28.TabIndex = 45
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.BTN_ManualQueryGenerate)
        Me.Panel32.Controls.Add(Me.CBOManual)
        Me.Panel32.Controls.Add(Me.Label22)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel32.Location = New System.Drawing.Point(4, 24)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(760, 28)
        Me.Panel32.TabIndex = 44
        '
        'BTN_ManualQueryGenerate
        '
        Me.BTN_ManualQueryGenerate.BackColor = System.Drawing.Color.Transparent
        Me.BTN_ManualQueryGenerate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTN_ManualQueryGenerate.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_ManualQueryGenerate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BTN_ManualQueryGenerate.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.BTN_ManualQueryGenerate.ForeColor = System.Drawing.Color.Blue
        Me.BTN_ManualQueryGenerate.Location = New System.Drawing.Point(550, 0)
        Me.BTN_ManualQueryGenerate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_ManualQueryGenerate.Name = "BTN_ManualQueryGenerate"
        Me.BTN_ManualQueryGenerate.Size = New System.Drawing.Size(82, 28)
        Me.BTN_ManualQueryGenerate.TabIndex = 48
        Me.BTN_ManualQueryGenerate.Text = "Generate"
        Me.BTN_ManualQueryGenerate.UseVisualStyleBackColor = False
        '
        'CBOManual
        '
        Me.CBOManual.BackColor = System.Drawing.Color.Cornsilk
        Me.CBOManual.Dock = System.Windows.Forms.DockStyle.Left
        Me.CBOManual.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBOManual.FormattingEnabled = True
        Me.CBOManual.Items.AddRange(New Object() {"None", "Manual", "Ledger", "CUIReport", "GUIReport", "CLReport"})
        Me.CBOManual.Location = New System.Drawing.Point(122, 0)
        Me.CBOManual.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CBOManual.Name = "CBOManual"
        Me.CBOManual.Size = New System.Drawing.Size(428, 25)
        Me.CBOManual.TabIndex = 47
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label22.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(122, 28)
        Me.Label22.TabIndex = 46
        Me.Label22.Text = "Manual Columns"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TPPRINT
        '
        Me.TPPRINT.BackColor = System.Drawing.SystemColors.Control
        Me.TPPRINT.Controls.Add(Me.Panel58)
        Me.TPPRINT.Location = New System.Drawing.Point(4, 31)
        Me.TPPRINT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TPPRINT.Name = "TPPRINT"
        Me.TPPRINT.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TPPRINT.Size = New System.Drawing.Size(776, 674)
        Me.TPPRINT.TabIndex = 9
        Me.TPPRINT.Text = "Header/Footer"
        '
        'Panel58
        '
        Me.Panel58.Controls.Add(Me.GroupBox17)
        Me.Panel58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel58.Location = New System.Drawing.Point(4, 5)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(768, 664)
        Me.Panel58.TabIndex = 2
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.Color.NavajoWhite
        Me.GroupBox17.Controls.Add(Me.PRINTGRID)
        Me.GroupBox17.Controls.Add(Me.Panel43)
        Me.GroupBox17.Controls.Add(Me.Panel41)
        Me.GroupBox17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox17.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox17.Size = New System.Drawing.Size(768, 664)
        Me.GroupBox17.TabIndex = 56
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "HEADER AND FOOTER"
        '
        'PRINTGRID
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightYellow
        Me.PRINTGRID.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.PRINTGRID.BackgroundColor = System.Drawing.Color.Cornsilk
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Californian FB", 12.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PRINTGRID.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.PRINTGRID.ColumnHeadersHeight = 40
        Me.PRINTGRID.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.PRINTGRID.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.POrder, Me.PHeaderText, Me.PFont, Me.PFORECOLOR, Me.PBACKCOLOR, Me.PAlign, Me.PHeight, Me.PShowIn, Me.PDisplay})
        Me.PRINTGRID.ContextMenuStrip = Me.PRI_CMS
        Me.PRINTGRID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PRINTGRID.GridColor = System.Drawing.Color.BurlyWood
        Me.PRINTGRID.Location = New System.Drawing.Point(4, 54)
        Me.PRINTGRID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PRINTGRID.Name = "PRINTGRID"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Californian FB", 12.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PRINTGRID.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.PRINTGRID.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.PRINTGRID.RowTemplate.Height = 33
        Me.PRINTGRID.Size = New System.Drawing.Size(760, 567)
        Me.PRINTGRID.TabIndex = 48
        '
        'POrder
        '
        Me.POrder.HeaderText = "Order"
        Me.POrder.Name = "POrder"
        Me.POrder.Width = 45
        '
        'PHeaderText
        '
        Me.PHeaderText.HeaderText = "HeaderText"
        Me.PHeaderText.Name = "PHeaderText"
        Me.PHeaderText.Width = 420
        '
        'PFont
        '
        Me.PFont.HeaderText = "Font"
        Me.PFont.Name = "PFont"
        Me.PFont.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PFont.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'PFORECOLOR
        '
        Me.PFORECOLOR.HeaderText = "Fore color"
        Me.PFORECOLOR.Name = "PFORECOLOR"
        Me.PFORECOLOR.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PFORECOLOR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.PFORECOLOR.Width = 40
        '
        'PBACKCOLOR
        '
        Me.PBACKCOLOR.HeaderText = "Back color"
        Me.PBACKCOLOR.Name = "PBACKCOLOR"
        Me.PBACKCOLOR.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PBACKCOLOR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.PBACKCOLOR.Width = 40
        '
        'PAlign
        '
        Me.PAlign.HeaderText = "Align"
        Me.PAlign.Name = "PAlign"
        Me.PAlign.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PAlign.Width = 60
        '
        'PHeight
        '
        Me.PHeight.HeaderText = "Height"
        Me.PHeight.Name = "PHeight"
        Me.PHeight.Width = 50
        '
        'PShowIn
        '
        Me.PShowIn.HeaderText = "Show In"
        Me.PShowIn.Name = "PShowIn"
        Me.PShowIn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PShowIn.Width = 60
        '
        'PDisplay
        '
        Me.PDisplay.HeaderText = "Dis play"
        Me.PDisplay.Name = "PDisplay"
        Me.PDisplay.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PDisplay.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.PDisplay.Width = 40
        '
        'PRI_CMS
        '
        Me.PRI_CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTN_PrintGrid, Me.BTN_Print_Save})
        Me.PRI_CMS.Name = "CMS1"
        Me.PRI_CMS.Size = New System.Drawing.Size(136, 48)
        '
        'BTN_PrintGrid
        '
        Me.BTN_PrintGrid.Name = "BTN_PrintGrid"
        Me.BTN_PrintGrid.Size = New System.Drawing.Size(135, 22)
        Me.BTN_PrintGrid.Text = "Update Size"
        '
        'BTN_Print_Save
        '
        Me.BTN_Print_Save.Name = "BTN_Print_Save"
        Me.BTN_Print_Save.Size = New System.Drawing.Size(135, 22)
        Me.BTN_Print_Save.Text = "Save"
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.Label32)
        Me.Panel43.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel43.Location = New System.Drawing.Point(4, 621)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(760, 38)
        Me.Panel43.TabIndex = 47
        '
        'Label32
        '
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(0, 0)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(760, 38)
        Me.Label32.TabIndex = 43
        Me.Label32.Text = "Align(0.Left,2.Right,1.Center,None);     Show In(First,Middle,Last,All,Non" & _
            "e);"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.Label26)
        Me.Panel41.Controls.Add(Me.BTN_PRINTSAVE)
        Me.Panel41.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel41.Location = New System.Drawing.Point(4, 24)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(760, 30)
        Me.Panel41.TabIndex = 45
        '
        'Label26
        '
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label26.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(0, 0)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(462, 30)
        Me.Label26.TabIndex = 43
        Me.Label26.Text = "Header and footer information given below:-"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_PRINTSAVE
        '
        Me.BTN_PRINTSAVE.BackColor = System.Drawing.Color.Transparent
        Me.BTN_PRINTSAVE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTN_PRINTSAVE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PRINTSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BTN_PRINTSAVE.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.BTN_PRINTSAVE.ForeColor = System.Drawing.Color.Blue
        Me.BTN_PRINTSAVE.Location = New System.Drawing.Point(663, 0)
        Me.BTN_PRINTSAVE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_PRINTSAVE.Name = "BTN_PRINTSAVE"
        Me.BTN_PRINTSAVE.Size = New System.Drawing.Size(97, 30)
        Me.BTN_PRINTSAVE.TabIndex = 8
        Me.BTN_PRINTSAVE.Text = "Generate"
        Me.BTN_PRINTSAVE.UseVisualStyleBackColor = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel44)
        Me.TabPage1.Location = New System.Drawing.Point(4, 31)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(776, 674)
        Me.TabPage1.TabIndex = 10
        Me.TabPage1.Text = "HINTS"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.Label38)
        Me.Panel44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel44.Location = New System.Drawing.Point(0, 0)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(776, 674)
        Me.Panel44.TabIndex = 58
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.NavajoWhite
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label38.ForeColor = System.Drawing.Color.Blue
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(776, 674)
        Me.Label38.TabIndex = 41
        Me.Label38.Text = resources.GetString("Label38.Text")
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Controls.Add(Me.ToolStrip2)
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.Size = New System.Drawing.Size(967, 37)
        Me.HeaderPanel.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip2.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator5, Me.TSNew, Me.ToolStripSeparator2, Me.TSEdit, Me.ToolStripSeparator3, Me.TSSave, Me.ToolStripSeparator6, Me.ToolStripSeparator4, Me.TSDelete, Me.ToolStripSeparator7, Me.BTNGENERATE, Me.ToolStripSeparator8, Me.txtReportID, Me.BTNExport, Me.ToolStripSeparator9})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip2.Size = New System.Drawing.Size(967, 37)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 37)
        '
        'TSNew
        '
        Me.TSNew.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TSNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSNew.Name = "TSNew"
        Me.TSNew.Size = New System.Drawing.Size(42, 34)
        Me.TSNew.Text = "New"
        Me.TSNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 37)
        '
        'TSEdit
        '
        Me.TSEdit.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TSEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSEdit.Name = "TSEdit"
        Me.TSEdit.Size = New System.Drawing.Size(40, 34)
        Me.TSEdit.Text = "Edit"
        Me.TSEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 37)
        '
        'TSSave
        '
        Me.TSSave.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TSSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSSave.Name = "TSSave"
        Me.TSSave.Size = New System.Drawing.Size(41, 34)
        Me.TSSave.Text = "Save"
        Me.TSSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 37)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 37)
        '
        'TSDelete
        '
        Me.TSDelete.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TSDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSDelete.Name = "TSDelete"
        Me.TSDelete.Size = New System.Drawing.Size(54, 34)
        Me.TSDelete.Text = "Delete"
        Me.TSDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 37)
        '
        'BTNGENERATE
        '
        Me.BTNGENERATE.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.BTNGENERATE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTNGENERATE.Name = "BTNGENERATE"
        Me.BTNGENERATE.Size = New System.Drawing.Size(71, 34)
        Me.BTNGENERATE.Text = "Generate"
        Me.BTNGENERATE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 37)
        '
        'txtReportID
        '
        Me.txtReportID.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.txtReportID.Name = "txtReportID"
        Me.txtReportID.Size = New System.Drawing.Size(68, 34)
        Me.txtReportID.Text = "ReportID"
        '
        'BTNExport
        '
        Me.BTNExport.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.BTNExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTNExport.Name = "BTNExport"
        Me.BTNExport.Size = New System.Drawing.Size(56, 34)
        Me.BTNExport.Text = "Export"
        Me.BTNExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 37)
        '
        'CON_CMS
        '
        Me.CON_CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTN_ConditionGrid})
        Me.CON_CMS.Name = "CMS"
        Me.CON_CMS.Size = New System.Drawing.Size(136, 26)
        '
        'BTN_ConditionGrid
        '
        Me.BTN_ConditionGrid.Name = "BTN_ConditionGrid"
        Me.BTN_ConditionGrid.Size = New System.Drawing.Size(135, 22)
        Me.BTN_ConditionGrid.Text = "Update Size"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "OP1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 45
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "FUN"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 420
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "OP2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "FUN"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "OP3"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "FUNORG1"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "FIELD"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "FUNORG2"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 75
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "OP"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 75
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "VALUES"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "CL1"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "CL2"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "CL3"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'GENERATE_REPORT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 746)
        Me.Controls.Add(Me.ConfigPanel)
        Me.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GENERATE_REPORT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CONFIG REPORT"
        Me.ConfigPanel.ResumeLayout(False)
        Me.BodyPanel.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TPFIELD.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel60.ResumeLayout(False)
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel67.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TPSTYLE.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.Panel74.ResumeLayout(False)
        Me.Panel74.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel73.PerformLayout()
        Me.TPDIALOG.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        CType(Me.DGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel40.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.TPSAVE.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.pnlMquery.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.pnlLquery.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.TPPRINT.ResumeLayout(False)
        Me.Panel58.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        CType(Me.PRINTGRID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PRI_CMS.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel44.ResumeLayout(False)
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.CON_CMS.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
