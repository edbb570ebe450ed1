' Declares the designer half of the main window form. It holds public hashtables, array lists,
' counters and strings that other code can read and change, and it releases the designer's
' component container on disposal. Every field declared with New gets its object when the form is
' built.
Imports VB = Microsoft.VisualBasic
Imports MdiTabControl
Imports System.Data.SqlClient
Imports System.IO
Imports CarlosAg.ExcelXmlWriter
Imports iTextSharp.text.pdf
Imports iTextSharp.text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MAINFORM
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public TAMIL As New Hashtable
    Public ENGLISH As New Hashtable
    Public ArrWordList As New Hashtable
    Public tArrWordList As New Hashtable
    ''' <summary>
    ''' AccountDetails has no initializer and stays Nothing until it is assigned, unlike the
    ''' empty-string fields.
    ''' </summary>
    Public AccountDetails As String
    Public MVNo As String = ""
    Dim PATH As String
    Public PurchaseList As New ArrayList
    Public SalesList As New ArrayList
    Public InventoryList As New ArrayList
    Public ProductionList As New ArrayList
    Public CashList As New ArrayList

    Public P_NO As Integer = 0
    Public I_NO As Integer = 0
    Public s_NO As Integer = 0
    Public C_NO As Integer = 0
    Public PR_NO As Integer = 0
    Public SalesFNO As Integer = 0
    Public PurchaseFNO As Integer = 0
    Public InventoryFNO As Integer = 0
    Public ProductionFNO As Integer = 0
    Public CashFNO As Integer = 0
    Public Current_Grid_Form As String = ""
    ''' <summary>
    ''' Built from Application.StartupPath when the form is created, so the file sits beside the
    ''' executable whatever the working directory is.
    ''' </summary>
    Private PRINTER_PATH As String = Application.StartupPath & "\PRINTER_NAME.TXT"
    ''' <summary>
    ''' Unlike the other tables, this one is not created here and stays Nothing until it is
    ''' assigned.
    ''' </summary>
    Private MENU_HLIST As Hashtable

    Public GENERAL_OPTIONS_1 As New Hashtable
    Public GENERAL_OPTIONS_2 As New Hashtable
    Public GENERAL_OPTIONS_3 As New Hashtable
    Public GENERAL_OPTIONS_4 As New Hashtable
    Public Licence As String = ""
    Public PrinterArrayList As New ArrayList
    Private ATS As New ArrayList
    Private HTS As New Hashtable
    Private MNU_Click As New Hashtable
    Public STOPCLOSE As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' When disposing is False the call comes from finalization, and managed components
            ' must not be touched. components is Nothing when the designer created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
