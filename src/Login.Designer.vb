<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Login))
        Me.CMS_Server = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMS_LOADSERVER = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS_Company = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMS_LOADCOMPANY = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BW1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TITLELabel = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TBLControl = New System.Windows.Forms.TableLayoutPanel()
        Me.BTNClose = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlServer = New System.Windows.Forms.Panel()
        Me.TServerName = New System.Windows.Forms.ComboBox()
        Me.BTNServer = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlCompany = New System.Windows.Forms.Panel()
        Me.CCompany = New System.Windows.Forms.ComboBox()
        Me.BTNCompany = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlUser = New System.Windows.Forms.Panel()
        Me.TUserName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlPassword = New System.Windows.Forms.Panel()
        Me.TPassword = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LPROGRESSINFO = New System.Windows.Forms.Label()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.CMS_Server.SuspendLayout()
        Me.CMS_Company.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TBLControl.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnlServer.SuspendLayout()
        Me.pnlCompany.SuspendLayout()
        Me.pnlUser.SuspendLayout()
        Me.pnlPassword.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CMS_Server
        '
        Me.CMS_Server.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMS_LOADSERVER})
        Me.CMS_Server.Name = "CMS"
        Me.CMS_Server.Size = New System.Drawing.Size(136, 26)
        '
        'CMS_LOADSERVER
        '
        Me.CMS_LOADSERVER.Name = "CMS_LOADSERVER"
        Me.CMS_LOADSERVER.Size = New System.Drawing.Size(135, 22)
        Me.CMS_LOADSERVER.Text = "Load Server"
        '
        'CMS_Company
        '
        Me.CMS_Company.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMS_LOADCOMPANY})
        Me.CMS_Company.Name = "CMS"
        Me.CMS_Company.Size = New System.Drawing.Size(156, 26)
        '
        'CMS_LOADCOMPANY
        '
        Me.CMS_LOADCOMPANY.Name = "CMS_LOADCOMPANY"
        Me.CMS_LOADCOMPANY.Size = New System.Drawing.Size(155, 22)
        Me.CMS_LOADCOMPANY.Text = "Load Company"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.BackgroundImage = My.Resources.Resources.mnu_back
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(2, 215)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(380, 15)
        Me.Panel1.TabIndex = 7
        '
        'BW1
        '
        '
        'Timer1
        '
        '
        'TITLELabel
        '
        Me.TITLELabel.BackColor = System.Drawing.Color.Transparent
        Me.TITLELabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TITLELabel.Font = New System.Drawing.Font("Bodoni MT Black", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TITLELabel.ForeColor = System.Drawing.Color.White
        Me.TITLELabel.Location = New System.Drawing.Point(0, 0)
        Me.TITLELabel.Name = "TITLELabel"
        Me.TITLELabel.Size = New System.Drawing.Size(380, 30)
        Me.TITLELabel.TabIndex = 0
        Me.TITLELabel.Text = "LOGIN"
        Me.TITLELabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.BackgroundImage = My.Resources.Resources.mnuback
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.TBLControl)
        Me.Panel2.Controls.Add(Me.TITLELabel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(2, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(380, 30)
        Me.Panel2.TabIndex = 10
        '
        'TBLControl
        '
        Me.TBLControl.BackColor = System.Drawing.Color.Transparent
        Me.TBLControl.ColumnCount = 1
        Me.TBLControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TBLControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TBLControl.Controls.Add(Me.BTNClose, 0, 0)
        Me.TBLControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.TBLControl.Location = New System.Drawing.Point(328, 0)
        Me.TBLControl.Name = "TBLControl"
        Me.TBLControl.RowCount = 1
        Me.TBLControl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TBLControl.Size = New System.Drawing.Size(52, 30)
        Me.TBLControl.TabIndex = 0
        '
        'BTNClose
        '
        Me.BTNClose.AutoSize = True
        Me.BTNClose.BackColor = System.Drawing.Color.Transparent
        Me.BTNClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTNClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNClose.FlatAppearance.BorderSize = 0
        Me.BTNClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNClose.ForeColor = System.Drawing.Color.White
        Me.BTNClose.Image = My.Resources.Resources.BClose
        Me.BTNClose.Location = New System.Drawing.Point(3, 3)
        Me.BTNClose.Name = "BTNClose"
        Me.BTNClose.Size = New System.Drawing.Size(46, 24)
        Me.BTNClose.TabIndex = 1
        Me.BTNClose.UseVisualStyleBackColor = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlServer)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlCompany)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlUser)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlPassword)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(2, 31)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(380, 151)
        Me.FlowLayoutPanel1.TabIndex = 12
        '
        'pnlServer
        '
        Me.pnlServer.Controls.Add(Me.TServerName)
        Me.pnlServer.Controls.Add(Me.BTNServer)
        Me.pnlServer.Controls.Add(Me.Label2)
        Me.pnlServer.Location = New System.Drawing.Point(3, 3)
        Me.pnlServer.Name = "pnlServer"
        Me.pnlServer.Size = New System.Drawing.Size(371, 32)
        Me.pnlServer.TabIndex = 0
        '
        'TServerName
        '
        Me.TServerName.BackColor = System.Drawing.Color.AliceBlue
        Me.TServerName.ContextMenuStrip = Me.CMS_Server
        Me.TServerName.Dock = System.Windows.Forms.DockStyle.Left
        Me.TServerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TServerName.ForeColor = System.Drawing.Color.DimGray
        Me.TServerName.FormattingEnabled = True
        Me.TServerName.Location = New System.Drawing.Point(99, 0)
        Me.TServerName.Name = "TServerName"
        Me.TServerName.Size = New System.Drawing.Size(224, 26)
        Me.TServerName.TabIndex = 4
        '
        'BTNServer
        '
        Me.BTNServer.AutoSize = True
        Me.BTNServer.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BTNServer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNServer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTNServer.Image = My.Resources.Resources.Search
        Me.BTNServer.Location = New System.Drawing.Point(323, 1)
        Me.BTNServer.Name = "BTNServer"
        Me.BTNServer.Size = New System.Drawing.Size(48, 25)
        Me.BTNServer.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 32)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Server name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCompany
        '
        Me.pnlCompany.Controls.Add(Me.CCompany)
        Me.pnlCompany.Controls.Add(Me.BTNCompany)
        Me.pnlCompany.Controls.Add(Me.Label1)
        Me.pnlCompany.Location = New System.Drawing.Point(3, 41)
        Me.pnlCompany.Name = "pnlCompany"
        Me.pnlCompany.Size = New System.Drawing.Size(371, 32)
        Me.pnlCompany.TabIndex = 1
        '
        'CCompany
        '
        Me.CCompany.BackColor = System.Drawing.Color.AliceBlue
        Me.CCompany.ContextMenuStrip = Me.CMS_Company
        Me.CCompany.Dock = System.Windows.Forms.DockStyle.Left
        Me.CCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CCompany.ForeColor = System.Drawing.Color.DimGray
        Me.CCompany.FormattingEnabled = True
        Me.CCompany.Location = New System.Drawing.Point(99, 0)
        Me.CCompany.Name = "CCompany"
        Me.CCompany.Size = New System.Drawing.Size(224, 26)
        Me.CCompany.TabIndex = 4
        '
        'BTNCompany
        '
        Me.BTNCompany.AutoSize = True
        Me.BTNCompany.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BTNCompany.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNCompany.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTNCompany.Image = My.Resources.Resources.Search
        Me.BTNCompany.Location = New System.Drawing.Point(323, 1)
        Me.BTNCompany.Name = "BTNCompany"
        Me.BTNCompany.Size = New System.Drawing.Size(48, 25)
        Me.BTNCompany.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 32)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Company"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlUser
        '
        Me.pnlUser.Controls.Add(Me.TUserName)
        Me.pnlUser.Controls.Add(Me.Label6)
        Me.pnlUser.Location = New System.Drawing.Point(3, 79)
        Me.pnlUser.Name = "pnlUser"
        Me.pnlUser.Size = New System.Drawing.Size(371, 32)
        Me.pnlUser.TabIndex = 2
        '
        'TUserName
        '
        Me.TUserName.BackColor = System.Drawing.Color.AliceBlue
        Me.TUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TUserName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TUserName.ForeColor = System.Drawing.Color.DimGray
        Me.TUserName.Location = New System.Drawing.Point(99, 0)
        Me.TUserName.Name = "TUserName"
        Me.TUserName.Size = New System.Drawing.Size(272, 24)
        Me.TUserName.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 32)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "User name"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlPassword
        '
        Me.pnlPassword.Controls.Add(Me.TPassword)
        Me.pnlPassword.Controls.Add(Me.Label4)
        Me.pnlPassword.Location = New System.Drawing.Point(3, 117)
        Me.pnlPassword.Name = "pnlPassword"
        Me.pnlPassword.Size = New System.Drawing.Size(371, 32)
        Me.pnlPassword.TabIndex = 3
        '
        'TPassword
        '
        Me.TPassword.BackColor = System.Drawing.Color.AliceBlue
        Me.TPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPassword.ForeColor = System.Drawing.Color.DimGray
        Me.TPassword.Location = New System.Drawing.Point(99, 0)
        Me.TPassword.Name = "TPassword"
        Me.TPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TPassword.Size = New System.Drawing.Size(272, 24)
        Me.TPassword.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 32)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Password"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 69.62025!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.37975!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LPROGRESSINFO, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnShow, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(2, 183)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(380, 32)
        Me.TableLayoutPanel1.TabIndex = 13
        '
        'LPROGRESSINFO
        '
        Me.LPROGRESSINFO.BackColor = System.Drawing.Color.Transparent
        Me.LPROGRESSINFO.Dock = System.Windows.Forms.DockStyle.Left
        Me.LPROGRESSINFO.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPROGRESSINFO.ForeColor = System.Drawing.Color.Black
        Me.LPROGRESSINFO.Location = New System.Drawing.Point(3, 0)
        Me.LPROGRESSINFO.Name = "LPROGRESSINFO"
        Me.LPROGRESSINFO.Size = New System.Drawing.Size(82, 32)
        Me.LPROGRESSINFO.TabIndex = 1
        Me.LPROGRESSINFO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AutoSize = True
        Me.Cancel_Button.BackColor = System.Drawing.Color.Transparent
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold)
        Me.Cancel_Button.ForeColor = System.Drawing.Color.White
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(272, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(63, 26)
        Me.Cancel_Button.TabIndex = 7
        Me.Cancel_Button.Text = "cancel"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cancel_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'btnShow
        '
        Me.btnShow.AutoSize = True
        Me.btnShow.BackColor = System.Drawing.Color.Transparent
        Me.btnShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShow.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow.ForeColor = System.Drawing.Color.White
        Me.btnShow.Image = My.Resources.Resources.open
        Me.btnShow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShow.Location = New System.Drawing.Point(208, 3)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(58, 26)
        Me.btnShow.TabIndex = 7
        Me.btnShow.Text = "show"
        Me.btnShow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnShow.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'OK_Button
        '
        Me.OK_Button.AutoSize = True
        Me.OK_Button.BackColor = System.Drawing.Color.Transparent
        Me.OK_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold)
        Me.OK_Button.ForeColor = System.Drawing.Color.White
        Me.OK_Button.Image = My.Resources.Resources.success
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.OK_Button.Location = New System.Drawing.Point(146, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(56, 26)
        Me.OK_Button.TabIndex = 8
        Me.OK_Button.Text = "ok"
        Me.OK_Button.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OK_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.BackgroundImage = My.Resources.Resources.mnu_dark
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(384, 232)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Login"
        Me.Padding = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.CMS_Server.ResumeLayout(False)
        Me.CMS_Company.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TBLControl.ResumeLayout(False)
        Me.TBLControl.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pnlServer.ResumeLayout(False)
        Me.pnlServer.PerformLayout()
        Me.pnlCompany.ResumeLayout(False)
        Me.pnlCompany.PerformLayout()
        Me.pnlUser.ResumeLayout(False)
        Me.pnlUser.PerformLayout()
        Me.pnlPassword.ResumeLayout(False)
        Me.pnlPassword.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CMS_Company As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMS_LOADCOMPANY As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS_Server As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMS_LOADSERVER As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BW1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TITLELabel As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TBLControl As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BTNClose As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlServer As System.Windows.Forms.Panel
    Friend WithEvents TServerName As System.Windows.Forms.ComboBox
    Friend WithEvents BTNServer As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlCompany As System.Windows.Forms.Panel
    Friend WithEvents CCompany As System.Windows.Forms.ComboBox
    Friend WithEvents BTNCompany As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlUser As System.Windows.Forms.Panel
    Friend WithEvents TUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlPassword As System.Windows.Forms.Panel
    Friend WithEvents TPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LPROGRESSINFO As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button

End Class
