' Edits the daybook rows for the date in TDate. Each row pairs a debit account and a credit
' account with an amount and a narration. Loaddata fills DGV as read-only, keeping each account's
' ID in the cell Tag and its name in the cell Value; Edit (the button or Ctrl+E) unlocks the grid.
' Typing in an account column runs that column's SQL template through Search, which shows matches
' in dgvsearch just under the cell; ending the edit, or pressing Enter in the list, copies the
' chosen name and ID back. Save checks the rows with ErrorCheck and then rewrites the whole day,
' and Loadamount refreshes the total.
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Public Class MASTER_DAYBOOK_ENTRY
    ''' <summary>
    ''' Running totals of column widths, filled by alLoad, so entry k is the right edge of column k
    ''' measured from the first column. For example, widths 200, 200, 160 and 240 give 200, 400, 560
    ''' and 800.
    ''' </summary>
    Dim al As New ArrayList
    Dim h As Integer = 0
    ''' <summary>
    ''' Set to 1 when a cell edit ends and cleared once an Enter key has been handled, so
    ''' DGV_KeyDown sends one Left keystroke only after an Enter that finished an edit.
    ''' </summary>
    Dim C_E_i_t As Integer = 0
    Dim Mode As String = ""
    Private Sub MASTER_DAYBOOK_ENTRY_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown Then
            ' Ctrl+S and Ctrl+D call the same handlers as the Save and Delete buttons, and Ctrl+E
            ' repeats the steps of BTNEdit_Click.
            If e.KeyCode = Keys.S Then BTNSave_Click(sender, e)
            If e.KeyCode = Keys.D Then BTNDelete_Click(sender, e)
            If e.KeyCode = Keys.E Then
                DGV.ReadOnly = False
                Try
                    DGV.CurrentCell = DGV.Rows(DGV.NewRowIndex).Cells(0)
                    DGV.Focus()
                Catch ex As Exception

                End Try
                TMessage.Text = "Please TYPE, Now"
            End If
        End If
    End Sub
    Private Sub MASTER_DAYBOOK_ENTRY_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The last column takes the remainder, so the four widths add up to exactly W. For
        ' example, with Width 1000 and RowHeadersWidth 40, W is 950; 950/4 = 237.5 rounds to even
        ' as 238 for W1 and W2, W3 is 190, and W4 is 950 - 666 = 284.
        Dim W As Integer = Me.Width - DGV.RowHeadersWidth - 10
        Dim W1, W2, W3, W4 As Integer
        W1 = W / 4
        W2 = W / 4
        W3 = W / 5
        W4 = W - (W1 + W2 + W3)

        DGV.Columns("DEBITACCOUNT").Width = W1
        DGV.Columns("CREDITACCOUNT").Width = W2
        DGV.Columns("AMOUNT").Width = W3
        DGV.Columns("NARRATIONS").Width = W4

        DGV.AllowUserToAddRows = True
        ' Runs after the widths are set, so the offsets in al match the columns as they are shown.
        alLoad()
        dgvsearch.Visible = False
        ' Mono makes the form's BindingContext the first time a control asks for it and then rebinds
        ' DGV, ending its edit. The lookup list first asks when a letter is typed, so it is made here.
        BindingContext = New BindingContext
        AssignQuery()
        Loaddata()
        DGV.Focus()
        Try
            DGV.CurrentCell = DGV.Rows(0).Cells(0)
        Catch ex As Exception
        End Try
    End Sub
    Public Sub AssignQuery()

        ' A non-empty ToolTipText marks a lookup column, and every grid handler here tests it.
        ' Search replaces #values# with the typed text, giving a prefix LIKE match that leaves out
        ' group accounts and account types 100 to 1000.
        DEBITACCOUNT.ToolTipText = "Select ID,Name,Parent as Groupname From Master_Account Where NAME LIKE '#values#%' and accounttype NOT BETWEEN 100 AND 1000 and isgroup=0"
        CREDITACCOUNT.ToolTipText = "Select ID,Name,Parent as Groupname From Master_Account Where NAME LIKE '#values#%' and accounttype NOT  BETWEEN 100 AND 1000  and isgroup=0"
        dgvsearch.Font = SearchTXT.Font
    End Sub
    Public Sub Search(ByVal TXT As String)
        Try
            Dim DT As New DataTable
            Dim SQLT As String
            ' Doubling single quotes keeps a typed apostrophe inside the SQL string literal.
            SQLT = DGV.Columns.Item(DGV.CurrentCell.ColumnIndex).ToolTipText.Replace("#values#", Replace(TXT & "", "'", "''"))
            DT = Get_Datatable(SQLT)
            dgvsearch.DataSource = DT
            Dim Eight, Eight1 As Integer
            Eight = 0
            Eight1 = 0
            Try
                ' The list's top is placed below the current row: header height plus (row index +
                ' 1) row heights. This assumes every row has the template height; for example, a
                ' header of 25 with row 2 at height 22 gives 25 + 66 = 91.
                Eight = DGV.ColumnHeadersHeight + ((DGV.CurrentCell.RowIndex + 1) * (DGV.RowTemplate.Height))

                If DGV.CurrentCell.ColumnIndex = 0 Then
                    Eight1 = DGV.RowHeadersWidth
                Else
                    ' Column k starts where column k-1 ends, so for column 1 with the sample
                    ' widths the offset is RowHeadersWidth + 200.
                    Eight1 = DGV.RowHeadersWidth + Val(al.Item(DGV.CurrentCell.ColumnIndex - 1))
                End If
                ' ID stays as cell 0 and Name as cell 1, the order the query selects them, and
                ' CellEndEdit and the list's Enter handler read those positions.
                dgvsearch.Columns("ID").Visible = False
            Catch ex As Exception

            End Try
            dgvsearch.Location = New Point(DGV.Location.X + Eight1, DGV.Location.Y + Eight)
            dgvsearch.Width = DGV.Columns.Item(DGV.CurrentCell.ColumnIndex).Width
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' al is not cleared here, so each call appends another full set of offsets; Shown is the only
    ''' caller.
    ''' </summary>
    Public Sub alLoad()
        h = 0
        For i As Integer = 0 To DGV.Columns.Count - 1
            h = h + DGV.Columns.Item(i).Width
            al.Add(h)
        Next
    End Sub
    Private Sub dgvInvoice_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DGV.CellBeginEdit
        If DGV.Columns(DGV.CurrentCell.ColumnIndex).ToolTipText <> "" Then
            ' Shows the list left over from the last Search; typing in the editor refreshes it.
            dgvsearch.Visible = True
        End If
        Mode = "Please EDIT,Now"
    End Sub
    Private Sub dgv_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Try
            C_E_i_t = 1
            If Me.DGV.Columns(e.ColumnIndex).ToolTipText <> "" Then
                If dgvsearch.RowCount <> 0 Then
                    Try
                        ' Takes the highlighted match. If the list has no current row, the Catch
                        ' falls back to the first match.
                        DGV.CurrentCell.Value = dgvsearch.CurrentRow.Cells(1).Value
                        DGV.CurrentCell.Tag = dgvsearch.CurrentRow.Cells(0).Value
                    Catch ex As Exception
                        Me.DGV.CurrentCell.Value = dgvsearch.Rows(0).Cells(1).Value
                        Me.DGV.CurrentCell.Tag = dgvsearch.Rows(0).Cells(0).Value
                    End Try
                Else
                    ' With no matches, the name and the ID are both blanked, so the cell keeps no
                    ' ID from an earlier choice.
                    Me.DGV.CurrentCell.Value = ""
                    Me.DGV.CurrentCell.Tag = ""
                    SendKeys.Send("{Left}")
                End If
                ' A non-empty AccessibleDescription on the list keeps it open after the edit ends.
                If dgvsearch.AccessibleDescription = "" Then
                    dgvsearch.Visible = False
                End If
            End If
            ' Column 2 is AMOUNT, so the total is recomputed only when an amount changes.
            If e.ColumnIndex = 2 Then
                Loadamount()
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub dgvInvoice_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEnter
        If DGV.Columns(DGV.CurrentCell.ColumnIndex).ToolTipText = "" Then
            dgvsearch.Visible = False
        End If
    End Sub
    Private Sub dgvInvoice_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DGV.EditingControlShowing
        Try
            If DGV.Columns(DGV.CurrentCell.ColumnIndex).ToolTipText <> "" Then
                If TypeOf (e.Control) Is TextBox Then
                    ' SearchTXT is declared WithEvents because txt1_TextChanged uses Handles.
                    ' Reassigning it to the grid's editing TextBox therefore moves the TextChanged
                    ' handler onto the editor, so each keystroke runs Search.
                    SearchTXT = CType(e.Control, TextBox)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub txt1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchTXT.TextChanged
        Try
            If DGV.Columns(DGV.CurrentCell.ColumnIndex).ToolTipText <> "" Then
                Search(SearchTXT.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DGVsearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvsearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            C_E_i_t = 0
            Try
                DGV.Focus()
                SendKeys.Send("{UP}")
                dgvsearch.Visible = False
                Dim ss() As String
                ' The list's Tag is read as "column,row" text naming the grid cell to fill.
                ss = dgvsearch.Tag.ToString.Split(",")
                Dim R As Integer = Val(ss(1))
                Dim C As Integer = Val(ss(0))
                DGV.Rows(R).Cells(C).Value = dgvsearch.CurrentRow.Cells(1).Value
                DGV.Rows(R).Cells(C).Tag = dgvsearch.CurrentRow.Cells(0).Value
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub dgv_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV.CellMouseClick
        dgvsearch.Visible = False
    End Sub
    ''' <summary>
    ''' Checks each row except the last (the new-entry row) and returns the first row's error text
    ''' once that row has an amount error. A name that differs, ignoring case, from the account name
    ''' stored for the Tag ID means the text was not picked from the list. Account errors are marked
    ''' on the cells, but the loop goes on to the next row.
    ''' </summary>
    Public Function ErrorCheck() As String
        For i As Integer = 0 To DGV.Rows.Count - 2
            Try
                Me.DGV.Rows(i).Cells("Debitaccount").ErrorText = ""
                Me.DGV.Rows(i).Cells("creditaccount").ErrorText = ""
                Me.DGV.Rows(i).Cells("amount").ErrorText = ""
                Me.DGV.Rows(i).ErrorText = ""
                If (DGV.Rows(i).Cells("DEBITACCOUNT").Value & "").ToLower <> (SingleString("Select Name from Master_Account Where ID='" & Val(DGV.Rows(i).Cells("Debitaccount").Tag) & "'") & "").ToLower Then
                    Me.DGV.Rows(i).Cells("Debitaccount").ErrorText = "Invalid " & DGV.Columns.Item("DEBITACCOUNT").Name
                End If
                If (DGV.Rows(i).Cells("creditACCOUNT").Value & "").ToLower <> (SingleString("Select Name from Master_Account Where ID='" & Val(DGV.Rows(i).Cells("creditaccount").Tag) & "'") & "").ToLower Then
                    Me.DGV.Rows(i).Cells("creditACCOUNT").ErrorText = "Invalid " & DGV.Columns.Item("CREDITACCOUNT").Name
                End If
                ' Val turns non-numeric text into 0, so text that is not a number fails here too.
                If Val(DGV.Rows(i).Cells("amount").Value) = 0 Then
                    Me.DGV.Rows(i).Cells("amount").ErrorText = "Invalid " & DGV.Columns.Item("AMOUNT").Name
                End If

                Me.DGV.Rows(i).ErrorText = DGV.Rows(i).Cells("Debitaccount").ErrorText & DGV.Rows(i).Cells("creditaccount").ErrorText & DGV.Rows(i).Cells("amount").ErrorText
                If Me.DGV.Rows(i).Cells("amount").ErrorText <> "" Then
                    Return Me.DGV.Rows(i).ErrorText
                End If
            Catch ex As Exception
            End Try
        Next
        Return ""
    End Function
    Public Function Save()
        Dim aa As Boolean = False
        If ErrorCheck() <> "" Then
            ErrorCheck()
            Return False
        Else
            ' Saving replaces the whole day: every row for the date is deleted, then the grid is
            ' re-inserted, in one transaction that a failed insert rolls back. The date is written
            ' as MM/dd/yyyy.
            cmd_Execute("BEGIN TRANSACTION")
            cmd_Execute("delete from Daybook_Entry where date='" & Format((TDate.Value), "MM/dd/yyyy") & "'")
            ' SNo i+1 records the grid order, which Loaddata restores with Order by SNo.
            For i = 0 To DGV.Rows.Count - 2
                aa = cmd_Execute("Insert Into Daybook_Entry(SNo,Date,Debitaccount,Creditaccount,Amount,Narrations)" & _
                                 "Values('" & i + 1 & "','" & Format((TDate.Value), "MM/dd/yyyy") & "','" & Val(DGV.Rows(i).Cells("debitaccount").Tag) & "','" & Val(DGV.Rows(i).Cells("Creditaccount").Tag) & "','" & Val(DGV.Rows(i).Cells("Amount").Value) & "','" & Replace(DGV.Rows(i).Cells("Narrations").Value & "", "'", "''") & "')")
                If aa = False Then Exit For
            Next
            ' A count below 2 means only the new-entry row exists, so committing keeps the delete
            ' and leaves the day empty.
            cmd_Execute(If(aa OrElse DGV.Rows.Count < 2, "COMMIT TRANSACTION", "ROLLBACK TRANSACTION"))
            ' The result is False when an insert failed. With no rows it is also False, so the
            ' caller does not reload.
            If aa = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    Public Sub Loaddata()
        Try
            DGV.Rows.Clear()
            Dim rs As Object = Nothing
            ' The subqueries turn IDs into names: Tags get the IDs and Values get the names, the
            ' same pairing ErrorCheck compares.
            rs = Get_Datatable("Select Debitaccount,(Select Name from Master_account where id=mp.debitaccount) as debitname,Creditaccount,(Select Name from Master_account where id=mp.Creditaccount) as Creditname,Amount,Narrations from Daybook_Entry mp where Date='" & Format((TDate.Value), "MM/dd/yyyy") & "' Order by SNo")
            For i = 0 To rs.Rows.Count - 1
                DGV.Rows.Add()
                Me.DGV.Rows(i).Cells("Debitaccount").Tag = rs.rows(i).item("Debitaccount")
                Me.DGV.Rows(i).Cells("Creditaccount").Tag = rs.rows(i).item("Creditaccount")
                Me.DGV.Rows(i).Cells("Debitaccount").Value = rs.rows(i).item("Debitname")
                Me.DGV.Rows(i).Cells("Creditaccount").Value = rs.rows(i).item("Creditname")
                Me.DGV.Rows(i).Cells("Amount").Value = rs.rows(i).item("Amount")
                Me.DGV.Rows(i).Cells("NARRATIONS").Value = rs.rows(i).item("NARRATIONS")
            Next
            DGV.CurrentCell = DGV.Rows(DGV.NewRowIndex).Cells(0)
            DGV.Focus()
            ' The grid stays locked until Edit or Ctrl+E turns ReadOnly off.
            DGV.ReadOnly = True
            TMessage.Text = "Please EDIT,Now"
            Loadamount()
        Catch ex As Exception
        End Try
        ' Set outside the Try, so it applies even when loading fails.
        Mode = "VIEW"
    End Sub
    Private Sub BTNSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSave.Click
        Dim b As String = sender.Name.ToString.ToUpper.Replace("BTN", "")
        If Save() = True Then Loaddata()
    End Sub
    Private Sub TDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDate.ValueChanged
        ' Any date change reloads the grid and throws away unsaved edits.
        Loaddata()
    End Sub
    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not DGV.CurrentCell.ColumnIndex = 3 Then
                    ' In VB a cell that was never filled (Nothing) also equals "", so Enter on an
                    ' empty cell other than NARRATIONS (column 3) moves back left instead of on.
                    If DGV.CurrentCell.Value = "" Then
                        SendKeys.Send("{Left}")
                        C_E_i_t = 0
                        Return
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        If e.KeyCode = Keys.Enter Then
            If C_E_i_t = 1 Then
                SendKeys.Send("{Left}")
                C_E_i_t = 0
            End If
        End If
    End Sub
    Private Sub BTNEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNEdit.Click
        DGV.ReadOnly = False
        Try
            DGV.CurrentCell = DGV.Rows(DGV.NewRowIndex).Cells(0)
            DGV.Focus()
        Catch ex As Exception

        End Try

        TMessage.Text = "Please TYPE, Now"
    End Sub
    ''' <summary>
    ''' Adds up column 2 over every row except the new-entry row. For example, amounts 100 and 250.5
    ''' give "Today Amount:350.5" and "2 Records Available".
    ''' </summary>
    Public Sub Loadamount()
        Try
            Dim amount As Decimal = 0
            For i As Integer = 0 To DGV.Rows.Count - 2
                amount = amount + Val(DGV.Rows(i).Cells(2).Value)
            Next
            LAmount.Text = "Today Amount:" & amount & "       " & (DGV.Rows.Count - 1) & " Records Available"
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BTNDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDelete.Click
        Dim cc As Boolean = False
        ' The prompt shows the date as dd/MM/yyyy while the query uses MM/dd/yyyy; the grid is
        ' reloaded only after a successful delete.
        If MsgBox("Confirm To Delete Records of " & Format((TDate.Value), "dd/MM/yyyy"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            cc = cmd_Execute("delete from Daybook_Entry where date='" & Format((TDate.Value), "MM/dd/yyyy") & "'")
        Else
            Exit Sub
        End If
        If cc = True Then
            MsgBox("Deleted Successfully")
            Loaddata()
        Else
            MsgBox("Failed Deletion")
        End If
    End Sub
    Private Sub BTNPrint_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNPrint_2.Click
        Try
            ' The current row's 1-based number is joined onto the format pattern, so it follows
            ' the date in the text passed on. The Try covers having no current row.
            Set_PrintInfo(Me.Text, Format((TDate.Value), "dd/MM/yyyy" & DGV.CurrentRow.Index + 1), False)
        Catch ex As Exception

        End Try
    End Sub
End Class
