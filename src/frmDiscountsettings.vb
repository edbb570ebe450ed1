''' <summary>
''' Maintains fifteen profit-margin bands in Discount_Body and writes each band's discount rate into
''' the Master_BatchList rows whose margin falls inside that band. On load, each grid row is matched
''' to a Discount_Body row, or a new one is inserted, and that row's ID is kept in the grid row's
''' Tag. The cell-edit handler later uses that Tag to save a changed rate, after the user confirms
''' it. Data reapplies every stored non-zero rate. Two other handlers flag rows, Comment3 on
''' batch-list rows and Remarks4 on sales invoices, while a running value stays within a
''' user-entered percentage of a total.
''' </summary>
Public Class frmDiscountsettings

    ''' <summary>
    ''' Closes the form and hands an OK result to whatever called ShowDialog.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the form and hands a Cancel result to whatever called ShowDialog.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmDiscountsettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Without the blank new-row, the grid holds exactly the fifteen bands built below. The
            ' bound columns are read-only, so they always match the Discount_Body keys used to
            ' find each band.
            PGrid.AllowUserToAddRows = False
            DiscountFrom.ReadOnly = True
            DiscountTo.ReadOnly = True
            Dim i As Integer
            Dim ID As Integer
            ' Band i runs from i*10 to (i+1)*10 - 0.0001. For example, i=1 gives 10 to 19.9999 and
            ' i=15 gives 150 to 159.9999. The 0.0001 gap stops neighbouring bands from sharing an
            ' endpoint under the inclusive Between used in the margin queries.
            For i = 1 To 15
                PGrid.Rows.Add()
                PGrid.Rows(i - 1).Cells(DiscountFrom.Name).Value = i * 10
                PGrid.Rows(i - 1).Cells(DiscountTo.Name).Value = ((i + 1) * 10) - 0.0001
                ' The band is found by its exact bounds. An ID of 0 is treated as meaning no
                ' stored row exists yet.
                ID = SingleInteger("Select ID from Discount_Body where DiscountFrom='" & Val(PGrid.Rows(i - 1).Cells(DiscountFrom.Name).Value) & "' And DiscountTo='" & Val(PGrid.Rows(i - 1).Cells(DiscountTo.Name).Value) & "'", False)
                If ID = 0 Then
                    ' A fresh grid has an empty rate cell, so Val stores a rate of 0. The ID is
                    ' then read back so the row's Tag points at the new record.
                    Cmd_Execute("Insert Into Discount_Body (DiscountFrom,DiscountTo,DiscountRate)Values('" & Val(PGrid.Rows(i - 1).Cells(DiscountFrom.Name).Value) & "','" & Val(PGrid.Rows(i - 1).Cells(DiscountTo.Name).Value) & "','" & Val(PGrid.Rows(i - 1).Cells(DiscountRate.Name).Value) & "')")
                    PGrid.Rows(i - 1).Tag = SingleInteger("Select ID from Discount_Body where DiscountFrom='" & Val(PGrid.Rows(i - 1).Cells(DiscountFrom.Name).Value) & "' And DiscountTo='" & Val(PGrid.Rows(i - 1).Cells(DiscountTo.Name).Value) & "'", False)
                Else
                    ' For an existing band, the grid row keeps its ID and shows the stored rate.
                    PGrid.Rows(i - 1).Tag = ID
                    PGrid.Rows(i - 1).Cells(DiscountRate.Name).Value = SingleDecimal("Select DiscountRate From Discount_Body Where ID='" & ID & "'")
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Margin is (SalesRate - PurchaseRate) / PurchaseRate * 100. For example, a purchase of 100
    ''' and a sale of 125 give 25, which falls in the 20 to 29.9999 band. Bands are applied in
    ''' ascending DiscountFrom order. Bands with a zero rate are skipped, so they leave existing
    ''' discounts alone.
    ''' </summary>
    Public Sub Data()
        Try
            Dim DT As New DataTable
            DT = Get_Datatable("Select DiscountFrom,DiscountTo,DiscountRate from Discount_Body Order By DiscountFrom")
            Dim i As Integer
            For i = 0 To DT.Rows.Count - 1
                If Val(DT.Rows(i).Item("DiscountRate")) <> 0 Then
                    Cmd_Execute("Update Master_BatchList Set Discount='" & Val(DT.Rows(i).Item("DiscountRate")) & "' Where (((IsNull(SalesRate,0)-IsNull(PurchaseRate,0))/PurchaseRate)*100) Between '" & Val(DT.Rows(i).Item("DiscountFrom")) & "' And '" & Val(DT.Rows(i).Item("DiscountTo")) & "'")
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Counts the batch rows in the edited row's band and asks the user to confirm, quoting the
    ''' edited cell's value as a percentage. Only the rate column can be edited, so that value is
    ''' the new rate.
    ''' </summary>
    Private Sub PGrid_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        Try
            Dim Count As Integer
            Count = SingleInteger("select Count(*) from Master_batchlist Where (((IsNull(SalesRate,0)-IsNull(PurchaseRate,0))/PurchaseRate)*100) Between '" & Val(PGrid.Rows(e.RowIndex).Cells(DiscountFrom.Name).Value) & "' And '" & Val(PGrid.Rows(e.RowIndex).Cells(DiscountTo.Name).Value) & "'", False)
            If MsgBox(Count & " Data's Found, Can I Give " & Val(PGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) & "% Discount", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The new rate is saved to the band's Discount_Body row through the ID kept in the
                ' Tag. It is then applied to every batch row inside the same bounds.
                Cmd_Execute("Update Discount_Body Set DiscountRate='" & Val(PGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) & "' Where ID='" & Val(PGrid.Rows(e.RowIndex).Tag) & "'")
                Cmd_Execute("Update Master_BatchList Set Discount='" & Val(PGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) & "' Where (((IsNull(SalesRate,0)-IsNull(PurchaseRate,0))/PurchaseRate)*100) Between '" & Val(PGrid.Rows(e.RowIndex).Cells(DiscountFrom.Name).Value) & "' And '" & Val(PGrid.Rows(e.RowIndex).Cells(DiscountTo.Name).Value) & "'")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The entered percentage is scaled to a fraction, so 20 becomes 0.2. The target is that
    ''' fraction of the total in-stock value, Quantity * PurchaseRate. All in-stock rows are first
    ''' reset to Comment3='0', so only this run's selection ends up flagged.
    ''' </summary>
    Private Sub BTNUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNUpdate.Click
        Try
            Dim Per As Decimal = Val(InputBox("Enter %")) * 0.01
            Dim CurrentValue As Decimal
            Dim StockValue As Decimal = SingleDecimal("Select Sum(Quantity*PurchaseRate) from Master_Batchlist where Quantity >0")
            Dim TargetValue As Decimal = StockValue * Per
            Cmd_Execute("Update  Master_Batchlist Set Comment3='0' where Quantity >0")
            CurrentValue = 0
            ' Each block is checked against the running total. i=1 covers IDs 1 to 11 and the next
            ' block, i=11, covers 11 to 21, so neighbouring blocks share their end ID. Each
            ' block's value is added to CurrentValue, and the block is flagged '1' while the sum
            ' stays at or below TargetValue.
            For i As Integer = 1 To 1000000 Step 10
                Dim SingleValue As Decimal = SingleDecimal("Select Sum(Quantity*PurchaseRate) From Master_Batchlist where Quantity >0 and ID Between " & Val(i) & " And  " & Val(i) + 10)
                CurrentValue = CurrentValue + SingleValue
                If CurrentValue <= TargetValue Then
                    Cmd_Execute("Update  Master_Batchlist Set Comment3='1' where Quantity >0 and ID Between " & Val(i) & " And  " & Val(i) + 10)
                Else
                    ' Stops at the first block that pushes the running total past the target.
                    ' Later blocks keep Comment3='0'.
                    Exit For
                End If
            Next
            MsgBox("Data Stored Successfully")
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The user picks a date in DATESEARCH and enters a percentage. For that month, Remarks4 flags
    ''' that are neither '0' nor empty are first reset to '0' over a series of day ranges. Then, for
    ''' each day, invoices are flagged '1' in ID order while their running InvoiceValue stays within
    ''' the percentage of that day's total NetAmount.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Try
            Using DS As New DATESEARCH
                If DS.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim Per As Decimal = Val(InputBox("Enter %")) * 0.01
                    Dim Str As String = Format(DS.MCalender.SelectionStart.Date, "MM/**/yyyy")
                    Dim daysInMonth As Integer = DateTime.DaysInMonth(DS.MCalender.SelectionStart.Date.Year, DS.MCalender.SelectionStart.Date.Month)

                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "01") & "' And '" & Str.Replace("**", "02") & "' aND  Remarks4<>'0' aND Remarks4<>'' ")
                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "02") & "' And '" & Str.Replace("**", "03") & "' aND  Remarks4<>'0' aND Remarks4<>'' ")
                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "03") & "' And '" & Str.Replace("**", "04") & "' aND  Remarks4<>'0' aND Remarks4<>'' ")
                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "04") & "' And '" & Str.Replace("**", "05") & "' aND  Remarks4<>'0' aND Remarks4<>'' ")
                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "06") & "' And '" & Str.Replace("**", "07") & "' aND  Remarks4<>'0' aND Remarks4<>'' ")
                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "07") & "' And '" & Str.Replace("**", "09") & "' aND  Remarks4<>'0' aND Remarks4<>'' ")
                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "09") & "' And '" & Str.Replace("**", "11") & "' aND  Remarks4<>'0' aND Remarks4<>'' ")
                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "11") & "' And '" & Str.Replace("**", "13") & "' aND  Remarks4<>'0' aND Remarks4<>'' ")
                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "13") & "' And '" & Str.Replace("**", "17") & "' aND  Remarks4<>'0' aND Remarks4<>'' ")
                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "17") & "' And '" & Str.Replace("**", "20") & "' aND  Remarks4<>'0' aND Remarks4<>'' ")
                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "20") & "' And '" & Str.Replace("**", "23") & "' aND  Remarks4<>'0' aND Remarks4<>'' ")
                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "23") & "' And '" & Str.Replace("**", "26") & "' aND  Remarks4<>'0' aND Remarks4<>'' ")
                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "26") & "' And '" & Str.Replace("**", "28") & "' aND  Remarks4<>'0' aND Remarks4<>'' ")
                    Cmd_Execute("Update Sales_Header Set Remarks4='0' where Date Between '" & Str.Replace("**", "28") & "' And '" & Str.Replace("**", daysInMonth) & "' aND  Remarks4<>'0' aND Remarks4<>'' ")

                    ' Str is reused as the full month name, a hyphen and the year. This matches
                    ' the datename(month)+'-'+datename(year) expression in the queries below.
                    Str = Format(DS.MCalender.SelectionStart.Date, "MMMM-yyyy")
                    Dim CurrentValue1 As Decimal
                    For i As Integer = 1 To 31
                        ' The three queries give the day's NetAmount total, its invoice count and
                        ' its lowest invoice ID. Each day's date is built as month/day/year, for i
                        ' from 1 to 31.
                        Dim StockValue As Decimal = SingleDecimal("Select SUM(Netamount) from Sales_Header where datename(month,date)+'-'+datename(YEAR ,date)='" & Str & "' And Date='" & Val(DS.MCalender.SelectionStart.Date.Month) & "/" & i & "/" & Val(DS.MCalender.SelectionStart.Date.Year) & "'")
                        Dim StockValue1 As Decimal = SingleDecimal("Select Count(*) from Sales_Header where datename(month,date)+'-'+datename(YEAR ,date)='" & Str & "' And Date='" & Val(DS.MCalender.SelectionStart.Date.Month) & "/" & i & "/" & Val(DS.MCalender.SelectionStart.Date.Year) & "'")
                        Dim StockValue2 As Decimal = SingleDecimal("Select Min(ID) from Sales_Header where datename(month,date)+'-'+datename(YEAR ,date)='" & Str & "' And Date='" & Val(DS.MCalender.SelectionStart.Date.Month) & "/" & i & "/" & Val(DS.MCalender.SelectionStart.Date.Year) & "'")
                        Dim TargetValue As Decimal = StockValue * Per
                        CurrentValue1 = 0
                        ' The ID range to walk runs from the lowest ID to the lowest ID plus the
                        ' count. For example, 5 invoices starting at ID 40 give IDs 40 to 45.
                        StockValue1 = StockValue1 + StockValue2
                        For a As Integer = Convert.ToInt32(StockValue2) To Convert.ToInt32(StockValue1)
                            Dim StockValue3 As Decimal = SingleDecimal("Select InvoiceValue from Sales_Header where ID='" & a & "' and datename(month,date)+'-'+datename(YEAR ,date)='" & Str & "' And Date='" & Val(DS.MCalender.SelectionStart.Date.Month) & "/" & i & "/" & Val(DS.MCalender.SelectionStart.Date.Year) & "'")
                            CurrentValue1 = CurrentValue1 + StockValue3
                            ' Each invoice's value is added to the running sum. The invoice is
                            ' flagged '1' while the sum is at or below the target, and the loop
                            ' stops at the first invoice that would exceed it.
                            If CurrentValue1 <= TargetValue Then
                                Cmd_Execute("Update  Sales_Header Set Remarks4='1' where ID='" & a & "' and  datename(month,date)+'-'+datename(YEAR ,date)='" & Str & "' And Date='" & Val(DS.MCalender.SelectionStart.Date.Month) & "/" & i & "/" & Val(DS.MCalender.SelectionStart.Date.Year) & "'")
                            Else
                                Exit For
                            End If
                        Next
                    Next
                End If
            End Using
            ' This message is shown whether or not the date dialog returned OK.
            MsgBox("Data Stored Successfully")
        Catch ex As Exception
        End Try
    End Sub
End Class
