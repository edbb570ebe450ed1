<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AGSForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AGSForm))
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.BTN_Accountyear = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BTN_Connect = New System.Windows.Forms.Label
        Me.BTN_Backup = New System.Windows.Forms.Label
        Me.BTN_Reports = New System.Windows.Forms.Label
        Me.BTN_Transactions = New System.Windows.Forms.Label
        Me.BTN_Master = New System.Windows.Forms.Label
        Me.BTN_Login = New System.Windows.Forms.Label
        Me.BTN_Connection = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.BTN_Company = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.BTN_User = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.midPANEL = New System.Windows.Forms.Panel
        Me.BTN_About = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.BTN_Tamil = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.BTN_Newcompany = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.BTN_Settings = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.BTN_Printer = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.BTN_Licence = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.BTN_Help = New System.Windows.Forms.Button
        Me.rightPANEL = New System.Windows.Forms.Panel
        Me.BTN_Close = New System.Windows.Forms.Button
        Me.leftPANEL = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.BTN_Minimize = New System.Windows.Forms.Button
        Me.PNL_Button = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.midPANEL.SuspendLayout()
        Me.rightPANEL.SuspendLayout()
        Me.leftPANEL.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.mnu_back_2
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.BTN_Backup)
        Me.Panel3.Controls.Add(Me.BTN_Reports)
        Me.Panel3.Controls.Add(Me.BTN_Transactions)
        Me.Panel3.Controls.Add(Me.BTN_Master)
        Me.Panel3.Controls.Add(Me.BTN_Login)
        Me.Panel3.Controls.Add(Me.BTN_Connection)
        Me.Panel3.Controls.Add(Me.Panel20)
        Me.Panel3.Controls.Add(Me.Panel9)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1097, 69)
        Me.Panel3.TabIndex = 19
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.BTN_Accountyear)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(677, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(100, 69)
        Me.Panel2.TabIndex = 8
        '
        'BTN_Accountyear
        '
        Me.BTN_Accountyear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Accountyear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Accountyear.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Accountyear.ForeColor = System.Drawing.Color.Black
        Me.BTN_Accountyear.Image = My.Resources.Resources.master
        Me.BTN_Accountyear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Accountyear.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Accountyear.Name = "BTN_Accountyear"
        Me.BTN_Accountyear.Size = New System.Drawing.Size(100, 69)
        Me.BTN_Accountyear.TabIndex = 4
        Me.BTN_Accountyear.Text = "AccountYear"
        Me.BTN_Accountyear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.BTN_Connect)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(777, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 69)
        Me.Panel1.TabIndex = 7
        '
        'BTN_Connect
        '
        Me.BTN_Connect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Connect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Connect.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Connect.ForeColor = System.Drawing.Color.Black
        Me.BTN_Connect.Image = My.Resources.Resources.recent
        Me.BTN_Connect.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Connect.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Connect.Name = "BTN_Connect"
        Me.BTN_Connect.Size = New System.Drawing.Size(100, 69)
        Me.BTN_Connect.TabIndex = 4
        Me.BTN_Connect.Text = "Connect"
        Me.BTN_Connect.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTN_Backup
        '
        Me.BTN_Backup.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Backup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Backup.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Backup.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Backup.ForeColor = System.Drawing.Color.Black
        Me.BTN_Backup.Image = My.Resources.Resources.Backupp
        Me.BTN_Backup.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Backup.Location = New System.Drawing.Point(420, 0)
        Me.BTN_Backup.Name = "BTN_Backup"
        Me.BTN_Backup.Size = New System.Drawing.Size(82, 69)
        Me.BTN_Backup.TabIndex = 6
        Me.BTN_Backup.Tag = "m3*"
        Me.BTN_Backup.Text = "Backup"
        Me.BTN_Backup.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_Backup.Visible = False
        '
        'BTN_Reports
        '
        Me.BTN_Reports.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Reports.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Reports.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Reports.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Reports.ForeColor = System.Drawing.Color.Black
        Me.BTN_Reports.Image = My.Resources.Resources.reportopen
        Me.BTN_Reports.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Reports.Location = New System.Drawing.Point(338, 0)
        Me.BTN_Reports.Name = "BTN_Reports"
        Me.BTN_Reports.Size = New System.Drawing.Size(82, 69)
        Me.BTN_Reports.TabIndex = 5
        Me.BTN_Reports.Tag = "m10*"
        Me.BTN_Reports.Text = "Reports"
        Me.BTN_Reports.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_Reports.Visible = False
        '
        'BTN_Transactions
        '
        Me.BTN_Transactions.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Transactions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Transactions.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Transactions.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Transactions.ForeColor = System.Drawing.Color.Black
        Me.BTN_Transactions.Image = My.Resources.Resources.folderclosed
        Me.BTN_Transactions.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Transactions.Location = New System.Drawing.Point(246, 0)
        Me.BTN_Transactions.Name = "BTN_Transactions"
        Me.BTN_Transactions.Size = New System.Drawing.Size(92, 69)
        Me.BTN_Transactions.TabIndex = 4
        Me.BTN_Transactions.Tag = "m2*"
        Me.BTN_Transactions.Text = "Transaction"
        Me.BTN_Transactions.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_Transactions.Visible = False
        '
        'BTN_Master
        '
        Me.BTN_Master.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Master.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Master.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Master.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Master.ForeColor = System.Drawing.Color.Black
        Me.BTN_Master.Image = My.Resources.Resources.tax
        Me.BTN_Master.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Master.Location = New System.Drawing.Point(164, 0)
        Me.BTN_Master.Name = "BTN_Master"
        Me.BTN_Master.Size = New System.Drawing.Size(82, 69)
        Me.BTN_Master.TabIndex = 3
        Me.BTN_Master.Tag = "m1*"
        Me.BTN_Master.Text = "Master"
        Me.BTN_Master.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_Master.Visible = False
        '
        'BTN_Login
        '
        Me.BTN_Login.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Login.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Login.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Login.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Login.ForeColor = System.Drawing.Color.Black
        Me.BTN_Login.Image = My.Resources.Resources.taskbar
        Me.BTN_Login.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Login.Location = New System.Drawing.Point(82, 0)
        Me.BTN_Login.Name = "BTN_Login"
        Me.BTN_Login.Size = New System.Drawing.Size(82, 69)
        Me.BTN_Login.TabIndex = 2
        Me.BTN_Login.Text = "Login"
        Me.BTN_Login.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTN_Connection
        '
        Me.BTN_Connection.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Connection.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Connection.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Connection.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Connection.ForeColor = System.Drawing.Color.Black
        Me.BTN_Connection.Image = My.Resources.Resources.searchbatch
        Me.BTN_Connection.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Connection.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Connection.Name = "BTN_Connection"
        Me.BTN_Connection.Size = New System.Drawing.Size(82, 69)
        Me.BTN_Connection.TabIndex = 1
        Me.BTN_Connection.Text = "Connection"
        Me.BTN_Connection.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.Transparent
        Me.Panel20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel20.Controls.Add(Me.BTN_Company)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel20.Location = New System.Drawing.Point(877, 0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(100, 69)
        Me.Panel20.TabIndex = 3
        '
        'BTN_Company
        '
        Me.BTN_Company.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Company.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Company.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Company.ForeColor = System.Drawing.Color.Black
        Me.BTN_Company.Image = My.Resources.Resources.connect
        Me.BTN_Company.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Company.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Company.Name = "BTN_Company"
        Me.BTN_Company.Size = New System.Drawing.Size(100, 69)
        Me.BTN_Company.TabIndex = 4
        Me.BTN_Company.Text = "Company"
        Me.BTN_Company.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel9.Controls.Add(Me.BTN_User)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(977, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(120, 69)
        Me.Panel9.TabIndex = 2
        '
        'BTN_User
        '
        Me.BTN_User.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_User.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_User.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_User.ForeColor = System.Drawing.Color.Black
        Me.BTN_User.Image = My.Resources.Resources.bulkunit
        Me.BTN_User.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_User.Location = New System.Drawing.Point(0, 0)
        Me.BTN_User.Name = "BTN_User"
        Me.BTN_User.Size = New System.Drawing.Size(120, 69)
        Me.BTN_User.TabIndex = 4
        Me.BTN_User.Text = "User"
        Me.BTN_User.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.midPANEL)
        Me.Panel7.Controls.Add(Me.rightPANEL)
        Me.Panel7.Controls.Add(Me.leftPANEL)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 69)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1097, 36)
        Me.Panel7.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(833, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 36)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "|"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'midPANEL
        '
        Me.midPANEL.Controls.Add(Me.BTN_About)
        Me.midPANEL.Controls.Add(Me.Label13)
        Me.midPANEL.Controls.Add(Me.BTN_Tamil)
        Me.midPANEL.Controls.Add(Me.Label9)
        Me.midPANEL.Controls.Add(Me.BTN_Newcompany)
        Me.midPANEL.Controls.Add(Me.Label8)
        Me.midPANEL.Controls.Add(Me.BTN_Settings)
        Me.midPANEL.Controls.Add(Me.Label6)
        Me.midPANEL.Controls.Add(Me.BTN_Printer)
        Me.midPANEL.Controls.Add(Me.Label4)
        Me.midPANEL.Controls.Add(Me.BTN_Licence)
        Me.midPANEL.Controls.Add(Me.Label2)
        Me.midPANEL.Controls.Add(Me.BTN_Help)
        Me.midPANEL.Dock = System.Windows.Forms.DockStyle.Left
        Me.midPANEL.Location = New System.Drawing.Point(100, 0)
        Me.midPANEL.Name = "midPANEL"
        Me.midPANEL.Size = New System.Drawing.Size(733, 36)
        Me.midPANEL.TabIndex = 8
        '
        'BTN_About
        '
        Me.BTN_About.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_About.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_About.FlatAppearance.BorderSize = 0
        Me.BTN_About.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
        Me.BTN_About.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Orange
        Me.BTN_About.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.BTN_About.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_About.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_About.ForeColor = System.Drawing.Color.White
        Me.BTN_About.Image = My.Resources.Resources.BMax
        Me.BTN_About.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_About.Location = New System.Drawing.Point(643, 0)
        Me.BTN_About.Name = "BTN_About"
        Me.BTN_About.Size = New System.Drawing.Size(81, 36)
        Me.BTN_About.TabIndex = 26
        Me.BTN_About.Tag = "about"
        Me.BTN_About.Text = "About"
        Me.BTN_About.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(633, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(10, 36)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "|"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Tamil
        '
        Me.BTN_Tamil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Tamil.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Tamil.FlatAppearance.BorderSize = 0
        Me.BTN_Tamil.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
        Me.BTN_Tamil.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Orange
        Me.BTN_Tamil.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.BTN_Tamil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Tamil.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Tamil.ForeColor = System.Drawing.Color.White
        Me.BTN_Tamil.Image = My.Resources.Resources.BMax
        Me.BTN_Tamil.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_Tamil.Location = New System.Drawing.Point(556, 0)
        Me.BTN_Tamil.Name = "BTN_Tamil"
        Me.BTN_Tamil.Size = New System.Drawing.Size(77, 36)
        Me.BTN_Tamil.TabIndex = 24
        Me.BTN_Tamil.Tag = "tamil"
        Me.BTN_Tamil.Text = "Tamil"
        Me.BTN_Tamil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(546, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(10, 36)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "|"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Newcompany
        '
        Me.BTN_Newcompany.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Newcompany.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Newcompany.FlatAppearance.BorderSize = 0
        Me.BTN_Newcompany.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
        Me.BTN_Newcompany.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Orange
        Me.BTN_Newcompany.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.BTN_Newcompany.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Newcompany.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Newcompany.ForeColor = System.Drawing.Color.White
        Me.BTN_Newcompany.Image = My.Resources.Resources.BMax
        Me.BTN_Newcompany.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_Newcompany.Location = New System.Drawing.Point(414, 0)
        Me.BTN_Newcompany.Name = "BTN_Newcompany"
        Me.BTN_Newcompany.Size = New System.Drawing.Size(132, 36)
        Me.BTN_Newcompany.TabIndex = 22
        Me.BTN_Newcompany.Text = "New company"
        Me.BTN_Newcompany.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(404, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 36)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "|"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Settings
        '
        Me.BTN_Settings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Settings.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Settings.FlatAppearance.BorderSize = 0
        Me.BTN_Settings.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
        Me.BTN_Settings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Orange
        Me.BTN_Settings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.BTN_Settings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Settings.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Settings.ForeColor = System.Drawing.Color.White
        Me.BTN_Settings.Image = My.Resources.Resources.BMax
        Me.BTN_Settings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_Settings.Location = New System.Drawing.Point(307, 0)
        Me.BTN_Settings.Name = "BTN_Settings"
        Me.BTN_Settings.Size = New System.Drawing.Size(97, 36)
        Me.BTN_Settings.TabIndex = 20
        Me.BTN_Settings.Text = "Settings"
        Me.BTN_Settings.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(297, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(10, 36)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "|"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Printer
        '
        Me.BTN_Printer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Printer.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Printer.FlatAppearance.BorderSize = 0
        Me.BTN_Printer.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
        Me.BTN_Printer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Orange
        Me.BTN_Printer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.BTN_Printer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Printer.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Printer.ForeColor = System.Drawing.Color.White
        Me.BTN_Printer.Image = My.Resources.Resources.BMax
        Me.BTN_Printer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_Printer.Location = New System.Drawing.Point(208, 0)
        Me.BTN_Printer.Name = "BTN_Printer"
        Me.BTN_Printer.Size = New System.Drawing.Size(89, 36)
        Me.BTN_Printer.TabIndex = 18
        Me.BTN_Printer.Text = "Printer"
        Me.BTN_Printer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(198, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(10, 36)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "|"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Licence
        '
        Me.BTN_Licence.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Licence.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Licence.FlatAppearance.BorderSize = 0
        Me.BTN_Licence.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
        Me.BTN_Licence.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Orange
        Me.BTN_Licence.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.BTN_Licence.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Licence.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Licence.ForeColor = System.Drawing.Color.White
        Me.BTN_Licence.Image = My.Resources.Resources.BMax
        Me.BTN_Licence.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.BTN_Licence.Location = New System.Drawing.Point(83, 0)
        Me.BTN_Licence.Name = "BTN_Licence"
        Me.BTN_Licence.Size = New System.Drawing.Size(115, 36)
        Me.BTN_Licence.TabIndex = 16
        Me.BTN_Licence.Text = "Licence"
        Me.BTN_Licence.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(73, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 36)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "|"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Help
        '
        Me.BTN_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Help.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Help.FlatAppearance.BorderSize = 0
        Me.BTN_Help.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
        Me.BTN_Help.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Orange
        Me.BTN_Help.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.BTN_Help.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Help.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Help.ForeColor = System.Drawing.Color.White
        Me.BTN_Help.Image = My.Resources.Resources.BMax
        Me.BTN_Help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_Help.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Help.Name = "BTN_Help"
        Me.BTN_Help.Size = New System.Drawing.Size(73, 36)
        Me.BTN_Help.TabIndex = 14
        Me.BTN_Help.Text = "Help"
        Me.BTN_Help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rightPANEL
        '
        Me.rightPANEL.Controls.Add(Me.BTN_Close)
        Me.rightPANEL.Dock = System.Windows.Forms.DockStyle.Right
        Me.rightPANEL.Location = New System.Drawing.Point(987, 0)
        Me.rightPANEL.Name = "rightPANEL"
        Me.rightPANEL.Size = New System.Drawing.Size(110, 36)
        Me.rightPANEL.TabIndex = 7
        '
        'BTN_Close
        '
        Me.BTN_Close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Close.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Close.FlatAppearance.BorderSize = 0
        Me.BTN_Close.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
        Me.BTN_Close.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Orange
        Me.BTN_Close.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.BTN_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Close.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Close.ForeColor = System.Drawing.Color.White
        Me.BTN_Close.Image = My.Resources.Resources.BMax
        Me.BTN_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTN_Close.Location = New System.Drawing.Point(6, 0)
        Me.BTN_Close.Name = "BTN_Close"
        Me.BTN_Close.Size = New System.Drawing.Size(104, 36)
        Me.BTN_Close.TabIndex = 13
        Me.BTN_Close.Text = "Close             x "
        Me.BTN_Close.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'leftPANEL
        '
        Me.leftPANEL.Controls.Add(Me.Label3)
        Me.leftPANEL.Controls.Add(Me.BTN_Minimize)
        Me.leftPANEL.Dock = System.Windows.Forms.DockStyle.Left
        Me.leftPANEL.Location = New System.Drawing.Point(0, 0)
        Me.leftPANEL.Name = "leftPANEL"
        Me.leftPANEL.Size = New System.Drawing.Size(100, 36)
        Me.leftPANEL.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(90, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 36)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "|"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Minimize
        '
        Me.BTN_Minimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Minimize.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Minimize.FlatAppearance.BorderSize = 0
        Me.BTN_Minimize.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
        Me.BTN_Minimize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Orange
        Me.BTN_Minimize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.BTN_Minimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Minimize.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Minimize.ForeColor = System.Drawing.Color.White
        Me.BTN_Minimize.Image = My.Resources.Resources.BMax
        Me.BTN_Minimize.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BTN_Minimize.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Minimize.Name = "BTN_Minimize"
        Me.BTN_Minimize.Size = New System.Drawing.Size(109, 36)
        Me.BTN_Minimize.TabIndex = 14
        Me.BTN_Minimize.Text = "   -   Minimize"
        Me.BTN_Minimize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PNL_Button
        '
        Me.PNL_Button.AutoScroll = True
        Me.PNL_Button.BackColor = System.Drawing.SystemColors.Control
        Me.PNL_Button.BackgroundImage = My.Resources.Resources.ElreTro
        Me.PNL_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PNL_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PNL_Button.ForeColor = System.Drawing.Color.Black
        Me.PNL_Button.Location = New System.Drawing.Point(0, 105)
        Me.PNL_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.PNL_Button.Name = "PNL_Button"
        Me.PNL_Button.Size = New System.Drawing.Size(1097, 490)
        Me.PNL_Button.TabIndex = 22
        '
        'AGSForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1097, 595)
        Me.Controls.Add(Me.PNL_Button)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AGSForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "agsform"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.midPANEL.ResumeLayout(False)
        Me.rightPANEL.ResumeLayout(False)
        Me.leftPANEL.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents BTN_Company As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents BTN_User As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents rightPANEL As System.Windows.Forms.Panel
    Friend WithEvents leftPANEL As System.Windows.Forms.Panel
    Friend WithEvents BTN_Close As System.Windows.Forms.Button
    Friend WithEvents BTN_Minimize As System.Windows.Forms.Button
    Friend WithEvents PNL_Button As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents midPANEL As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BTN_Tamil As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BTN_Newcompany As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BTN_Settings As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BTN_Printer As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BTN_Licence As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BTN_Help As System.Windows.Forms.Button
    Friend WithEvents BTN_About As System.Windows.Forms.Button
    Friend WithEvents BTN_Login As System.Windows.Forms.Label
    Friend WithEvents BTN_Connection As System.Windows.Forms.Label
    Public WithEvents BTN_Backup As System.Windows.Forms.Label
    Friend WithEvents BTN_Reports As System.Windows.Forms.Label
    Friend WithEvents BTN_Transactions As System.Windows.Forms.Label
    Friend WithEvents BTN_Master As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BTN_Connect As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BTN_Accountyear As System.Windows.Forms.Label
End Class
