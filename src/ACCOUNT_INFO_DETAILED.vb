' Declares the controls and form-level state of a Windows Forms window that displays an account's
' details: its names, admission number, join date, fees, book amount, PIN, a photo and proof and
' resume entries. The controls are created and laid out by InitializeComponent, which the
' constructor calls, and Dispose releases them along with the designer's component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ACCOUNT_INFO_DETAILED
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this class handle these controls' events through Handles clauses.
    ''' Friend makes the controls reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents FullNameTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ShortNameTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents NameTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents DateOfJoinTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents BookAmountTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents JoinfeesTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents AdmissionNoTxt As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Despite the Txt suffix, GroupNameTxt is a Button, so whatever it shows is a caption the user
    ''' cannot edit.
    ''' </summary>
    Friend WithEvents GroupNameTxt As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents TImage As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BTNPHOTOEXPORT As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Proof1NameTxt, ResumeNameTxt and Proof2Nametxt are Labels, so they only display text and the
    ''' user cannot type into them.
    ''' </summary>
    Friend WithEvents Proof1NameTxt As System.Windows.Forms.Label
    Friend WithEvents ResumeNameTxt As System.Windows.Forms.Label
    Friend WithEvents Proof2Nametxt As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents PinTxt As System.Windows.Forms.TextBox
    ''' <summary>
    ''' IDTxt is also a Button rather than a TextBox.
    ''' </summary>
    Friend WithEvents IDTxt As System.Windows.Forms.Button

    ''' <summary>
    ''' KeyValue starts as Nothing, while PartyID starts as an empty string, so any check on the two
    ''' has to handle different empty states.
    ''' </summary>
    Dim KeyValue As String
    Dim PartyID As String = ""
    Dim RowIndex As Integer = 0
    Dim PGridRowIndex As Integer = 0
    ''' <summary>
    ''' IdStatus and FormKeyDown start as True and the other flags start as False, so code reading
    ''' these flags before anything sets them gets those defaults.
    ''' </summary>
    Dim IdStatus As Boolean = True
    Dim ImageList As ImageList

    Dim FormKeyDown As Boolean = True


    ''' <summary>
    ''' TNode and dt are created anew for each form instance, so two open copies of this form never
    ''' share their table or hashtable.
    ''' </summary>
    Dim TNode As New Hashtable

    Dim TStop As Boolean = False
    Dim TREEAFTER As Boolean = False
    Dim MaritalStatusTxt As String = ""
    Dim COPYText As String = ""
    Dim WEditMode As Boolean = False
    Dim dt As New DataTable
    Dim OLDNAME As String = ""

    ''' <summary>
    ''' InitializeComponent must run first, because every control field is Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no container-owned components, and this
        ' check avoids calling Dispose on it in that case. It is disposed only on an explicit
        ' Dispose, not when disposing is False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's window and child controls are released
        ' even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
