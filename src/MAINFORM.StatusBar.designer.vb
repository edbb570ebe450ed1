Partial Class MAINFORM
    Inherits System.Windows.Forms.Form

    Friend WithEvents SHORTDETAIL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SUMMARYDETAIL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MDITAB As MdiTabControl.TabControl
    Friend WithEvents RECENT As System.Windows.Forms.Button
    Friend WithEvents STATUS_PNL As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents CompanyName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SERVERNAME As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Username As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MDI_PNL As System.Windows.Forms.Panel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BTNPrinters As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BTN_Quickwindow As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BTN_cleartemp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Systemname As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Databasename As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Usertype As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Login_Menu As System.Windows.Forms.ToolStripStatusLabel
End Class
