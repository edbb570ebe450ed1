' Designer-generated half of a Windows Forms form. It declares the form's labels, panels, context
' menu and grid columns as WithEvents fields, plus three form-level values. The constructor runs
' InitializeComponent, and Dispose releases the designer's component container before the base
' form cleans up.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_BILLCLEAR
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when the designer added no non-visual components, so it is
        ' tested first. Managed parts are released only when disposing is True, not on the
        ' finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form and its child controls are released even
        ' when components was Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LDebit As System.Windows.Forms.Label
    Friend WithEvents L5 As System.Windows.Forms.Label
    Friend WithEvents PCredit As System.Windows.Forms.Panel
    Friend WithEvents LCredit As System.Windows.Forms.Label
    Friend WithEvents L6 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents LNetAmount As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents SalesType As System.Windows.Forms.Label
    Friend WithEvents TDate As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents BTN_Bulkamount As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EdittimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PAID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Receipt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Netamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BALANCE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COMMENT1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COMMENT2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents LDamagereturn As System.Windows.Forms.Label

    ''' <summary>
    ''' Until they are assigned, both Date fields hold Date.MinValue, which is the Date default.
    ''' </summary>
    Dim Billingtime As Date
    ''' <summary>
    ''' modes starts as an empty string rather than Nothing, so string calls on it work before any
    ''' mode is set.
    ''' </summary>
    Dim modes As String = ""
    Dim DateValue As Date
End Class
