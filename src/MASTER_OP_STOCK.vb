''' <summary>
''' Records opening stock for one voucher, one grid row per batch. Batch numbers typed into
''' TBatchNo, or key presses on the current grid row, go to AddData, which uses SearchRow to find or
''' create the row and then inserts or updates the matching OPENINGSTOCK rows under the voucher
''' number in TVNo. SL maps each batch ID to its grid row index, so SL and PGrid rows must change
''' together. Load builds the voucher number and lets LoadData refill both from saved rows. Closing
''' the form or clicking BTNNew recomputes the Openingstock totals from Openingstock_Body, and most
''' errors fall into empty Catch blocks.
''' </summary>
Public Class MASTER_OP_STOCK
    ''' <summary>
    ''' Keys are batch IDs from Master_BatchList and values are PGrid row indexes; it is filled by
    ''' SearchRow and LoadData and cleared on Load.
    ''' </summary>
    Dim SL As New System.Collections.SortedList
    ''' <summary>
    ''' SearchRow sets this to 0 when it adds a row and to 1 when it reuses one.
    ''' </summary>
    Dim K As Integer = 0

    ''' <summary>
    ''' Qty is used only when Inp is nonzero; with Inp = 0 the row's current quantity goes up by
    ''' one. A negative Qty exits before anything changes, for example Subtract pressed on a row
    ''' whose quantity is 0.
    ''' </summary>
    Sub AddData(ByVal Qty As Decimal, ByVal Batch As String, Optional ByVal Inp As Integer = 0)
        Try
            If Qty < 0 Then Exit Sub
            ' The code treats 0 here as an unknown batch number and stops at the check below,
            ' before any row is added.
            Dim BID As Integer = General_Class.SingleInteger("Select ID from Master_BatchList where BatchNo='" + Replace(Batch, "'", "''") + "'", False)
            ' This is any body row already saved under this voucher; 0 means this is the voucher's
            ' first item, so the header insert below runs.
            Dim VID As Integer = General_Class.SingleInteger("Select ID from Openingstock_Body where VNo='" + Replace(TVNo.Text, "'", "''") + "'", False)
            ' This is the body row for this batch within this voucher; it decides between INSERT
            ' and UPDATE further down.
            Dim PID As Integer = General_Class.SingleInteger("Select ID from Openingstock_Body where BatchNo='" + CStr(BID) + "' And VNo='" + Replace(TVNo.Text, "'", "''") + "'", False)
            If BID = 0 Then MsgBox("No Data Found") : Exit Sub
            Dim RI As Integer = SearchRow(BID)
            ' A freshly added row has an empty cell, so Val gives 0 and the first scan gives
            ' quantity 1; scanning again gives 2, 3 and so on.
            Dim nQty As Decimal = Val(PGrid.Rows(RI).Cells(Quantity.Name).Value) + 1
            If Inp <> 0 Then nQty = Qty
            PGrid.Rows(RI).Cells(Quantity.Name).Value = nQty
            PGrid.CurrentCell = PGrid.Rows(RI).Cells(BatchNo.Name)

            ' This is true for a newly added row, and also when the reused row happens to be the
            ' last one; both cases refill every cell from Master_BatchList.
            If PGrid.Rows.Count - 1 = RI Then
                Dim dt As New DataTable
                ' UID is the lowest Master_Pricelist ID for the product; it is kept in the
                ' Quantity cell's Tag and later written as the body's Unit.
                dt = General_Class.Get_Datatable("select ID,BatchNo,Product,(Select Min(ID) from Master_Pricelist Where Productname=S.Product) as UID,(Select Name from Master_Product where ID=s.Product) as ProductName,PurchaseRate,SalesRate ,Size as SizeID,(Select Name from Master_Size Where S.Size =ID) as Size,(Select Supplier from Master_Product where ID=S.Product) as Supplier,(Select Name from Master_Account where ID=(Select Supplier from Master_Product where ID=S.Product)) as SupplierName from Master_Batchlist s Where ID='" + CStr(BID) + "'")

                PGrid.Rows(RI).Cells(BatchNo.Name).Value = dt.Rows(0)("BatchNo")
                PGrid.Rows(RI).Cells(BatchNo.Name).Tag = dt.Rows(0)("ID")
                PGrid.Rows(RI).Cells(Quantity.Name).Tag = dt.Rows(0)("UID")
                PGrid.Rows(RI).Cells(Productname.Name).Tag = dt.Rows(0)("Product")
                PGrid.Rows(RI).Cells(Productname.Name).Value = dt.Rows(0)("ProductName")
                PGrid.Rows(RI).Cells(PurchaseRate.Name).Value = dt.Rows(0)("PurchaseRate")
                PGrid.Rows(RI).Cells(Salesrate.Name).Value = dt.Rows(0)("SalesRate")
                PGrid.Rows(RI).Cells(Size.Name).Value = dt.Rows(0)("Size")
                PGrid.Rows(RI).Cells(Size.Name).Tag = dt.Rows(0)("SizeID")
                ' The net amount is quantity times purchase rate, for example 4 × 12.5 = 50.
                PGrid.Rows(RI).Cells(Netamount.Name).Value = CDbl(nQty) * Val(PGrid.Rows(RI).Cells(PurchaseRate.Name).Value)
                PGrid.Rows(RI).Cells(Supplier.Name).Tag = dt.Rows(0)("Supplier")
                PGrid.Rows(RI).Cells(Supplier.Name).Value = dt.Rows(0)("SupplierName")
            Else
                PGrid.Rows(RI).Cells(Netamount.Name).Value = CDbl(nQty) * Val(PGrid.Rows(RI).Cells(PurchaseRate.Name).Value)
            End If

            ' The header row is written once per voucher, with fixed values apart from VNo and
            ' today's date.
            If VID = 0 Then
                General_Class.Cmd_Execute("INSERT INTO OPENINGSTOCK_Header" & _
                                          "(VNo, Account,Contra,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,Discount1,NetAmount,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company,ESTIMATEVALUE,RefVNo,Salesman,Message,Remarks6,RefDate,Remarks5)" & _
                                          "VALUES ('" & Replace(TVNo.Text, "'", "''") & "' " & _
                                          ",37 ,12,'STANDARD','" & Format(Now, "MM/dd/yyyy") & "' ,'12:52:26' ,'1','0','1','0','0','0','0','USER-PC','1',1,37,'40','0','40','',33,'40','0','1','0','',Null,N'','0','',N'0.00')")
            End If
            If PID = 0 Then
                ' Every value except VNo is read back from the grid row just filled, so the row
                ' must be complete before this line runs.
                General_Class.Cmd_Execute("INSERT INTO OPENINGSTOCK_Body (VNo    ,Product ,Package,BatchNo,SalesRate,MRPRate, Purchaserate,UnitPurchaserate,Gross,Quantity,Pricelist, UnitQty,Unit,FreeProduct,FreeProductQty,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount, OrderNo,MaterialNo,DeliveryNo, Variance,Weightscale,Weight,Inclrate,Company,Username,Systemname,Remarks2,othercostrate1,othercostrate2,othercostamount1,othercostamount2,deductionrate1,deductionamount1,SPInclrate) VALUES ('" & Replace(TVNo.Text, "'", "''") & "','" & CStr(Val(PGrid.Rows(RI).Cells(Productname.Name).Tag)) & "'    ,'',      '" & CStr(Val(PGrid.Rows(RI).Cells(BatchNo.Name).Tag)) & "',     '" & CStr(Val(PGrid.Rows(RI).Cells(Salesrate.Name).Value)) & "',  '00.00' ,'" & CStr(Val(PGrid.Rows(RI).Cells(PurchaseRate.Name).Value)) & "',        '" & CStr(Val(PGrid.Rows(RI).Cells(PurchaseRate.Name).Value)) & "',             '" & CStr(Val(PGrid.Rows(RI).Cells(Netamount.Name).Value)) & "','" & CStr(Val(PGrid.Rows(RI).Cells(Quantity.Name).Value)) & "',     'STANDARD','" & CStr(Val(PGrid.Rows(RI).Cells(Quantity.Name).Value)) & "', '" & CStr(Val(PGrid.Rows(RI).Cells(Quantity.Name).Tag)) & "', Null,       '0',           '0',         '0',          34,'0'      ,'" & CStr(Val(PGrid.Rows(RI).Cells(Netamount.Name).Value)) & "'     , ''     ,''        ,''        , '0'      ,''        ,'0'   ,'" & CStr(Val(PGrid.Rows(RI).Cells(Netamount.Name).Value)) & "'    ,'1'    ,'1'     ,'USER-PC' ,'" & CStr(Val(PGrid.Rows(RI).Cells(PurchaseRate.Name).Value)) & "'    ,'0'           ,'0'           ,'0'              ,'0'            ,'0'           ,'0'               ,'" & CStr(Val(PGrid.Rows(RI).Cells(PurchaseRate.Name).Value)) & "')")
            Else
                ' Only Quantity and UnitQty change here; the other columns keep the values from
                ' the first insert.
                General_Class.Cmd_Execute("Update Openingstock_Body Set Quantity='" & CStr(Val(PGrid.Rows(RI).Cells(Quantity.Name).Value)) & "',UnitQty='" & CStr(Val(PGrid.Rows(RI).Cells(Quantity.Name).Value)) & "' Where id='" & CStr(PID) & "'")
            End If
        Catch EX As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns the grid row for a batch ID, adding an empty row and an SL entry when the batch has
    ''' not been seen.
    ''' </summary>
    Function SearchRow(ByVal BID As Integer) As Integer
        Try
            If Not SL.Contains(BID) Or PGrid.Rows.Count = 0 Then
                ' Before the add, Rows.Count is the new row's index: with 2 rows the key maps to
                ' 2, and the added row has index 2.
                SL.Add(BID, PGrid.Rows.Count)
                PGrid.Rows.Add()
                K = 0
                Return PGrid.Rows.Count - 1
            Else
                K = 1
                Return SL(BID)
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Enter adds one unit of the typed batch. Add and Subtract set the current row's quantity one
    ''' higher or lower by passing Inp = 1.
    ''' </summary>
    Private Sub TBatchNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBatchNo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Because Inp is 0, the TQuantity value only matters if it is negative, which
                ' blocks the add.
                AddData(Val(TQuantity.Text), TBatchNo.Text)
                TBatchNo.Text = ""
            End If
            If e.KeyCode = Keys.Add Then
                AddData(Val(PGrid.CurrentRow.Cells(Quantity.Name).Value) + 1, CStr(PGrid.CurrentRow.Cells(BatchNo.Name).Value), 1)
            End If
            If e.KeyCode = Keys.Subtract Then
                AddData(Val(PGrid.CurrentRow.Cells(Quantity.Name).Value) - 1, CStr(PGrid.CurrentRow.Cells(BatchNo.Name).Value), 1)
            End If

            If PGrid.Rows.Count <> 0 Then
                Try
                    ' Up and Down move the grid selection while focus stays in TBatchNo. If no row
                    ' is current, the first row is selected first.
                    If PGrid.CurrentRow Is Nothing Then PGrid.CurrentCell = PGrid.Rows(0).Cells(Productname.Name)
                    If e.KeyCode = Keys.Down Then
                        If PGrid.CurrentRow.Index + 1 <> PGrid.RowCount Then
                            PGrid.CurrentCell = PGrid.Rows(PGrid.CurrentRow.Index + 1).Cells(PGrid.CurrentCell.ColumnIndex)
                        End If
                    ElseIf e.KeyCode = Keys.Up Then
                        If PGrid.CurrentRow.Index <> 0 Then
                            PGrid.CurrentCell = PGrid.Rows(PGrid.CurrentRow.Index - 1).Cells(PGrid.CurrentCell.ColumnIndex)
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closing runs the same stock recomputation as the BTNNew button.
    ''' </summary>
    Private Sub MASTER_OP_STOCK_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            BTNNew_Click(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MASTER_OP_STOCK_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Dim nQty As Decimal
            If e.KeyCode = Keys.Enter Then TBatchNo.Focus()
            If e.KeyCode = Keys.F9 Then
                ' Val returns 0 for text that is not a number, and AddData accepts 0, so a
                ' cancelled prompt sets the current row's quantity to 0.
                nQty = Val(InputBox("Enter Quantity", "Quantity"))
                If nQty > 0.01 Then
                End If
                AddData(nQty, CStr(PGrid.CurrentRow.Cells(BatchNo.Name).Value), 1)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Data_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBatchNo.GotFocus
        sender.BackColor = Color.NavajoWhite
        sender.ForeColor = Color.Blue
    End Sub

    Private Sub Data_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBatchNo.LostFocus
        sender.BackColor = Color.Azure
        sender.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' The voucher number joins the user name, the machine name and the current time to the minute
    ''' with AM/PM. Spaces are then removed and hyphens become spaces, so LoadData finds saved rows
    ''' only when this exact string was used before.
    ''' </summary>
    Private Sub MASTER_OP_STOCK_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' SL is cleared so its indexes match the rows LoadData adds starting at 0.
            SL.Clear()
            TVNo.Text = "St_" & MAINFORM.Username.Text & "_" & My.Computer.Name & Format(Now, "_dd/MM/yyyy_hh_mm_ttt")
            TVNo.Text = TVNo.Text.Replace(" ", "").Replace("-", " ")
            LoadData()
            TBatchNo.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Sub LoadData()
        Try
            Dim DtSC As New DataTable
            ' The aliases match AddData's layout: ID is the batch ID, PID is the body row ID and
            ' UID is the stored Unit.
            DtSC = General_Class.Get_Datatable("select ID as PID,BatchNo as ID,Quantity,Unit as UID,(Select BatchNo from Master_BatchList Where S.BatchNo =ID) as BatchNo,Product,(Select Name from Master_Product where ID=s.Product) as ProductName,PurchaseRate,SalesRate ,(Select Size from Master_BatchList Where S.BatchNo =ID) as SizeID,(Select Name from Master_Size Where (Select Size from Master_BatchList Where S.BatchNo =ID) =ID) as Size,(Select Supplier from Master_Product where ID=S.Product) as Supplier,(Select Name from Master_Account where ID=(Select Supplier from Master_Product where ID=S.Product)) as SupplierName from Openingstock_Body  s Where vno='" & Replace(TVNo.Text, "'", "''") & "' Order by pID")
            Dim BID As Integer
            For I As Integer = 0 To DtSC.Rows.Count - 1
                PGrid.Rows.Add()
                BID = Val(DtSC.Rows(I).Item("ID"))
                SL.Add(BID, I)
                PGrid.Rows(I).Cells(BatchNo.Name).Value = DtSC.Rows(I).Item("BatchNo")
                PGrid.Rows(I).Cells(BatchNo.Name).Tag = DtSC.Rows(I).Item("ID")
                ' The row Tag holds the Openingstock_Body ID; only this loader sets it.
                PGrid.Rows(I).Tag = DtSC.Rows(I).Item("PID")
                PGrid.Rows(I).Cells(Quantity.Name).Tag = DtSC.Rows(I).Item("UID")
                PGrid.Rows(I).Cells(Quantity.Name).Value = DtSC.Rows(I).Item("Quantity")
                PGrid.Rows(I).Cells(Productname.Name).Tag = DtSC.Rows(I).Item("Product")
                PGrid.Rows(I).Cells(Productname.Name).Value = DtSC.Rows(I).Item("ProductName")
                PGrid.Rows(I).Cells(PurchaseRate.Name).Value = DtSC.Rows(I).Item("PurchaseRate")
                PGrid.Rows(I).Cells(Size.Name).Value = DtSC.Rows(I).Item("Size")
                PGrid.Rows(I).Cells(Size.Name).Tag = DtSC.Rows(I).Item("SizeID")
                PGrid.Rows(I).Cells(Salesrate.Name).Value = DtSC.Rows(I).Item("SalesRate")
                PGrid.Rows(I).Cells(Netamount.Name).Value = Val(PGrid.Rows(I).Cells(Quantity.Name).Value) * Val(PGrid.Rows(I).Cells(PurchaseRate.Name).Value)
                PGrid.Rows(I).Cells(Supplier.Name).Tag = DtSC.Rows(I).Item("Supplier")
                PGrid.Rows(I).Cells(Supplier.Name).Value = DtSC.Rows(I).Item("SupplierName")
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any key in the grid sends focus back to TBatchNo, so entry keys always reach the TBatchNo
    ''' handlers.
    ''' </summary>
    Private Sub PGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PGrid.KeyDown
        TBatchNo.Focus()
    End Sub

    Private Sub MASTER_OP_STOCK_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            TBatchNo.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BTNNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNNew.Click
        Try
            Dim A, B
            ' Each product's and batch's Openingstock becomes the sum over all voucher body rows;
            ' with no body rows, SUM yields NULL.
            A = General_Class.Cmd_Execute("Update Master_Product Set Openingstock=(select Sum(Quantity) from Openingstock_Body  Where Master_Product.ID=Product)")
            B = General_Class.Cmd_Execute("Update Master_BatchList  Set Openingstock=(select Sum(Quantity) from Openingstock_Body  Where Master_Batchlist.ID=BatchNo)")
            ' VB reads this as (A = B) = True, so the message appears whenever both calls return
            ' equal results.
            If A = B = True Then
                MsgBox("Openingstock Repaired")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Dropping the + and - characters keeps them out of the batch text, so those keys act only
    ''' through the KeyDown quantity handling.
    ''' </summary>
    Private Sub TBatchNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TBatchNo.KeyPress
        If CStr(e.KeyChar) = "+" Or CStr(e.KeyChar) = "-" Then
            e.KeyChar = (Chr(0))
        End If
    End Sub
End Class
