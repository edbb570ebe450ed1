' Partial Windows Forms class that declares the form's controls and several state fields, and
' manages their lifetime. Construction runs InitializeComponent, which must happen before any use
' of the WithEvents control fields. Dispose releases the components container, then hands off to
' the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PRODUCT_INFO_II
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components may be Nothing when no container-owned components were created, so it is
        ' checked first; on finalizer-driven calls (disposing False), managed objects are left
        ' alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in both paths, so the form's own handle and child controls are still
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BTNCANCEL As System.Windows.Forms.Button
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
    ''' Despite the Txt suffix, GroupNameTxt and IDTxt are declared as Buttons.
    ''' </summary>
    Friend WithEvents GroupNameTxt As System.Windows.Forms.Button
    Friend WithEvents IDTxt As System.Windows.Forms.Button

    Dim KeyValue As String
    Dim PartyID As String = ""
    Dim RowIndex As Integer = 0
    Dim PGridRowIndex As Integer = 0
#Region "FormEvents"
    Dim IdStatus As Boolean = True
    Dim ImageList As ImageList
    Dim FormKeyDown As Boolean = True
    ''' <summary>
    ''' TNode and al are allocated for each form instance when it is constructed, before the
    ''' constructor body runs.
    ''' </summary>
    Private TNode As New Hashtable
    Dim TStop As Boolean = False
    Dim TREEAFTER As Boolean = False
    Dim COPYText As String = ""
    Dim WEditMode As Boolean = False
    Dim al As New ArrayList
    Dim h As Integer = 0
#End Region

    ''' <summary>
    ''' InitializeComponent builds and wires the controls; the WithEvents fields stay Nothing until
    ''' it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
