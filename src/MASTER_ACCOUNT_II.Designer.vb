<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MASTER_ACCOUNT_II
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TopPanel = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.MPName = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MPGroup = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.MPID = New System.Windows.Forms.Label
        Me.CenterPanel = New System.Windows.Forms.Panel
        Me.RightPanel = New System.Windows.Forms.Panel
        Me.CPanel = New System.Windows.Forms.Panel
        Me.DGV = New gartaza.MyDataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SEARCHTXT = New System.Windows.Forms.TextBox
        Me.RPanel = New System.Windows.Forms.Panel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.tdgv = New System.Windows.Forms.DataGridView
        Me.GParticular = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GBalance = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BTN_Image = New System.Windows.Forms.Label
        Me.PartyTypeTxt = New System.Windows.Forms.Label
        Me.LPanel = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.BTN_Sendsms = New System.Windows.Forms.Label
        Me.BTN_Unit = New System.Windows.Forms.Label
        Me.BTN_Points = New System.Windows.Forms.Label
        Me.BTN_Batch = New System.Windows.Forms.Label
        Me.BTN_Product = New System.Windows.Forms.Label
        Me.BTN_Group = New System.Windows.Forms.Label
        Me.BTN_Bulkunit = New System.Windows.Forms.Label
        Me.Cancel_Label = New System.Windows.Forms.Label
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Grid_Save_Template = New System.Windows.Forms.ToolStripMenuItem
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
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
        Me.TopPanel.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.CenterPanel.SuspendLayout()
        Me.RightPanel.SuspendLayout()
        Me.CPanel.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.RPanel.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.tdgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LPanel.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.BackColor = System.Drawing.Color.Transparent
        Me.TopPanel.BackgroundImage = My.Resources.Resources.mnuback
        Me.TopPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TopPanel.Controls.Add(Me.Panel5)
        Me.TopPanel.Controls.Add(Me.Panel3)
        Me.TopPanel.Controls.Add(Me.Panel2)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(1030, 35)
        Me.TopPanel.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.MPName)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(200, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(580, 35)
        Me.Panel5.TabIndex = 5
        '
        'MPName
        '
        Me.MPName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MPName.Font = New System.Drawing.Font("Californian FB", 14.25!)
        Me.MPName.ForeColor = System.Drawing.Color.Blue
        Me.MPName.Location = New System.Drawing.Point(0, 0)
        Me.MPName.Name = "MPName"
        Me.MPName.Size = New System.Drawing.Size(580, 35)
        Me.MPName.TabIndex = 2
        Me.MPName.Text = "ACCOUNT NAME"
        Me.MPName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.MPGroup)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(780, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(250, 35)
        Me.Panel3.TabIndex = 3
        '
        'MPGroup
        '
        Me.MPGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MPGroup.Font = New System.Drawing.Font("Californian FB", 14.25!)
        Me.MPGroup.ForeColor = System.Drawing.Color.Blue
        Me.MPGroup.Location = New System.Drawing.Point(0, 0)
        Me.MPGroup.Name = "MPGroup"
        Me.MPGroup.Size = New System.Drawing.Size(250, 35)
        Me.MPGroup.TabIndex = 4
        Me.MPGroup.Text = "GROUP"
        Me.MPGroup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.MPID)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 35)
        Me.Panel2.TabIndex = 2
        '
        'MPID
        '
        Me.MPID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MPID.Font = New System.Drawing.Font("Californian FB", 14.25!)
        Me.MPID.ForeColor = System.Drawing.Color.Blue
        Me.MPID.Location = New System.Drawing.Point(0, 0)
        Me.MPID.Name = "MPID"
        Me.MPID.Size = New System.Drawing.Size(200, 35)
        Me.MPID.TabIndex = 3
        Me.MPID.Text = "ID"
        Me.MPID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CenterPanel
        '
        Me.CenterPanel.AutoSize = True
        Me.CenterPanel.BackColor = System.Drawing.Color.White
        Me.CenterPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CenterPanel.Controls.Add(Me.RightPanel)
        Me.CenterPanel.Controls.Add(Me.LPanel)
        Me.CenterPanel.Controls.Add(Me.Cancel_Label)
        Me.CenterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CenterPanel.Location = New System.Drawing.Point(0, 35)
        Me.CenterPanel.Name = "CenterPanel"
        Me.CenterPanel.Size = New System.Drawing.Size(1030, 713)
        Me.CenterPanel.TabIndex = 2
        '
        'RightPanel
        '
        Me.RightPanel.Controls.Add(Me.CPanel)
        Me.RightPanel.Controls.Add(Me.RPanel)
        Me.RightPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RightPanel.Location = New System.Drawing.Point(200, 0)
        Me.RightPanel.Name = "RightPanel"
        Me.RightPanel.Size = New System.Drawing.Size(830, 713)
        Me.RightPanel.TabIndex = 18
        '
        'CPanel
        '
        Me.CPanel.Controls.Add(Me.DGV)
        Me.CPanel.Controls.Add(Me.Panel1)
        Me.CPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CPanel.Location = New System.Drawing.Point(0, 0)
        Me.CPanel.Name = "CPanel"
        Me.CPanel.Size = New System.Drawing.Size(580, 713)
        Me.CPanel.TabIndex = 32
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightYellow
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Californian FB", 11.25!)
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.LightBlue
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Californian FB", 11.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV.ColumnHeadersHeight = 33
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Californian FB", 11.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.GridColor = System.Drawing.Color.SteelBlue
        Me.DGV.Location = New System.Drawing.Point(0, 35)
        Me.DGV.Name = "DGV"
        Me.DGV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DGV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Californian FB", 11.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Californian FB", 11.25!)
        Me.DGV.RowTemplate.Height = 20
        Me.DGV.RowTemplate.ReadOnly = True
        Me.DGV.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(580, 678)
        Me.DGV.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.SEARCHTXT)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(580, 35)
        Me.Panel1.TabIndex = 1
        '
        'SEARCHTXT
        '
        Me.SEARCHTXT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SEARCHTXT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SEARCHTXT.Font = New System.Drawing.Font("Californian FB", 18.0!, System.Drawing.FontStyle.Bold)
        Me.SEARCHTXT.Location = New System.Drawing.Point(0, 0)
        Me.SEARCHTXT.Name = "SEARCHTXT"
        Me.SEARCHTXT.Size = New System.Drawing.Size(580, 35)
        Me.SEARCHTXT.TabIndex = 0
        '
        'RPanel
        '
        Me.RPanel.BackgroundImage = My.Resources.Resources.mnu_dark
        Me.RPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RPanel.Controls.Add(Me.TableLayoutPanel2)
        Me.RPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.RPanel.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.RPanel.Location = New System.Drawing.Point(580, 0)
        Me.RPanel.Name = "RPanel"
        Me.RPanel.Size = New System.Drawing.Size(250, 713)
        Me.RPanel.TabIndex = 31
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.tdgv, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.BTN_Image, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PartyTypeTxt, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(250, 713)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'tdgv
        '
        Me.tdgv.AllowUserToAddRows = False
        Me.tdgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.tdgv.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.tdgv.BackgroundColor = System.Drawing.Color.LightBlue
        Me.tdgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tdgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.tdgv.ColumnHeadersHeight = 30
        Me.tdgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GParticular, Me.GBalance})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlLightLight
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tdgv.DefaultCellStyle = DataGridViewCellStyle10
        Me.tdgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tdgv.GridColor = System.Drawing.Color.Orange
        Me.tdgv.Location = New System.Drawing.Point(5, 360)
        Me.tdgv.Name = "tdgv"
        Me.tdgv.RowHeadersVisible = False
        Me.tdgv.Size = New System.Drawing.Size(240, 348)
        Me.tdgv.TabIndex = 44
        '
        'GParticular
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Blue
        Me.GParticular.DefaultCellStyle = DataGridViewCellStyle7
        Me.GParticular.FillWeight = 150.0!
        Me.GParticular.HeaderText = "Particular"
        Me.GParticular.Name = "GParticular"
        Me.GParticular.ReadOnly = True
        '
        'GBalance
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GBalance.DefaultCellStyle = DataGridViewCellStyle8
        Me.GBalance.HeaderText = "Amount"
        Me.GBalance.Name = "GBalance"
        Me.GBalance.ReadOnly = True
        Me.GBalance.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'BTN_Image
        '
        Me.BTN_Image.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTN_Image.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Image.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Image.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Image.ForeColor = System.Drawing.Color.White
        Me.BTN_Image.Image = My.Resources.Resources.New_Image
        Me.BTN_Image.Location = New System.Drawing.Point(5, 2)
        Me.BTN_Image.Name = "BTN_Image"
        Me.BTN_Image.Size = New System.Drawing.Size(240, 234)
        Me.BTN_Image.TabIndex = 7
        Me.BTN_Image.Text = "Image"
        Me.BTN_Image.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PartyTypeTxt
        '
        Me.PartyTypeTxt.BackColor = System.Drawing.Color.Transparent
        Me.PartyTypeTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartyTypeTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PartyTypeTxt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PartyTypeTxt.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartyTypeTxt.ForeColor = System.Drawing.Color.White
        Me.PartyTypeTxt.Image = My.Resources.Resources.folderclosed
        Me.PartyTypeTxt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PartyTypeTxt.Location = New System.Drawing.Point(5, 238)
        Me.PartyTypeTxt.Name = "PartyTypeTxt"
        Me.PartyTypeTxt.Size = New System.Drawing.Size(240, 117)
        Me.PartyTypeTxt.TabIndex = 6
        Me.PartyTypeTxt.Text = "Partytype"
        Me.PartyTypeTxt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LPanel
        '
        Me.LPanel.BackColor = System.Drawing.Color.Transparent
        Me.LPanel.BackgroundImage = My.Resources.Resources.mnu_dark
        Me.LPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LPanel.Controls.Add(Me.TableLayoutPanel1)
        Me.LPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.LPanel.ForeColor = System.Drawing.Color.Black
        Me.LPanel.Location = New System.Drawing.Point(0, 0)
        Me.LPanel.Name = "LPanel"
        Me.LPanel.Size = New System.Drawing.Size(200, 713)
        Me.LPanel.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_Sendsms, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_Unit, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_Points, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_Batch, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_Product, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_Group, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_Bulkunit, 0, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 713)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BTN_Sendsms
        '
        Me.BTN_Sendsms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Sendsms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Sendsms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Sendsms.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sendsms.ForeColor = System.Drawing.Color.White
        Me.BTN_Sendsms.Image = My.Resources.Resources.searchbatch
        Me.BTN_Sendsms.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Sendsms.Location = New System.Drawing.Point(5, 608)
        Me.BTN_Sendsms.Name = "BTN_Sendsms"
        Me.BTN_Sendsms.Size = New System.Drawing.Size(190, 103)
        Me.BTN_Sendsms.TabIndex = 8
        Me.BTN_Sendsms.Text = "Send Sms(S)"
        Me.BTN_Sendsms.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTN_Unit
        '
        Me.BTN_Unit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Unit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Unit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Unit.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Unit.ForeColor = System.Drawing.Color.White
        Me.BTN_Unit.Image = My.Resources.Resources.unit
        Me.BTN_Unit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Unit.Location = New System.Drawing.Point(5, 305)
        Me.BTN_Unit.Name = "BTN_Unit"
        Me.BTN_Unit.Size = New System.Drawing.Size(190, 99)
        Me.BTN_Unit.TabIndex = 4
        Me.BTN_Unit.Text = "&Transactions(T)"
        Me.BTN_Unit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTN_Points
        '
        Me.BTN_Points.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Points.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Points.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Points.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Points.ForeColor = System.Drawing.Color.White
        Me.BTN_Points.Image = My.Resources.Resources.tax
        Me.BTN_Points.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Points.Location = New System.Drawing.Point(5, 406)
        Me.BTN_Points.Name = "BTN_Points"
        Me.BTN_Points.Size = New System.Drawing.Size(190, 99)
        Me.BTN_Points.TabIndex = 4
        Me.BTN_Points.Text = "&Points"
        Me.BTN_Points.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTN_Batch
        '
        Me.BTN_Batch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Batch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Batch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Batch.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Batch.ForeColor = System.Drawing.Color.White
        Me.BTN_Batch.Image = My.Resources.Resources.recent
        Me.BTN_Batch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Batch.Location = New System.Drawing.Point(5, 204)
        Me.BTN_Batch.Name = "BTN_Batch"
        Me.BTN_Batch.Size = New System.Drawing.Size(190, 99)
        Me.BTN_Batch.TabIndex = 4
        Me.BTN_Batch.Text = "&Ledger(L)"
        Me.BTN_Batch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTN_Product
        '
        Me.BTN_Product.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Product.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Product.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Product.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Product.ForeColor = System.Drawing.Color.White
        Me.BTN_Product.Image = My.Resources.Resources.taskbar
        Me.BTN_Product.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Product.Location = New System.Drawing.Point(5, 2)
        Me.BTN_Product.Name = "BTN_Product"
        Me.BTN_Product.Size = New System.Drawing.Size(190, 99)
        Me.BTN_Product.TabIndex = 4
        Me.BTN_Product.Text = "&Newaccount(N)"
        Me.BTN_Product.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTN_Group
        '
        Me.BTN_Group.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Group.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Group.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Group.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Group.ForeColor = System.Drawing.Color.White
        Me.BTN_Group.Image = My.Resources.Resources.folderclosed
        Me.BTN_Group.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Group.Location = New System.Drawing.Point(5, 103)
        Me.BTN_Group.Name = "BTN_Group"
        Me.BTN_Group.Size = New System.Drawing.Size(190, 99)
        Me.BTN_Group.TabIndex = 5
        Me.BTN_Group.Text = "&Group(G)"
        Me.BTN_Group.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTN_Bulkunit
        '
        Me.BTN_Bulkunit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Bulkunit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Bulkunit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Bulkunit.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Bulkunit.ForeColor = System.Drawing.Color.White
        Me.BTN_Bulkunit.Image = My.Resources.Resources.bulkunit
        Me.BTN_Bulkunit.Location = New System.Drawing.Point(5, 507)
        Me.BTN_Bulkunit.Name = "BTN_Bulkunit"
        Me.BTN_Bulkunit.Size = New System.Drawing.Size(190, 99)
        Me.BTN_Bulkunit.TabIndex = 6
        Me.BTN_Bulkunit.Text = "Balance Report(B)"
        Me.BTN_Bulkunit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Cancel_Label
        '
        Me.Cancel_Label.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Cancel_Label.Location = New System.Drawing.Point(982, 664)
        Me.Cancel_Label.Name = "Cancel_Label"
        Me.Cancel_Label.Size = New System.Drawing.Size(48, 28)
        Me.Cancel_Label.TabIndex = 17
        Me.Cancel_Label.Text = "Cancel"
        Me.Cancel_Label.Visible = False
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
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn1.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "UNIT"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn2.HeaderText = "QTY"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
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
        'MASTER_ACCOUNT_II
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1030, 748)
        Me.Controls.Add(Me.CenterPanel)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "MASTER_ACCOUNT_II"
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "MASTER PRODUCT"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TopPanel.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.CenterPanel.ResumeLayout(False)
        Me.RightPanel.ResumeLayout(False)
        Me.CPanel.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.RPanel.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.tdgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LPanel.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents CenterPanel As System.Windows.Forms.Panel
    Friend WithEvents Cancel_Label As System.Windows.Forms.Label
    Friend WithEvents RightPanel As System.Windows.Forms.Panel
    Friend WithEvents RPanel As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Grid_Save_Template As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LPanel As System.Windows.Forms.Panel
    Friend WithEvents CPanel As System.Windows.Forms.Panel
    Public WithEvents DGV As gartaza.MyDataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents MPName As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BTN_Unit As System.Windows.Forms.Label
    Friend WithEvents BTN_Points As System.Windows.Forms.Label
    Friend WithEvents BTN_Batch As System.Windows.Forms.Label
    Friend WithEvents BTN_Product As System.Windows.Forms.Label
    Friend WithEvents BTN_Group As System.Windows.Forms.Label
    Friend WithEvents MPID As System.Windows.Forms.Label
    Friend WithEvents SEARCHTXT As System.Windows.Forms.TextBox
    Friend WithEvents BTN_Bulkunit As System.Windows.Forms.Label
    Friend WithEvents MPGroup As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BTN_Image As System.Windows.Forms.Label
    Public WithEvents PartyTypeTxt As System.Windows.Forms.Label
    Friend WithEvents tdgv As System.Windows.Forms.DataGridView
    Friend WithEvents BTN_Sendsms As System.Windows.Forms.Label
    Friend WithEvents GParticular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GBalance As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
