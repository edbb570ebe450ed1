' Routes a report menu click to one of four report views, chosen by the clicked item's accessible
' name and keyed by the item's name as the report id. The preview, Crystal and loader views open
' as new tabs in MDITAB, while the GUI path hands off to a print routine. The GUI and Crystal
' paths show REPORT_DIALOG modally, act only when it returns OK, and dispose it either way.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports Microsoft.VisualBasic

Partial Public Class MAINFORM
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' The sender is read late-bound, so any menu control exposing Text, Name and AccessibleName can
  ''' be wired here; the lowercased caption becomes the report name and tab title.
  ''' </summary>
  Public Sub MENUCLICK(ByVal SENDER As Object, ByVal E As System.EventArgs)
    Dim Menutext As String = SENDER.Text.ToString.ToLower
    Dim REPORTID As String = SENDER.Name
    Dim Type$ = SENDER.AccessibleName()
    ' Matching is case-insensitive, so "CUIReport" picks this branch; a value matching none of the
    ' three falls to the loader branch.
    If (Type.ToLower = "cuireport") Then
      Dim DOSPREVIEW As New DOS_PREVIEW
      ' Receives the type string itself, not a stored query.
      DOSPREVIEW.MANUALQUERY = Type
      DOSPREVIEW.ReportID = REPORTID
      DOSPREVIEW.ReportName = Menutext
      MDITAB.TabPages.Add(DOSPREVIEW)

    ElseIf (Type.ToLower = "guireport") Then
      ' Doubling single quotes keeps the id one SQL string literal; a null MANUALQUERY comes back
      ' as an empty string.
      Dim P As Object = General_Class.SingleString("SELECT IsNull(MANUALQUERY,'') FROM Report_ConfigQuery WHERE REPORTID= '" & Replace(REPORTID, "'", "''") & "'")
      Dim FD As Object = ""
      Dim TD As Object = ""
      Dim EM As Object = ""
      Dim REPORT_DIALOG As New REPORT_DIALOG
      REPORT_DIALOG.reportid = REPORTID
      If REPORT_DIALOG.ShowDialog() = Windows.Forms.DialogResult.OK Then
        Dim DATEFORMAT = "MM/dd/yyyy"
        FD = Format(REPORT_DIALOG.Tfromdate.Value, DATEFORMAT)
        TD = Format(REPORT_DIALOG.Ttodate.Value, DATEFORMAT)
        EM = REPORT_DIALOG.Ttextname1.Text
        ' Passes the stored query and the first text box value to the print routine.
        Call General_Class.Set_Print_GUIReportInfo(P, EM, True, REPORTID, Menutext)
      End If
      REPORT_DIALOG.Dispose()
    ElseIf (Type.ToLower = "clreport") Then
      Dim P As Object = General_Class.SingleString("SELECT IsNull(MANUALQUERY,'') FROM Report_ConfigQuery WHERE REPORTID= '" & Replace(REPORTID, "'", "''") & "'")
      Dim FD As Object = ""
      Dim TD As Object = ""
      Dim EM As Object = ""
      Dim Fdate As Object = ""
      Dim Tdate As Object = ""
      Dim REPORT_DIALOG As New REPORT_DIALOG
      REPORT_DIALOG.reportid = REPORTID
      If REPORT_DIALOG.ShowDialog() = Windows.Forms.DialogResult.OK Then
        Dim DATEFORMAT = "MM/dd/yyyy"
        Dim CR_REPORT As New CrystalReport

        CR_REPORT.textname1 = REPORT_DIALOG.Ttextname1.Text
        CR_REPORT.textname2 = REPORT_DIALOG.Ttextname2.Text
        CR_REPORT.textname3 = REPORT_DIALOG.Ttextname3.Text

        ' Dates are MM/dd/yyyy for the report, month-year without zero padding, and dd/MM/yyyy for
        ' display: 5 March 2024 gives "03/05/2024", "3-2024" and "05/03/2024".
        CR_REPORT.fromdate = Format(REPORT_DIALOG.Tfromdate.Value, "MM/dd/yyyy")
        CR_REPORT.frommonth = REPORT_DIALOG.Tfromdate.Value.Month.ToString + "-" + REPORT_DIALOG.Tfromdate.Value.Year.ToString
        CR_REPORT.tomonth = REPORT_DIALOG.Ttodate.Value.Month.ToString + "-" + REPORT_DIALOG.Ttodate.Value.Year.ToString
        CR_REPORT.todate = Format(REPORT_DIALOG.Ttodate.Value, "MM/dd/yyyy")

        CR_REPORT.vfromdate = Format(REPORT_DIALOG.Tfromdate.Value, "dd/MM/yyyy")
        CR_REPORT.vtodate = Format(REPORT_DIALOG.Ttodate.Value, "dd/MM/yyyy")

        ' The id fills both datareport and reportid.
        CR_REPORT.datareport = REPORTID
        CR_REPORT.reportid = REPORTID
        CR_REPORT.reportname = Menutext
        CR_REPORT.Text = Menutext ' REPORTNAME
        MDITAB.TabPages.Add(CR_REPORT)
      End If
      REPORT_DIALOG.Dispose()
    Else
      ' Any failure here is shown in a message box and no tab opens.
      Try
        Dim LOAD_REPORT As New LOAD_REPORT
        LOAD_REPORT.Text = Menutext ' REPORTNAME
        LOAD_REPORT.ReportName = Menutext ' REPORTNAME
        LOAD_REPORT.ReportID = REPORTID
        MDITAB.TabPages.Add(LOAD_REPORT)
      Catch ex As Exception
        MessageBox.Show(ex.Message)

      End Try

    End If
  End Sub

End Class
