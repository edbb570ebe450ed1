''' <summary>
''' Shows per-product stock movement for a date range in the PGrid grid, with one row per product
''' giving opening balance, period movement totals and closing balance. Loaddata builds and runs the
''' whole SQL query from three inputs: a WHERE fragment passed by the caller, the sort field
''' SORTCONDITION, and the fromdate/todate fields. Dailysales, Supplier, Groupname and Product each
''' supply a different product filter, then append the grid's row count to the LLINENAME caption.
''' BTNSearch_Click picks one of these and may first reset the date range. The language and sort
''' buttons only change state, so their effect shows on the next load.
''' </summary>
Public Class MASTER_PRODUCT_ANALYSIS
    ''' <summary>
    ''' Set to the current time when the form is created, so the first load on Load covers today
    ''' only. They are replaced only when a date dialog is accepted.
    ''' </summary>
    Dim fromdate As Date = Now
    Dim todate As Date = Now
    ''' <summary>
    ''' Condition is placed into the WHERE clause as it stands, so callers must double any quotes in
    ''' values they embed. A blank or all-space Order falls back to sorting by Sales descending.
    ''' </summary>
    Public Sub Loaddata(ByVal Condition As String, ByVal Order As String)
        Dim ARR As New ArrayList
        Dim NewCondition As String
        Dim DT As DataTable
        Dim IntI As Integer = 0
        Dim OPENING, TOTAL As String
        Dim NAMEFIELD As String = " Name "
        ' The product name column switches to Description while the language button reads "Tamil".
        If BTN_LANG.Text.ToLower = "tamil" Then NAMEFIELD = " Description "

        If Order.Replace(" ", "") = "" Then Order = " Order By Sales Desc" Else Order = " Order By " + Order
        ' Opening is the net stock for the row's product before fromdate: inflows minus outflows.
        ' For example, purchases of 10 and sales of 3 before that date give 7.
        OPENING = " (select (( isnull(Sum(OpeningStock),(0))+isnull(Sum(Purchase),(0))+isnull(Sum(SalesReturn),(0))+isnull(Sum(Excess),(0))+isnull(Sum(Physicalstock),(0))+isnull(Sum(ProductionReceipt),(0)))-(isnull(Sum(Sales),(0))+isnull(Sum(PurchaseReturn),(0))+isnull(Sum(Shortages),(0))+isnull(Sum(Expiredstock),(0))+isnull(Sum(Damaged),(0))+isnull(Sum(ProductionIssued),(0))+isnull(Sum(Internalconsumption),(0)))) from Product_Analysis Where Date<'" & Format(fromdate, "MM/dd/yyyy") & "' And Pa.Product=Product) as Opening"
        ' Total uses the same net formula but includes todate. It counts everything up to the end
        ' of the range, not just the period.
        TOTAL = " (select (( isnull(Sum(OpeningStock),(0))+isnull(Sum(Purchase),(0))+isnull(Sum(SalesReturn),(0))+isnull(Sum(Excess),(0))+isnull(Sum(Physicalstock),(0))+isnull(Sum(ProductionReceipt),(0)))-(isnull(Sum(Sales),(0))+isnull(Sum(PurchaseReturn),(0))+isnull(Sum(Shortages),(0))+isnull(Sum(Expiredstock),(0))+isnull(Sum(Damaged),(0))+isnull(Sum(ProductionIssued),(0))+isnull(Sum(Internalconsumption),(0)))) from Product_Analysis Where Date<='" & Format(todate, "MM/dd/yyyy") & "' And Pa.Product=Product) as Total"

        ' Period sums are converted to text and their zero decimal tail is stripped, so "12.000"
        ' shows as "12" while "12.500" is unchanged. Sales and Purchase strip four zeros, the
        ' others three.
        NewCondition = "select (Select " + NAMEFIELD + " from Master_Product Where ID=PA.Product) as Particulars," + OPENING + ",Replace(Convert(Nvarchar(10),Sum(Openingstock)),'.000','') as OpeningStock,Replace(Convert(Nvarchar(10),Sum(Sales)),'.0000','') as Sales,Replace(Convert(Nvarchar(10),Sum(Salesreturn)),'.000','') as Salesreturn,Replace(Convert(Nvarchar(10),Sum(Purchase)),'.0000','') as Purchase,Replace(Convert(Nvarchar(10),Sum(Purchasereturn)),'.000','') as Purchasereturn,Replace(Convert(Nvarchar(10),SUM(Physicalstock)),'.000','') as  Physicalstock,Replace(Convert(Nvarchar(10),SUM(ProductionIssued)),'.000','') as  Rawmaterial,Replace(Convert(Nvarchar(10),SUM(ProductionReceipt)),'.000','') as  Production,Replace(Convert(Nvarchar(10),SUM(Shortages)),'.000','') as  Shortages,Replace(Convert(Nvarchar(10),SUM(Excess)),'.000','') as  Excess," + TOTAL + " from Product_Analysis PA Where  " & Condition & " And   Date Between '" & Format(fromdate, "MM/dd/yyyy") & "' And '" & Format(todate, "MM/dd/yyyy") & "'  Group By Product  " & Order
        DT = General_Class.Get_Datatable(NewCondition)

        PGrid.DataSource = DT
        Try

            ' The first column is the product name and gets the widest share. Columns 1 to 8 get
            ' 10 each, any later ones get 8, and all numeric columns are right-aligned.
            PGrid.Columns(0).FillWeight = 25
            For IntI = 1 To PGrid.Columns.Count - 1

                If IntI <= 8 Then
                    PGrid.Columns(IntI).FillWeight = 10
                Else
                    PGrid.Columns(IntI).FillWeight = 8
                End If
                PGrid.Columns(IntI).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            Next
        Catch ex As Exception

        End Try


    End Sub

    Private Sub BTN_AREA_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_LANG.MouseHover, LTodate.MouseHover, LFromdate.MouseHover
        ' Each handled control is cast to Label, so every control listed in Handles must be a
        ' Label.
        CType(sender, Label).Font = New Font(CType(sender, Label).Font, FontStyle.Bold)
    End Sub

    Private Sub BTN_PRINT_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTodate.MouseLeave, LFromdate.MouseLeave, BTN_LANG.MouseLeave
        CType(sender, Label).Font = New Font(CType(sender, Label).Font, FontStyle.Regular)

    End Sub
    Public Sub Supplier()
        Using SEARCH As New SEARCHDIALOG
            SEARCH.Tag = "ACCOUNT"
            ' The search dialog receives an extra filter fragment in AccessibleDescription along
            ' with the "ACCOUNT" tag, narrowing the account list.
            SEARCH.AccessibleDescription = " and isgroup=0 and accounttype=4 "
            SEARCH.NameDATA = "SUPPLIER"
            SEARCH.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                LLINENAME.Text = SEARCH.SEARCHTXT.Text
                ' The selected supplier's key comes from SEARCHTXT.Tag, with quotes doubled before
                ' it is embedded in the filter.
                Loaddata(" Product In (Select ID from Master_Product Where Supplier='" & Replace(SEARCH.SEARCHTXT.Tag & "", "'", "''") & "')", "  " + SORTCONDITION)
                LLINENAME.Text += ControlChars.CrLf & PGrid.Rows.Count & " Records"
            End If
        End Using
    End Sub
    Public Sub Groupname()
        Using SEARCH As New SEARCHDIALOG
            SEARCH.Tag = "GROUPPRODUCT"
            SEARCH.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                LLINENAME.Text = SEARCH.SEARCHTXT.Text
                ' Group matching uses the visible text of the chosen entry against Parent, not a
                ' Tag value as Supplier and Product do.
                Loaddata(" Product In (Select ID from Master_Product Where Parent='" & Replace(SEARCH.SEARCHTXT.Text, "'", "''") & "')", "  " + SORTCONDITION)
                LLINENAME.Text += ControlChars.CrLf & PGrid.Rows.Count & " Records"
            End If
        End Using
    End Sub
    Public Sub Product()
        Using SEARCH As New SEARCHDIALOG
            SEARCH.Tag = "PRODUCTDATA"
            SEARCH.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                LLINENAME.Text = SEARCH.SEARCHTXT.Text
                ' Filters to a single product by the key held in SEARCHTXT.Tag.
                Loaddata(" Product=" & "'" & Replace(SEARCH.SEARCHTXT.Tag & "", "'", "''") & "'", "  " + SORTCONDITION)
                LLINENAME.Text += ControlChars.CrLf & PGrid.Rows.Count & " Records"
            End If
        End Using
    End Sub
    Private Sub LFromdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LFromdate.Click

    End Sub
    Private Sub LTodate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTodate.Click

    End Sub
    Private Sub MASTER_PRODUCT_ANALYSIS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both range labels show today, matching the initial fromdate and todate values. Any
            ' error during the first load is ignored, leaving the form open.
            LTodate.Text = Format(Now.Date, "dddd " & ControlChars.CrLf & "dd,MMMM,yyyy")
            LFromdate.Text = Format(Now.Date, "dddd " & ControlChars.CrLf & "dd,MMMM,yyyy")
            Dailysales()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub Dailysales()
        LLINENAME.Text = "Data Sales"
        ' Keeps only rows where at least one movement column is nonzero, so products with no
        ' activity drop out before grouping.
        Loaddata(" (Sales<>0 Or Salesreturn<>0 Or Purchase<>0 Or Purchasereturn<>0 Or Openingstock<>0 Or ProductionIssued<>0 Or ProductionReceipt<>0 Or Physicalstock<>0 Or Shortages<>0 or Excess<>0)", " " + SORTCONDITION)
        LLINENAME.Text += ControlChars.CrLf & PGrid.Rows.Count & " Records"
    End Sub
    ''' <summary>
    ''' Only flips the caption between Tamil and English. The grid is not reloaded, and the new name
    ''' column appears on the next Loaddata.
    ''' </summary>
    Private Sub BTN_LANG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_LANG.Click
        If BTN_LANG.Text.ToLower = "tamil" Then
            BTN_LANG.Text = "English"
        Else
            BTN_LANG.Text = "Tamil"


        End If
    End Sub
    ''' <summary>
    ''' Stays empty until the sort button is first clicked, which makes Loaddata use its Sales
    ''' descending default.
    ''' </summary>
    Dim SORTCONDITION As String = ""
    ''' <summary>
    ''' Each click moves to the next sort in the cycle SALES, PRODUCT, PURCHASE, PURCHASERETURN,
    ''' SALESRETURN, PHYSICALSTOCK, then back to SALES. The caption shows the sort just chosen. The
    ''' PRODUCT sort always orders by Name, whatever the language.
    ''' </summary>
    Private Sub BTN_SORT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SORT.Click
        If BTN_SORT.Text.ToUpper = "SALES" Then
            BTN_SORT.Text = "PRODUCT"
            SORTCONDITION = " (Select Name from Master_Product Where ID=PA.Product) "
        ElseIf BTN_SORT.Text.ToUpper = "PRODUCT" Then
            BTN_SORT.Text = "PURCHASE"
            SORTCONDITION = " Sum(PURCHASE) Desc "
        ElseIf BTN_SORT.Text.ToUpper = "PURCHASE" Then
            BTN_SORT.Text = "PURCHASERETURN"
            SORTCONDITION = " Sum(PURCHASERETURN) Desc "
        ElseIf BTN_SORT.Text.ToUpper = "PURCHASERETURN" Then
            BTN_SORT.Text = "SALESRETURN"
            SORTCONDITION = " Sum(SALESRETURN) Desc "
        ElseIf BTN_SORT.Text.ToUpper = "SALESRETURN" Then
            BTN_SORT.Text = "PHYSICALSTOCK"
            SORTCONDITION = " Sum(PHYSICALSTOCK) Desc "
        Else
            BTN_SORT.Text = "SALES"
            SORTCONDITION = " Sum(Sales) Desc "

        End If


    End Sub

    Private Sub BTNSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSearch.Click
        ContextMenuStrip1.Show()

        Dim FRM As New frmSEARCH, frmdate As frmDATESEARCH
        ' Offers four fixed choices filtered by prefix through the '#values#' placeholder. The
        ' choice comes back in Quota.
        FRM.Query = "Select 0 as ID,Data from (Select 'Sales' as Data Union All Select 'Groupname' as Data Union All Select 'Supplier' Union All Select 'Product')T Where T.Data Like '#values#%'"
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
            frmdate = New frmDATESEARCH
            ' Groupname and Supplier reuse the current date range. Product and Sales first offer a
            ' date dialog.
            If FRM.Quota = "Groupname" Then
                Groupname()
            ElseIf FRM.Quota = "Supplier" Then
                Supplier()
            ElseIf FRM.Quota = "Product" Then
                frmdate.Linfo.Text = FRM.Quota
                ' If the date dialog is cancelled, the previous range is kept and the data still
                ' reloads.
                If frmdate.ShowDialog = Windows.Forms.DialogResult.OK Then
                    LFromdate.Text = Format(frmdate.Tfromdate.Value, "dddd " & ControlChars.CrLf & "dd,MMMM,yyyy")
                    LTodate.Text = Format(frmdate.Ttodate.Value, "dddd " & ControlChars.CrLf & "dd,MMMM,yyyy")
                    fromdate = frmdate.Tfromdate.Value
                    todate = frmdate.Ttodate.Value

                End If
                Product()
            ElseIf FRM.Quota = "Sales" Then
                frmdate.Linfo.Text = FRM.Quota
                If frmdate.ShowDialog = Windows.Forms.DialogResult.OK Then
                    LFromdate.Text = Format(frmdate.Tfromdate.Value, "dddd " & ControlChars.CrLf & "dd,MMMM,yyyy")
                    LTodate.Text = Format(frmdate.Ttodate.Value, "dddd " & ControlChars.CrLf & "dd,MMMM,yyyy")
                    fromdate = frmdate.Tfromdate.Value
                    todate = frmdate.Ttodate.Value
                End If
                Dailysales()
            End If
        End If
    End Sub

    Private Sub BTN_Change_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Groupname.Click

    End Sub
End Class
