Partial Class GENERATE_REPORT
    Inherits System.Windows.Forms.Form

    Friend WithEvents pnlLquery As System.Windows.Forms.Panel
    Friend WithEvents Ledgerquerytxt As System.Windows.Forms.TextBox
    Friend WithEvents pnlMquery As System.Windows.Forms.Panel
    Friend WithEvents ManualQueryTxt As System.Windows.Forms.TextBox
    Friend WithEvents PRINTGRID As System.Windows.Forms.DataGridView
    Friend WithEvents POrder As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PHeaderText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PFont As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents PFORECOLOR As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents PBACKCOLOR As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents PAlign As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PHeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PShowIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PDisplay As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Private WithEvents Panel19 As System.Windows.Forms.Panel
    Private WithEvents Panel20 As System.Windows.Forms.Panel
    Private WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Dialogfieldname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dialogquery As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dialoglabel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dialogvisiblity As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TPSAVE As System.Windows.Forms.TabPage
    Friend WithEvents txtReportID As System.Windows.Forms.ToolStripLabel
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents BTNExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
End Class
