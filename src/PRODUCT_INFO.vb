' Designer-managed half of a Windows Forms window: it declares the form's buttons, combo box, text
' boxes, check boxes, labels, group boxes and layout panels, plus private state fields that start
' at fixed defaults. The constructor builds the base Form first and then runs InitializeComponent,
' and Dispose releases the component container before the base Form does its own cleanup.
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Management.Smo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PRODUCT_INFO
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skipping when components is Nothing avoids a null dereference, and a False disposing
        ' value means finalization, where other managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the Form's own resources are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BTNNEW As System.Windows.Forms.Button
    Friend WithEvents BTNSave As System.Windows.Forms.Button
    Friend WithEvents BTNEDIT As System.Windows.Forms.Button
    Friend WithEvents BTNDELETE As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Defaultunittxt As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' GroupNameTxt and IDTxt are Buttons, not TextBoxes, so code reading or setting them can use
    ''' only Button members.
    ''' </summary>
    Friend WithEvents GroupNameTxt As System.Windows.Forms.Button
    Friend WithEvents IDTxt As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MinQtytxt As System.Windows.Forms.TextBox
    Friend WithEvents Stopsales As System.Windows.Forms.CheckBox
    Friend WithEvents MaxQtytxt As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Pointschk As System.Windows.Forms.CheckBox

#Region "Variables Declaration"
    ''' <summary>
    ''' InitializeComponent must run after MyBase.New so the Form exists before controls are added
    ''' to it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Dim KeyValue As String
    Dim PartyID As String = ""
    Dim RowIndex As Integer = 0
    Dim PGridRowIndex As Integer = 0
    Private IdStatus As Boolean = True
    Private ImageList As ImageList
    Private FormKeyDown As Boolean = True
    ''' <summary>
    ''' TNode is created with the form, so it is never Nothing, and its keys and values are untyped
    ''' Objects.
    ''' </summary>
    Dim TNode As New Hashtable
    Dim TStop As Boolean = False
    Public NameData As String = ""
    Dim TREEAFTER As Boolean = False
    Dim COPYText As String = ""
    Dim WEditMode As Boolean = False
#End Region

End Class
