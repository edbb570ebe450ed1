' Provides a form that fills its CrystalReportViewer with one of three reports, chosen by the code
' in datareport when the form loads. Each report method runs a parameterized query through a
' SqlDataAdapter on the connection from Con_Open. It then fills a DataSet table and binds it to a
' new typed report. Callers must set datareport and the fields that report reads before the form
' loads, because only the load event triggers the choice.
Imports System.Data.SqlClient
Public Class CrystalReport
    Private Da As SqlDataAdapter
    Private DT As DataTable
    Public Birthdate, Star, Gender, Community, Caste, Searchstar, Resultstar, Operators, DataID As String
    ''' <summary>
    ''' Holds the report code. Any value other than the three codes handled in TITLELabel_Click
    ''' leaves the viewer empty.
    ''' </summary>
    Public datareport As String = ""
    Public textname1 As String = ""
    Public textname2 As String = ""
    Public textname3 As String = ""
    Public tomonth As String
    Public frommonth As String
    Public fromdate As String = ""
    Public todate As String = ""
    Public textname As String = ""
    Public vfromdate As String = ""
    Public vtodate As String = ""
    Public reportname As String = ""
    Public reportid As String = ""
    ''' <summary>
    ''' Dispatches on the exact text of datareport. The matching is case-sensitive, and only the
    ''' first matching branch runs.
    ''' </summary>
    Private Sub TITLELabel_Click()
        If datareport = "M10_8_1" Then
            SaleREPORT()
        ElseIf datareport = "M10_2_3_7" Then
            payrollREPORT()
        ElseIf datareport = "M10_8_2" Then
            attendanceREPORT()
        End If
    End Sub
    ''' <summary>
    ''' Brings the main form back into view whenever this form closes.
    ''' </summary>
    Private Sub Marriagereport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MAINFORM.Show()
    End Sub
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TITLELabel_Click()
    End Sub
    Public Sub SaleREPORT()
        Try
            ' The #textname1# and #condition# markers are text placeholders. The company name and
            ' bill details go in as SQL parameters instead.
            Dim SSQL As String = ("SELECT (SELECT NAME FROM MASTER_PRODUCT WHERE SH.PRODUCT=ID) AS Product,(SELECT BDescription+''+Package FROM Master_BatchList WHERE SH.BatchNo=ID) AS Batch,H.Quantity as Qty,(Select Name from Master_Unit Where ID=(Select Unit  From Master_Pricelist Where ID=sh.Unit )) as Unit,SalesRate,PurchaseRate,MRPRate,DiscountRate as DiscRate,DiscountAmount,(Select Name From Master_Account Where SH.Tax=ID) as Tax,TaxAmount,Deductionrate1 as CDRate ,Deductionamount1 as CDAmount,H.NetAmount ,'VNo:'+H.VNo+', Date:'+Convert(NVarchar(20),H.Date,103)+', Account:'+(Select name from Master_Account Where ID=H.Account )+', Ref:'+IsNull(H.RefVNo,'') +' '+IsNull(RefDate,'')  as Reference,H.Netamount as HNetamount,H.Discount1 as HDiscount,H.InvoiceValue,H.Message,@BillDetails as Billdetails,@Company as Company  FROM #textname1#_BODY SH Left join #textname1#_Header H On H.VNo=Sh.VNO #condition#")

            ' Table names cannot be parameters, so they are spliced in as bracket-quoted
            ' identifiers. For example, textname1 = Sales gives [Sales_BODY] and [Sales_Header].
            SSQL = SSQL.Replace("#textname1#_BODY", QuoteIdentifier(textname1 & "_BODY"))
            SSQL = SSQL.Replace("#textname1#_Header", QuoteIdentifier(textname1 & "_Header"))
            SSQL = SSQL.Replace("#textname2#", textname2)
            ' A blank or all-space textname2 drops the WHERE clause, so rows for every voucher are
            ' returned. A Nothing value throws here and is handled by the Catch.
            If textname2.Replace(" ", "") <> "" Then
                SSQL = SSQL.Replace("#condition#", " Where SH.VNo=@VNo")
            Else
                SSQL = SSQL.Replace("#condition#", "")
            End If
            Da = New SqlDataAdapter(SSQL, Con_Open)
            ' Must use the same test as the condition above, so @VNo is added only when the query
            ' refers to it.
            If textname2.Replace(" ", "") <> "" Then
                Da.SelectCommand.Parameters.AddWithValue("@VNo", textname2)
            End If
            Da.SelectCommand.Parameters.AddWithValue("@Company", MAINFORM.CompanyName.Text)
            ' The label is built in code from textname1, the voucher dates and textname2, and is
            ' sent as one parameter.
            Da.SelectCommand.Parameters.AddWithValue("@BillDetails", textname1 & " Details Between " & vfromdate & " And " & vtodate & " " & textname2)
            DT = New DataTable
            Da.Fill(DT)

            Dim ds As New DataSet
            Dim rptDoc As New CRTSalesheader
            ' The query runs a second time to fill a DataSet table named Sales_Header, and that
            ' DataSet is what the report is bound to.
            Da.Fill(ds, "Sales_Header")
            rptDoc.SetDataSource(ds)
            CrystalReportViewer1.ReportSource = rptDoc
        Catch ex As Exception
            ' On any failure the connection is closed and the viewer keeps no report. The error
            ' message is shown to the user.
            ConClosed()
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub payrollREPORT()
        Try
            ' The company name and addresses always come from Master_Company row 1. The title is
            ' built from the month name and year of @FromDate, and rows are limited to Monthnames
            ' = @FromMonth.
            Dim SSQL As String = "SELECT (Select Name from Master_Account Where M.account=id ) as Staffname,(Select Name from Master_Company Where ID=1 ) as Companyname,(Select Address1  from Master_Company Where ID=1 ) as Address1,(Select Address2  from Master_Company Where ID=1 ) as Address2,'Salary Report for '+Datename(Month,@FromDate) +'-'+Convert(NVarchar(20),Year(@FromDate)) as Reportdata,Account,Day,Present  FROM Staffpayroll M   Where Monthnames=@FromMonth"
            Da = New SqlDataAdapter(SSQL, Con_Open)
            ' If() puts in an empty string when the field is Nothing, so AddWithValue never
            ' receives Nothing.
            Da.SelectCommand.Parameters.AddWithValue("@FromDate", If(fromdate, ""))
            Da.SelectCommand.Parameters.AddWithValue("@FromMonth", If(frommonth, ""))
            DT = New DataTable
            Da.Fill(DT)

            Dim ds As New DataSet
            Dim rptDoc As New CRTPayroll
            Da.Fill(ds, "Staffpayroll")
            rptDoc.SetDataSource(ds)
            CrystalReportViewer1.ReportSource = rptDoc
        Catch ex As Exception
            ConClosed()
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub attendanceREPORT()
        Try
            ' Returns only the attendance rows whose SalaryID equals textname1, which is sent as
            ' the parameter.
            Dim SSQL As String = "SELECT * FROM [Attendancesummary] Salaryattendance Where SalaryID=@SalaryID"

            Da = New SqlDataAdapter(SSQL, Con_Open)
            Da.SelectCommand.Parameters.AddWithValue("@SalaryID", If(textname1, ""))
            DT = New DataTable
            Da.Fill(DT)

            Dim ds As New DataSet
            Dim rptDoc As New CRTAttendance
            Da.Fill(ds, "Salaryattendance")
            ' Only this report turns off the group tree panel. The other report methods leave that
            ' setting unchanged.
            CrystalReportViewer1.DisplayGroupTree = False
            rptDoc.SetDataSource(ds)
            CrystalReportViewer1.ReportSource = rptDoc
        Catch ex As Exception
            ConClosed()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps the name in brackets and doubles any closing bracket, so "a]b" becomes "[a]]b]". A
    ''' Nothing name throws.
    ''' </summary>
    Private Shared Function QuoteIdentifier(ByVal name As String) As String
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Opens a new GENERATE_REPORT tab in the main form's tab control, carrying this form's report
    ''' name and ID, and uses the name as the tab text.
    ''' </summary>
    Private Sub Config_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfigToolStripMenuItem.Click
        Dim g As New GENERATE_REPORT
        g.REPORTNAME = reportname
        g.REPORTID = reportid
        g.Text = g.REPORTNAME
        MAINFORM.MDITAB.TabPages.Add(g)
    End Sub
End Class
