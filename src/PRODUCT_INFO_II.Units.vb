' Manages the product's unit and price-list grid DGV. LoadUnit fills it from Master_Pricelist, and
' DEFAULT_UNIT_SET then pads it with placeholder rows up to the number of Master_Unit records.
' EditUnit locks unit cells that StockLedger already refers to, while the template routines save
' and restore column widths, labels, visibility and order. A popup grid, dgvsearch, looks values
' up with SQL templates stored in each column's ToolTipText: AssignQuery sets the templates,
' CellBeginEdit shows the popup, and Search fills it and places it under the current cell using
' the column offsets that alLoad collects in al. Row and cell Tags hold database ids, and cell
' Values hold display text.
Imports VB = Microsoft.VisualBasic
Partial Public Class PRODUCT_INFO_II
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the cell's Tag to the text "Null" when it is Nothing, DBNull or anything Val reads as
    ''' 0, and otherwise leaves it unchanged. The checks are chained so that IsDBNull and Val run
    ''' only on a Tag that exists. For example, a Tag of 0 or "abc" becomes "Null", and a Tag of 5
    ''' stays 5.
    ''' </summary>
    Public Sub GRID_ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim ISNULL As Boolean = False

        If DGV.Rows(I).Cells(COLNAME).Tag Is Nothing Then ISNULL = True
        If ISNULL = False Then
            If VB.IsDBNull(DGV.Rows(I).Cells(COLNAME).Tag) Then ISNULL = True
        End If

        If ISNULL = False Then
            ' Val returns 0 for non-numeric text, so such a Tag also counts as null.
            If Val(DGV.Rows(I).Cells(COLNAME).Tag) = 0 Then ISNULL = True
        End If

        If ISNULL = True Then
            DGV.Rows(I).Cells(COLNAME).Tag = "Null"
        End If

    End Sub
    ''' <summary>
    ''' Applies the same test to a control's Tag. COLNAME is untyped, so .Tag is resolved
    ''' late-bound. Returns "Null", or the Tag's numeric value as text; for example, a Tag of "12"
    ''' gives "12".
    ''' </summary>
    Function TXT_ASSINGNULLVALUE(ByVal COLNAME) As String
        Dim ISNULL As Boolean = False

        If COLNAME.Tag Is Nothing Then ISNULL = True
        If ISNULL = False Then
            If VB.IsDBNull(COLNAME.Tag) Then ISNULL = True
        End If

        If ISNULL = False Then
            If Val(COLNAME.Tag) = 0 Then ISNULL = True
        End If

        If ISNULL = True Then
            TXT_ASSINGNULLVALUE = "Null"
        Else
            TXT_ASSINGNULLVALUE = Val(COLNAME.TAG)
        End If
    End Function
    ''' <summary>
    ''' Checks only rows whose unit cell has a nonzero id, and counts StockLedger rows whose UNIT
    ''' equals the row's Tag (the price-list Id set by LoadUnit). When the count is nonzero, the
    ''' unit cell is greyed and made read-only. Any exception ends the loop silently, so later rows
    ''' stay editable.
    ''' </summary>
    Public Sub EditUnit()
        Dim I As Integer
        Try
            For I = 0 To DGV.Rows.Count - 1
                If Val(DGV.Rows(I).Cells("UNIT").Tag) <> 0 Then
                    If General_Class.SingleInteger("Select Count(*) From StockLedger Where UNIT='" & DGV.Rows(I).Tag & "'", False) <> 0 Then
                        DGV.Rows(I).Cells("UNIT").Style.BackColor = Color.LightGray
                        DGV.Rows(I).Cells("UNIT").ReadOnly = True
                    End If
                End If
            Next I
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ISNULL in the query turns missing rates and quantities into 0. The sub-selects put the unit
    ''' and free-product names next to their ids.
    ''' </summary>
    Public Sub LoadUnit(ByVal ProductName As Integer)
        Dim dtPriceList As New DataTable
        dtPriceList = General_Class.Get_Datatable("Select Id,type,(Select Name From Master_Unit Where ID=UP.Unit ) As UnitName,Unit,iSnULL(Qty,0) AS Qty,iSnULL(PurchaseRate,0) AS PurchaseRate,iSnULL(MarginRate,0) as MarginRate,iSnULL(MarginAmount,0) aS MarginAmount ,iSnULL(DiscountRate,0) AS DiscountRate,iSnULL(DiscountAmount,0) AS DiscountAmount,iSnULL(Salesrate,0) as Salesrate,iSnULL(SalesRate1,0) AS SalesRate1,iSnULL(SalesRate2,0) AS SalesRate2,iSnULL(SalesRate3,0) as SalesRate3,iSnULL(MRPRate,0) aS MRPRate,FreeProduct,(Select Name From Master_Product Where ID=UP.FreeProduct ) As FreeProductName,FreeProductQty,Comments From Master_Pricelist UP Where  ProductName='" & ProductName & "'  Order By TYPE ")

        ' Clearing first makes grid row K line up with DataTable row K.
        DGV.Rows.Clear()
            For K As Integer = 0 To dtPriceList.Rows.Count - 1
                DGV.Rows.Add()
                DGV.Rows(K).Tag = dtPriceList.Rows(K)("ID")
                DGV.Rows(K).Cells("UNITTYPE").Value = dtPriceList.Rows(K)("TYPE")
                ' The Tag holds the unit id, and the Value holds its name; FREEPRODUCT follows the
                ' same pattern below.
                DGV.Rows(K).Cells("UNIT").Tag = dtPriceList.Rows(K)("UNIT")
                DGV.Rows(K).Cells("UNIT").Value = dtPriceList.Rows(K)("UNITNAME")
                DGV.Rows(K).Cells("QTY").Value = dtPriceList.Rows(K)("QTY")
                DGV.Rows(K).Cells("PURCHASERATE").Value = Val(dtPriceList.Rows(K)("PURCHASERATE"))
                DGV.Rows(K).Cells("MARGINRATE").Value = Val(dtPriceList.Rows(K)("MARGINRATE"))
                DGV.Rows(K).Cells("MARGINAMOUNT").Value = Val(dtPriceList.Rows(K)("MARGINAMOUNT"))
                DGV.Rows(K).Cells("DISCOUNTRATE").Value = Val(dtPriceList.Rows(K)("DISCOUNTRATE"))
                DGV.Rows(K).Cells("DISCOUNTAMOUNT").Value = Val(dtPriceList.Rows(K)("DISCOUNTAMOUNT"))
                DGV.Rows(K).Cells("SALESRATE").Value = Val(dtPriceList.Rows(K)("SALESRATE"))
                DGV.Rows(K).Cells("SALESRATE1").Value = Val(dtPriceList.Rows(K)("SALESRATE1"))
                DGV.Rows(K).Cells("SALESRATE2").Value = Val(dtPriceList.Rows(K)("SALESRATE2"))
                DGV.Rows(K).Cells("SALESRATE3").Value = Val(dtPriceList.Rows(K)("SALESRATE3"))
                DGV.Rows(K).Cells("MRPRATE").Value = Val(dtPriceList.Rows(K)("MRPRATE"))
                DGV.Rows(K).Cells("COMMENTS").Value = dtPriceList.Rows(K)("COMMENTS")
                DGV.Rows(K).Cells("FREEPRODUCT").Value = dtPriceList.Rows(K)("FREEPRODUCTNAME")
                DGV.Rows(K).Cells("FREEPRODUCT").Tag = dtPriceList.Rows(K)("FREEPRODUCT")
                DGV.Rows(K).Cells("FREEPRODUCTQTY").Value = dtPriceList.Rows(K)("FREEPRODUCTQTY")
            Next K
        ' Only rows beyond those just loaded are added. For example, 2 loaded rows and 4 units add
        ' rows UNIT2 and UNIT3.
        DEFAULT_UNIT_SET(0)
    End Sub

    ''' <summary>
    ''' Extends the grid to one row per Master_Unit record and never removes rows.
    ''' </summary>
    Public Sub DEFAULT_UNIT_SET(ByVal PL_ELEMENT As Integer, Optional ByVal NEWITEM As Boolean = False)
        Dim UnitCount As Integer = General_Class.SingleInteger("Select Count(*) From Master_Unit", False)
        Dim DGVLastRowCount As Integer
        Dim I As Integer

        ' With no units and PL_ELEMENT 0, the user is warned and nothing is added. With any other
        ' PL_ELEMENT, the loop below simply runs zero times.
        If UnitCount = 0 And PL_ELEMENT = 0 Then
            MsgBox("PLEASE CREATE ATLEAST ONE UNIT")
            Exit Sub
        End If

        DGVLastRowCount = DGV.Rows.Count

        ' Starts at the current row count, so existing rows are kept. If the grid already has
        ' UnitCount rows or more, nothing is added.
        For I = DGVLastRowCount To UnitCount - 1
            DGV.Rows.Add()
            ' Row 0 is filled here only when the grid was empty. It becomes BASE, with the default
            ' unit id from MAINFORM.GENERAL_OPTIONS_1, that unit's name and a quantity of 1.
            If I = 0 Then
                DGV.Rows(I).Cells(0).Value = "BASE"
                DGV.Rows(I).Cells("UNIT").Tag = Val(MAINFORM.GENERAL_OPTIONS_1.Item("DEFAULT_UNIT"))
                DGV.Rows(I).Cells("UNIT").Value = General_Class.SingleString("SELECT Name FROM Master_Unit WHERE ID=" & DGV.Rows(I).Cells("UNIT").Tag & "")
                DGV.Rows(I).Cells("qty").Value = 1
            Else
                ' Placeholder rows get the label UNIT plus the index, unit id 0 and the display
                ' text NONE.
                DGV.Rows(I).Cells(0).Value = "UNIT" & I
                DGV.Rows(I).Cells("UNIT").Tag = 0
                DGV.Rows(I).Cells("UNIT").Value = "NONE"
                DGV.Rows(I).Cells("qty").Value = 1
            End If
        Next I

    End Sub


    Private Sub Grid_Save_Template_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid_Save_Template.Click
        Dim BlnAns As Boolean = False
        ' An existing row gets only its Width updated. Label, visibility and display index are
        ' written only on the first insert. "Template Saved" shows only when every column's
        ' command succeeded.
        For I As Integer = 0 To Me.DGV.ColumnCount - 1
            ' Rows are keyed by the grid name MASTER_PRODUCT_UNIT plus the column Name. Numbers
            ' and Booleans are written as quoted text.
            If General_Class.SingleInteger("Select Count(*) From GridAdjustment Where GridName='MASTER_PRODUCT_UNIT' And Field='" & Me.DGV.Columns(I).Name & "'", False) = 0 Then
                BlnAns = General_Class.Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)" & _
                     "Values('MASTER_PRODUCT_UNIT','" & Me.DGV.Columns(I).Name & "','" & Me.DGV.Columns(I).Width & "','" & Me.DGV.Columns(I).HeaderText & "','" & Me.DGV.Columns(I).Visible & "','" & Me.DGV.Columns(I).DisplayIndex & "')") AndAlso (I = 0 OrElse BlnAns)
            Else
                BlnAns = General_Class.Cmd_Execute("Update GridAdjustment Set Width='" & Me.DGV.Columns(I).Width & "' Where Field='" & Me.DGV.Columns(I).Name & "' And GridName='MASTER_PRODUCT_UNIT'") AndAlso (I = 0 OrElse BlnAns)
            End If
        Next

        If BlnAns = True Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub
    ''' <summary>
    ''' Hides every column first, so columns without a saved GridAdjustment row stay hidden. Saved
    ''' rows are applied in Display_At order, and a missing Visiblity counts as 'True'. Each row has
    ''' its own Try, so a field name that matches no column skips only that row.
    ''' </summary>
    Public Sub TEMPLATE()
        For I As Integer = 0 To Me.DGV.ColumnCount - 1
            Me.DGV.Columns(I).Visible = False
        Next I
        Dim dttemplate As New DataTable
        Dim dtItemColumn As New DataTable
        dttemplate = General_Class.Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='MASTER_PRODUCT_UNIT' Order By Display_At")
        For I As Integer = 0 To dttemplate.Rows.Count - 1
            Try
                Me.DGV.Columns(dttemplate.Rows(I).Item(0)).Width = Val(dttemplate.Rows(I).Item(1))
                Me.DGV.Columns(dttemplate.Rows(I).Item(0)).Visible = dttemplate.Rows(I).Item(2)
                Me.DGV.Columns(dttemplate.Rows(I).Item(0)).HeaderText = dttemplate.Rows(I).Item(3)
                Me.DGV.Columns(dttemplate.Rows(I).Item(0)).DisplayIndex = Val(dttemplate.Rows(I).Item(4))
                Me.DGV.Columns(dttemplate.Rows(I).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception

            End Try
        Next
    End Sub
    ''' <summary>
    ''' Puts the cursor in NameTxt once the form is displayed.
    ''' </summary>
    Private Sub PRODUCT_INFO_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        NameTxt.Focus()
    End Sub
    ''' <summary>
    ''' GroupNameTxt.Tag acts as a focus flag: "YES" while the box has focus, empty after it leaves.
    ''' </summary>
    Private Sub GroupNameTxt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupNameTxt.Leave
        GroupNameTxt.Tag = ""
    End Sub
    Private Sub GroupNameTxt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupNameTxt.GotFocus
        GroupNameTxt.Tag = "YES"
    End Sub
    Private Sub GroupNameTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupNameTxt.Click
        ' Opens the PRODUCTGROUP dialog with Tag "false". On OK, the dialog's AccessibleName
        ' becomes the group text. Using disposes the dialog either way.
        Using MyChild As New PRODUCTGROUP()
            MyChild.Tag = "false"
            If MyChild.ShowDialog() = Windows.Forms.DialogResult.OK Then
                GroupNameTxt.Text = MyChild.AccessibleName
            End If
        End Using
    End Sub
     
#Region "Grid Search in Product Info"
    ''' <summary>
    ''' alLoad reads widths and visibility as they are at call time, so the popup offsets follow the
    ''' layout in place at that moment.
    ''' </summary>
    Public Sub GridLoad()
        alLoad()
        dgvsearch.Visible = False
        AssignQuery()
    End Sub
    Public Sub AssignQuery()
        ' Search replaces #values# with the typed text. Columns with an empty ToolTipText get no
        ' popup.
        UNIT.ToolTipText = "Select ID,Name From Master_Unit Where NAME LIKE '%#values#%'"
        FREEPRODUCT.ToolTipText = "Select ID,Name From Master_product Where NAME LIKE '%#values#%'"
    End Sub
    Public Sub Search(ByVal TXT As String)
        Try
            Dim S As String
            Dim DTTABLE As New DataTable
            ' Single quotes in the typed text are doubled so the text stays inside the LIKE
            ' literal.
            S = DGV.Columns(DGV.CurrentCell.ColumnIndex).ToolTipText.Replace("#values#", Replace(TXT, "'", "''"))
            DTTABLE = General_Class.Get_Datatable(S)
            dgvsearch.DataSource = DTTABLE

            Dim HT As Integer = 0
            Dim W As Integer = 0
            Try
                ' Vertical offset is (row index + 1) times the template row height. For example,
                ' row 2 with height 22 gives 66, plus the header height when headers show.
                HT = (DGV.CurrentCell.RowIndex + 1) * DGV.RowTemplate.Height
                If DGV.ColumnHeadersVisible Then
                    HT = HT + Val(DGV.ColumnHeadersHeight)
                End If
                If DGV.CurrentCell.ColumnIndex = 0 Then
                    W = DGV.RowHeadersWidth
                Else
                    ' al holds running totals of visible column widths, so the entry before the
                    ' current column is that column's left edge. For example, widths 100, hidden
                    ' and 80 give al = 100, 100, 180.
                    W = Val(al.Item(DGV.CurrentCell.ColumnIndex - 1))

                    If DGV.RowHeadersVisible Then
                        HT = HT + Val(DGV.RowHeadersWidth)
                    End If
                End If

                ' ID stays in the data for selection but is not shown. Errors in this block are
                ' swallowed, so the popup is placed with whatever HT and W were reached.
                dgvsearch.Columns("ID").Visible = False

            Catch ex As Exception

            End Try

            ' Stores the target cell as "column,row", for example "3,1".
            dgvsearch.Tag = DGV.CurrentCell.ColumnIndex & "," & DGV.CurrentCell.RowIndex
            dgvsearch.Location = New Point(DGV.Location.X + W, DGV.Location.Y + HT)
            dgvsearch.Width = DGV.Columns(DGV.CurrentCell.ColumnIndex).Width
        Catch ex As Exception

        End Try
    End Sub

    Public Sub alLoad()
        ' Hidden columns add nothing to h, so they take up no horizontal space in the offsets.
        h = 0
        For I As Integer = 0 To Me.DGV.Columns.Count - 1
            If Me.DGV.Columns(I).Visible = True Then
                h = h + Me.DGV.Columns(I).Width
            Else
                h = h + 0
            End If
            al.Add(h)
        Next I
    End Sub
    Private Sub dgvInvoice_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DGV.CellBeginEdit
        ' Only columns that carry a query template open the popup when editing starts.
        If Me.DGV.Columns(Me.DGV.CurrentCell.ColumnIndex).ToolTipText <> "" Then
            dgvsearch.Visible = True
        End If
    End Sub
#End Region

End Class
