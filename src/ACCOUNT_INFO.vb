' Declares part of a Windows Forms window: a few labels and text boxes, private state fields with
' starting values, a constructor that builds the designer layout, and a Dispose override that
' frees the component container before the base form cleans up.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ACCOUNT_INFO
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents BasicSalaryTxt As System.Windows.Forms.TextBox
    Friend WithEvents EmailID1Txt As System.Windows.Forms.TextBox
    Friend WithEvents DOBTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ShortNameTxt As Tamiltxt

    Dim KeyValue As String
    Dim PartyID As String = ""

    Dim RowIndex As Integer = 0
    Dim PGridRowIndex As Integer = 0
    Dim IdStatus As Boolean = True

    Dim ImageList As System.Windows.Forms.ImageList
    Dim FormKeyDown As Boolean = True
    Dim TNode As New Hashtable
    Dim TStop As Boolean = False
    Public Read As Boolean = False
    Private TREEAFTER As Boolean = False
    Private MaritalStatusTxt As String = ""


    Dim COPYText As String = ""


    Public NameData As String = ""
    Private WEditMode As Boolean = False
    Dim dt As New DataTable
    Dim OLDNAME As String = ""

    ''' <summary>
    ''' InitializeComponent creates the controls, so they are Nothing until the constructor has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is freed only on an explicit Dispose call, when disposing is True, and
        ' only if it was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
