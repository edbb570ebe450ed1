' Drives the bill-clearing form's payment grid and its helper dialogs. Template shapes the grid
' from the GridAdjustment table, keyed by the current SalesType text. The grid handlers keep the
' caret in the net amount column. The bulk-amount button spreads one entered value over the rows'
' balances, then recomputes each touched row and the totals. Save and Print both call the same
' BTNSave_Click overload with a different mode string. Other handlers pick the date, account and
' bill time and open the damage-clear dialog.
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class MASTER_BILLCLEAR
    Inherits System.Windows.Forms.Form

#Region "OPTION TEMPLATE"
    Public Sub Template()
        ' Non-admin users lose the search button when that general option is 1; admins always keep
        ' it.
        If MAINFORM.Usertype.Text <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("DISABLE_SEARCH_EXCEPT_ADMIN") = 1 Then BTNSearch.Enabled = False
        End If

        ' Every column starts hidden, so only fields listed in GridAdjustment for this grid name
        ' end up visible.
        For I As Integer = 0 To PGrid.ColumnCount - 1
            PGrid.Columns(I).Visible = False
        Next
        ' The New on DT is replaced by the query result right away; Dt1 is not read here.
        Dim Dt1, DT As New DataTable
        PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill


        ' ISNull makes a missing visibility count as visible. Rows come back ordered by
        ' Display_At, so display indexes are set in ascending order.
        DT = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & SalesType.Text & "' Order By Display_At")
        For I As Integer = 0 To DT.Rows.Count - 1
            ' A row naming a column the grid lacks, or holding a value that won't convert, is
            ' skipped on its own without stopping the other rows.
            Try
                PGrid.Columns(DT.Rows(I).Item(0)).FillWeight = Val(DT.Rows(I).Item(1))
                PGrid.Columns(DT.Rows(I).Item(0)).Visible = DT.Rows(I).Item(2)
                PGrid.Columns(DT.Rows(I).Item(0)).HeaderText = DT.Rows(I).Item(3)
                PGrid.Columns(DT.Rows(I).Item(0)).DisplayIndex = Val(DT.Rows(I).Item(4))
                ' Sorting is turned off, so the row order of the grid stays as loaded.
                PGrid.Columns(DT.Rows(I).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception

            End Try
        Next
    End Sub
#End Region
    Private Sub PGrid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEnter
        Try
            ' Whatever cell is entered, the caret moves to the netamount cell of that row. If
            ' there is no current row, the error is swallowed.
            PGrid.CurrentCell = PGrid.CurrentRow.Cells("netamount")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PGrid.KeyDown
        Try
            ' Key presses also put the caret back on netamount, so editing stays in that column.
            PGrid.CurrentCell = PGrid.CurrentRow.Cells("netamount")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAccount.Click
        Accountinfo()
    End Sub
    Private Sub BTNSaveTemplate_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNSave.MouseHover, BTNNew.MouseHover, BTNDELETE.MouseHover, BTNPrint.MouseHover, BTNReprint.MouseHover, BTNSearch.MouseHover, BTNSaveTemplate.MouseHover, TAccount.MouseHover
        Try
            ' sender is late-bound, so any control wired to this handler that has a Backcolor gets
            ' the highlight.
            sender.Backcolor = Color.Goldenrod
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BTNSaveTemplate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNSave.MouseLeave, BTNNew.MouseLeave, BTNDELETE.MouseLeave, BTNPrint.MouseLeave, BTNReprint.MouseLeave, BTNSearch.MouseLeave, BTNSaveTemplate.MouseLeave, TAccount.MouseLeave
        Try
            sender.Backcolor = Color.Transparent
        Catch ex As Exception

        End Try

    End Sub
    Private Sub TDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDate.Click, Label12.Click
        ' Non-admins cannot change the date when this option is 1. Admins are never blocked.
        If MAINFORM.Usertype.Text <> "ADMIN" Then If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        Dim DATESEARCH As New DATESEARCH
        If DATESEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' TDate shows dd/MM/yyyy text, while DateValue keeps the Date value that other code
            ' formats again, as the bill time edit does.
            TDate.Text = Format(DATESEARCH.MCalender.SelectionStart.Date, "dd/MM/yyyy")
            DateValue = DATESEARCH.MCalender.SelectionStart.Date
        End If
    End Sub

    Private Sub MASTER_BILLCLEAR_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        PGrid.Focus()
    End Sub

    Private Sub BTN_Bulkamount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Bulkamount.Click
        If PGrid.RowCount <> 0 Then
            Dim Comment, NETAMT, BALAMT As String
            Dim NET As Decimal
            ' A blank or non-numeric entry gives Val 0, so every row with a balance gets 0 net
            ' amount.
            NETAMT = InputBox("Enter Value", "Bulk Value", "")
            BALAMT = ""
            NET = Val(NETAMT)
            Comment = ""
            For I As Integer = 0 To PGrid.RowCount - 1
                ' The balance is read from the BALANCE cell's Tag, not its shown value. Rows whose
                ' tagged balance is 0 are left alone.
                Dim BAL As Decimal = Val(PGrid.Rows(I).Cells("BALANCE").Tag)
                If BAL <> 0 Then
                    ' Rows are filled in grid order until the value runs out. For example, 150
                    ' over balances 100 and 80 gives the first row 100, leaving 50, then gives the
                    ' second row 50, and any later rows get 0.
                    If Val(BAL) >= NET Then
                        PGrid.Rows(I).Cells("NETAMOUNT").Value = NET
                        ' BALAMT stays empty, so each filled row's COMMENT1 is cleared.
                        PGrid.Rows(I).Cells("COMMENT1").Value = BALAMT
                        NET = 0.0
                    ElseIf Val(BAL) < NET Then
                        PGrid.Rows(I).Cells("NETAMOUNT").Value = BAL
                        PGrid.Rows(I).Cells("COMMENT1").Value = BALAMT
                        NET = NET - BAL
                    End If
                    ' Each changed row is recomputed at once, and the totals are recomputed once
                    ' after the loop.
                    Rowsummary(I, "")
                End If
            Next
            Summary()
        End If
    End Sub

    Private Sub BTNPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNPrint.Click
        ' Print reuses the save path, passing "PRINT" as the mode so that path can tell it apart
        ' from a plain save, which passes an empty string.
        BTNSave_Click(sender, e, "PRINT")
    End Sub
    Private Sub BTNSave_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSave.Click
        BTNSave_Click(sender, e, "")
    End Sub
    Private Sub BTNReprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNReprint.Click
        Set_PrintInfo(SalesType.Text, TVNo.Text, False)
    End Sub

    Private Sub EdittimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EdittimeToolStripMenuItem.Click
        Try
            ' A nonzero row Tag is taken as the Cash_Body ID. Rows without one are skipped.
            If Val(PGrid.CurrentRow.Tag) <> 0 Then
                Dim Dateval, Timeval As String
                Dateval = Format(DateValue, "MM/dd/yyyy")
                Timeval = InputBox("Enter Time(Old:" & PGrid.CurrentRow.Cells("MODE").ToolTipText & "):", "Bill Time(" & Format(Now, " hh:mm:ss ttt") & ")", "")
                ' The stored value joins the bill date, as MM/dd/yyyy, with the typed time. Single
                ' quotes in the typed time are doubled before it goes into the SQL text.
                Cmd_Execute("Update Cash_Body Set Billingtime='" & Dateval & " " & Timeval.Replace("'", "''") & "' Where ID='" & Val(PGrid.CurrentRow.Tag) & "'")
                ' After the update, the row Tag holds the entered time text instead of the ID.
                PGrid.CurrentRow.Tag = Timeval
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Accountxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Accountxt.Click
        Using SearchString As New SEARCHDIALOG
            Dim WhereClause As String = ""
            Dim Cnt, ID As Integer
            ' CASH limits the lookup to account type 1 and BANK to type 5, both in the count query
            ' and through the search dialog's extra filter.
            If SalesType.Text = "CASH" Then
                WhereClause = "1"
                SearchString.Tag = "ACCOUNT"
                SearchString.AccessibleDescription = " and AccountType=1 "
            ElseIf SalesType.Text = "BANK" Then
                WhereClause = "5"
                SearchString.Tag = "ACCOUNT"
                SearchString.AccessibleDescription = " and AccountType=5 "
            End If

            Cnt = SingleInteger("Select count(*) from master_account where AccountType IN (" & WhereClause & ") ", False)
            ' When exactly one account matches, it is filled in directly as name, full name and
            ' city lines with its ID in Tag, and no dialog is shown.
            If Cnt = 1 Then
                ID = SingleInteger("Select id from master_account where AccountType IN (" & WhereClause & ") ", False)

                Accountxt.Text = SingleString("Select Name From Master_Account Where  ID= '" & ID & "' ") & vbNewLine
                Accountxt.Text += SingleString("Select Fullname From Master_Account Where  ID= '" & ID & "' ") & vbNewLine
                Accountxt.Text += SingleString("Select City From Master_Account Where  ID= '" & ID & "' ")
                Accountxt.Tag = ID
                SearchString.Close()
            Else
                SearchString.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                If SearchString.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Accountxt.Text = SearchString.SEARCHTXT.Text
                    Accountxt.Tag = SearchString.SEARCHTXT.Tag
                End If
            End If
        End Using
    End Sub

    Private Sub LDamagereturn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LDamagereturn.Click, Label13.Click
        Try
            Using Damage As New frmDAMAGECLEAR
                Damage.TITLELabel.Text = TAccount.Text
                ' CInt throws when TAccount.Tag is not numeric. The outer Catch then swallows it,
                ' and the dialog does not open.
                Damage.TITLELabel.Tag = CInt(TAccount.Tag)
                ' The dialog result is not acted on here.
                If Damage.ShowDialog = Windows.Forms.DialogResult.OK Then

                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub
End Class
