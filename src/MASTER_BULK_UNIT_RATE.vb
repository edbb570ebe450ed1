''' <summary>
''' Loads the price-list rows of every product whose parent matches a chosen bulk product name into
''' PGrid, lets the user edit their rates, and writes them back with one UPDATE per row keyed by the
''' grid's ID cell. A search dialog sets LPRODUCTNAME, and ProductInfo then refills the grid from
''' that label. Column layout comes from GridAdjustment rows keyed by BTN_TYPE.Text, which Load sets
''' before Template runs, and the template button stores the current layout under the same key.
''' Ctrl+S, Ctrl+H and Ctrl+T call the save, search and template handlers directly.
''' </summary>
Public Class MASTER_BULK_UNIT_RATE
    Dim STRURL As String = ""
    Private Sub BTN_SEARCH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SEARCH.Click

        ' The Tag is set to "BULKPRODUCT" before the dialog is shown, and on OK the dialog's
        ' SEARCHTXT text becomes the parent name that ProductInfo filters by.
        SEARCHDIALOG.Tag = "BULKPRODUCT"
        If SEARCHDIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
            LPRODUCTNAME.Text = SEARCHDIALOG.SEARCHTXT.Text
            ProductInfo()
        End If

    End Sub
    ''' <summary>
    ''' Clears the grid and adds one row per Master_Pricelist entry whose product's Parent equals
    ''' LPRODUCTNAME.Text, ordered by product then Type; subqueries turn the product ID into name,
    ''' short name and description, and the unit ID into a unit name. Single quotes in the name are
    ''' doubled, so O'Neil is sent as O''Neil.
    ''' </summary>
    Public Sub ProductInfo()
        PGrid.Rows.Clear()
        Using DT As DataTable = General_Class.Get_Datatable("SELECT ID,ProductName as ProductID," & _
                                  "(Select Name From Master_Product Where ID=MP.ProductName ) As ProductName," & _
                                  "(Select ShortName  From Master_Product Where ID=MP.ProductName ) As Shortname," & _
                                  "(Select Description  From Master_Product Where ID=MP.ProductName ) As Description," & _
                                  "[Type]," & _
                                  "(Select Name From Master_Unit Where ID=MP.Unit) As Unit,Unit As UnitID,Qty,PurchaseRate,MarginRate," & _
                                  "MarginAmount,DiscountRate,DiscountAmount,Salesrate,Salesrate1," & _
                                  "Salesrate2,Salesrate3,MRPRate,Comments FROM Master_Pricelist MP Where (Select Parent  From Master_Product Where ID=MP.ProductName )=N'" & LPRODUCTNAME.Text.Replace("'", "''") & "' ORder By ProductName ,Type")
            For I As Integer = 0 To DT.Rows.Count - 1
                PGrid.Rows.Add()
                PGrid.Rows(I).Cells("ID").Value = DT.Rows(I).Item("ID")
                PGrid.Rows(I).Cells("ProductName").Value = DT.Rows(I).Item("ProductName")
                PGrid.Rows(I).Cells("ShortName").Value = DT.Rows(I).Item("ShortName")
                PGrid.Rows(I).Cells("Description").Value = DT.Rows(I).Item("Description")
                PGrid.Rows(I).Cells("TYPE").Value = DT.Rows(I).Item("TYPE")
                PGrid.Rows(I).Cells("UNIT").Value = DT.Rows(I).Item("UNIT")
                ' The cell shows the unit name, so the unit ID is kept in the cell's Tag.
                PGrid.Rows(I).Cells("UNIT").Tag = DT.Rows(I).Item("UNITID")
                PGrid.Rows(I).Cells("QTY").Value = DT.Rows(I).Item("QTY")
                PGrid.Rows(I).Cells("PURCHASERATE").Value = DT.Rows(I).Item("PURCHASERATE")
                PGrid.Rows(I).Cells("MarginRate").Value = DT.Rows(I).Item("MarginRate")
                PGrid.Rows(I).Cells("MarginAmount").Value = DT.Rows(I).Item("MarginAmount")
                PGrid.Rows(I).Cells("DiscountRate").Value = DT.Rows(I).Item("DiscountRate")
                PGrid.Rows(I).Cells("DiscountAmount").Value = DT.Rows(I).Item("DiscountAmount")
                PGrid.Rows(I).Cells("SalesRate").Value = DT.Rows(I).Item("SalesRate")
                PGrid.Rows(I).Cells("SalesRate1").Value = DT.Rows(I).Item("SalesRate1")
                PGrid.Rows(I).Cells("SalesRate2").Value = DT.Rows(I).Item("SalesRate2")
                PGrid.Rows(I).Cells("SalesRate3").Value = DT.Rows(I).Item("SalesRate3")
                PGrid.Rows(I).Cells("MrpRate").Value = DT.Rows(I).Item("MrpRate")
                PGrid.Rows(I).Cells("Comments").Value = DT.Rows(I).Item("Comments")
            Next
        End Using
    End Sub

    Private Sub BTN_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SAVE.Click
        Dim FLAGUPDATE As Boolean = False
        Dim FLAGFAILED As Boolean = False
        For I As Integer = 0 To PGrid.RowCount - 1
            ' Val gives 0 for blank or non-numeric IDs, so rows without a saved ID are skipped.
            If Val(PGrid.Rows(I).Cells("ID").Value) = 0 Then Continue For
            Dim SSQL As String
            Dim ID As Integer = Val(PGrid.Rows(I).Cells("ID").Value)
            ' Each rate cell goes through Val, so "12.5" is written as 12.5 and a blank or "abc"
            ' as 0. Comments uses Convert.ToString, which turns Nothing into an empty string, then
            ' doubles its quotes.
            SSQL = "UPDATE Master_Pricelist Set Qty='" & Val(PGrid.Rows(I).Cells("Qty").Value) & _
                                  "',PurchaseRate='" & Val(PGrid.Rows(I).Cells("PurchaseRate").Value) & _
                                  "',MarginRate='" & Val(PGrid.Rows(I).Cells("MarginRate").Value) & _
                                  "',MarginAmount='" & Val(PGrid.Rows(I).Cells("MarginAmount").Value) & _
                                  "',DiscountRate='" & Val(PGrid.Rows(I).Cells("DiscountRate").Value) & _
                                  "',DiscountAmount='" & Val(PGrid.Rows(I).Cells("DiscountAmount").Value) & _
                                  "',Salesrate='" & Val(PGrid.Rows(I).Cells("Salesrate").Value) & _
                                  "',Salesrate1='" & Val(PGrid.Rows(I).Cells("Salesrate1").Value) & _
                                  "',Salesrate2='" & Val(PGrid.Rows(I).Cells("Salesrate2").Value) & _
                                  "',Salesrate3='" & Val(PGrid.Rows(I).Cells("Salesrate3").Value) & _
                                  "',MRPRate='" & Val(PGrid.Rows(I).Cells("MRPRate").Value) & _
                                  "',Comments='" & Convert.ToString(PGrid.Rows(I).Cells("Comments").Value).Replace("'", "''") & "' " & _
                                  "Where ID=" & ID
            ' FLAGUPDATE keeps only the latest result, while FLAGFAILED stays True once any update
            ' fails.
            FLAGUPDATE = General_Class.Cmd_Execute(SSQL)
            If FLAGUPDATE = False Then FLAGFAILED = True
        Next
        ' Success needs both a true last result and no failure. If no row had a nonzero ID,
        ' FLAGUPDATE stays False and the failure message is shown.
        If FLAGUPDATE = True AndAlso FLAGFAILED = False Then
            MsgBox("Data Stored Successfully")
            PGrid.Rows.Clear()

            ' Setting DialogResult closes the form when it was opened with ShowDialog.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox("Data Process Failed,Try Again")
        End If
    End Sub

    ''' <summary>
    ''' On the first save for this GridName, one row per column is inserted with name, width, header
    ''' and display index. After that, only widths are updated, matched by column name, so later
    ''' header or order changes are not stored.
    ''' </summary>
    Private Sub BTN_TEMPLATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_TEMPLATE.Click
        Dim FLAGUPDATE As Boolean = False
        Dim FLAGFAILED As Boolean = False
        If General_Class.SingleInteger("Select Count(*) From GridAdjustment Where GridName='" & BTN_TYPE.Text & "'", False) = 0 Then
            For I As Integer = 0 To PGrid.ColumnCount - 1
                FLAGUPDATE = General_Class.Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Display_At)Values('" & BTN_TYPE.Text & "','" & PGrid.Columns(I).Name & "','" & PGrid.Columns(I).Width & "','" & PGrid.Columns(I).HeaderText & "','" & PGrid.Columns(I).DisplayIndex & "')")
                If FLAGUPDATE = False Then FLAGFAILED = True
            Next
        Else
            For I As Integer = 0 To PGrid.ColumnCount - 1
                FLAGUPDATE = General_Class.Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(I).Width & "' Where Field='" & PGrid.Columns(I).Name & "' And GridName='" & BTN_TYPE.Text & "'")
                If FLAGUPDATE = False Then FLAGFAILED = True
            Next
        End If
        ' Uses the same last-result and latched-failure test as the save handler.
        If FLAGUPDATE = True AndAlso FLAGFAILED = False Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub
    ''' <summary>
    ''' Every column is hidden first, so only columns listed in GridAdjustment for this key can
    ''' become visible. With no saved template, all columns stay hidden. Rows come ordered by
    ''' Display_At, so DisplayIndex values are assigned in ascending order. A row whose Field names
    ''' no column, or whose values do not convert, raises an exception that the empty Catch
    ''' swallows, leaving that column hidden.
    ''' </summary>
    Sub Template()
        For I As Integer = 0 To PGrid.ColumnCount - 1
            PGrid.Columns(I).Visible = False
        Next
        Dim DT As New DataTable
        DT = General_Class.Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & BTN_TYPE.Text & "' Order By Display_At")
        For I As Integer = 0 To DT.Rows.Count - 1
            Try
                PGrid.Columns(DT.Rows(I).Item(0)).Width = Val(DT.Rows(I).Item(1))
                ' A null Visiblity becomes 'True' in the query, and the text is converted to
                ' Boolean here.
                PGrid.Columns(DT.Rows(I).Item(0)).Visible = (DT.Rows(I).Item(2))
                PGrid.Columns(DT.Rows(I).Item(0)).HeaderText = DT.Rows(I).Item(3)
                PGrid.Columns(DT.Rows(I).Item(0)).DisplayIndex = Val(DT.Rows(I).Item(4))
                PGrid.Columns(DT.Rows(I).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception

            End Try
        Next
    End Sub

    Private Sub BULK_PRODUCTMASTER_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Column removal on close ignores any exception.
            PGrid.Columns.Clear()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MASTER_BULK_UNIT_RATE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The shortcuts call the click handlers directly, so Ctrl+S runs the same per-row save as
        ' the button.
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Windows.Forms.Keys.S Then
                BTN_SAVE_Click(sender, e)
            End If
            If e.KeyCode = Windows.Forms.Keys.H Then
                BTN_SEARCH_Click(sender, e)
            End If
            If e.KeyCode = Windows.Forms.Keys.T Then
                BTN_TEMPLATE_Click(sender, e)
            End If

        End If
        ' Escape sets the same OK result that a successful save sets.
        If e.KeyCode = Windows.Forms.Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub BULK_PRODUCTMASTER_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These descriptive columns are locked; only the rate, quantity and comment columns are
        ' meant for editing.
        PGrid.Columns("Description").ReadOnly = True
        PGrid.Columns("ProductName").ReadOnly = True
        PGrid.Columns("Shortname").ReadOnly = True
        PGrid.Columns("Unit").ReadOnly = True
        PGrid.Columns("Type").ReadOnly = True
        ' The key must be set before Template, because Template reads GridAdjustment by
        ' BTN_TYPE.Text. ProductInfo then runs with whatever text the label holds at load time.
        BTN_TYPE.Text = "BULK_PRODUCT_UNIT"
        Template()
        ProductInfo()
        PGrid.Focus()
    End Sub
    Private Sub PGrid_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles PGrid.RowsAdded
        ' Rows are numbered from one, so the row at index 0 shows "1" in its header cell.
        PGrid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString()
    End Sub
    Private Sub MASTER_BULK_UNIT_RATE_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus is set on Shown as well as at the end of Load.
        PGrid.Focus()
    End Sub
End Class
