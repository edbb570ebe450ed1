' Runs the price-list grid DGV on the product form. Lookup columns (those with non-empty
' ToolTipText) are filled from the search grid dgvsearch, and rate columns work out their paired
' amount or percentage each time a cell is committed. When a lookup cell is edited, its text box
' is handed to SearchTXT, so every keystroke calls Search. Pressing Enter in dgvsearch, or leaving
' the cell, copies the chosen ID into the cell's Tag and its name into Value, and then passes both
' to SetData. The Delete key removes a saved row from Master_Pricelist and then from the grid.
Imports System.Data.SqlClient
Partial Public Class PRODUCT_INFO_II
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lookup columns are resolved first, inside a Try that swallows every error. That way the rate
    ''' arithmetic below still runs for the committed column.
    ''' </summary>
    Private Sub dgvInvoice_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Try
            If Not DGV.Columns(e.ColumnIndex).ToolTipText = "" Then
                If Not dgvsearch.RowCount = 0 Then
                    Try
                        DGV.CurrentCell.Value = dgvsearch.CurrentRow.Cells(1).Value
                        DGV.CurrentCell.Tag = dgvsearch.CurrentRow.Cells(0).Value
                    Catch ex As Exception
                        DGV.CurrentCell.Value = dgvsearch.Rows(0).Cells(1).Value
                        DGV.CurrentCell.Tag = dgvsearch.Rows(0).Cells(0).Value
                    End Try
                    Try
                        ' If SetData throws, the error is ignored and the cell keeps the value and
                        ' tag copied above.
                        SetData(DGV.CurrentCell.Value, DGV.CurrentCell.Tag, DGV.CurrentCell.RowIndex, DGV.Columns(DGV.CurrentCell.ColumnIndex).Name)
                    Catch ex As Exception
                    End Try
                    DGV.CurrentCell.ErrorText = ""
                Else
                    ' When there is no match, the cell is blanked and its Tag reset to 0. The
                    ' column name is appended to ErrorText, and a LEFT key is sent to move the
                    ' cursor.
                    DGV.CurrentCell.Value = ""
                    DGV.CurrentCell.Tag = 0
                    DGV.CurrentCell.ErrorText &= DGV.Columns(DGV.CurrentCell.ColumnIndex).Name
                    SendKeys.Send("{LEFT}")
                End If
            End If
        Catch ex As Exception
        End Try
        ' Margin amount = purchase rate × margin rate / 100, so 200 at 15 gives 30. A
        ' purchase-rate edit totals the row both before and after the margin is refreshed. A
        ' margin-rate edit totals it once, with the "Margin" flag.
        If DGV.Columns(e.ColumnIndex).Name = "PURCHASERATE" OrElse DGV.Columns(e.ColumnIndex).Name = "MARGINRATE" Then
            If DGV.Columns(e.ColumnIndex).Name = "PURCHASERATE" Then FINDDGVTOTAL(e.RowIndex)

            ' A DBNull purchase rate is written back as 0 so that the CDec below succeeds.
            If IsDBNull(DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value) Then DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value = 0


            Dim PURCHASERATE As Decimal = CDec(DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value)
            Dim MARGINRATE As Decimal = CDec(DGV.Rows(e.RowIndex).Cells("MARGINRATE").Value)
            Dim MARGINAMOUNT As Decimal = PURCHASERATE * (MARGINRATE / 100)
            DGV.Rows(e.RowIndex).Cells("MARGINAMOUNT").Value = MARGINAMOUNT
            FINDDGVTOTAL(e.RowIndex, If(DGV.Columns(e.ColumnIndex).Name = "MARGINRATE", "Margin", ""))

        ElseIf DGV.Columns(e.ColumnIndex).Name = "MARGINAMOUNT" Then
            If IsDBNull(DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value) Then Exit Sub
            ' This is the reverse of the margin-rate case: 30 on 200 gives 15. An empty or zero
            ' purchase rate exits before the division, so the margin rate keeps its old value.
            If DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value = 0 Then Exit Sub
            Dim PURCHASERATE As Decimal = CDec(DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value)
            Dim MARGINAMOUNT As Decimal = CDec(DGV.Rows(e.RowIndex).Cells("MARGINAMOUNT").Value)
            Dim MARGINRATE As Decimal = 100 * (MARGINAMOUNT / PURCHASERATE)
            DGV.Rows(e.RowIndex).Cells("MARGINRATE").Value = MARGINRATE
            FINDDGVTOTAL(e.RowIndex, "Margin")

        ElseIf DGV.Columns(e.ColumnIndex).Name = "DISCOUNTRATE" Then
            If IsDBNull(DGV.Rows(e.RowIndex).Cells("SALESRATE").Value) Then Exit Sub
            Dim SALESRATE As Decimal = CDec(DGV.Rows(e.RowIndex).Cells("SALESRATE").Value)
            Dim DISCOUNTRATE As Decimal = CDec(DGV.Rows(e.RowIndex).Cells("DISCOUNTRATE").Value)
            ' Discount amount = sales rate × discount rate / 100, so 500 at 10 gives 50.
            Dim DISCOUNTAMOUNT As Decimal = SALESRATE * (DISCOUNTRATE / 100)
            DGV.Rows(e.RowIndex).Cells("DISCOUNTAMOUNT").Value = DISCOUNTAMOUNT
        ElseIf DGV.Columns(e.ColumnIndex).Name = "DISCOUNTAMOUNT" Then
            If IsDBNull(DGV.Rows(e.RowIndex).Cells("SALESRATE").Value) Then Exit Sub
            ' A zero sales rate ends here before the division, so the discount rate keeps its old
            ' value.
            If DGV.Rows(e.RowIndex).Cells("SALESRATE").Value = 0 Then Exit Sub
            Dim SALESRATE As Decimal = CDec(DGV.Rows(e.RowIndex).Cells("SALESRATE").Value)
            Dim DISCOUNTAMOUNT As Decimal = CDec(DGV.Rows(e.RowIndex).Cells("DISCOUNTAMOUNT").Value)
            ' This is the reverse of the discount-rate case: 50 on 500 gives 10.
            Dim DISCOUNTRATE As Decimal = 100 * (DISCOUNTAMOUNT / SALESRATE)
            DGV.Rows(e.RowIndex).Cells("DISCOUNTRATE").Value = DISCOUNTRATE
        ElseIf DGV.Columns(e.ColumnIndex).Name = "SALESRATE" Then

            ' Val turns empty or non-numeric cells into 0. The margin amount is sales minus
            ' purchase, so 250 − 200 gives 50 and a rate of 25. A zero purchase rate sets the rate
            ' to 0 instead of dividing.
            Dim SALESRATE As Decimal = Val(DGV.Rows(e.RowIndex).Cells("SALESRATE").Value)
            Dim PURCHASERATE As Decimal = Val(DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value)
            Dim MARGINAMOUNT As Decimal = SALESRATE - PURCHASERATE
            DGV.Rows(e.RowIndex).Cells("MARGINAMOUNT").Value = MARGINAMOUNT
            Dim MARGINRATE As Decimal = If(PURCHASERATE = 0, 0D, 100 * (MARGINAMOUNT / PURCHASERATE))
            DGV.Rows(e.RowIndex).Cells("MARGINRATE").Value = MARGINRATE
        End If
    End Sub
    Public Sub SetData(ByVal Value As Object, ByVal ID As Object, ByVal Index As Object, ByVal UnitInfo As String)
        ' With And, both tests are always evaluated. The method exits only when neither ID nor
        ' Index is numeric.
        If Not IsNumeric(ID) And Not IsNumeric(Index) Then Exit Sub
        If Value = "" Then Exit Sub

        If UnitInfo.ToLower = "unit" Then
            For I As Integer = 0 To DGV.Rows.Count - 1
                ' Row Index itself is skipped, so picking the same unit again on its own row is
                ' not a duplicate. Any other row holding the value stops the method with a message
                ' and leaves Defaultunittxt unchanged.
                If I <> Index AndAlso DGV.Rows(I).Cells("UNIT").Value = Value Then MsgBox("Already Used") : Exit Sub
            Next
            ' The unit is added to the combo list only once, then selected, and its ID is kept in
            ' Tag.
            If Not (Defaultunittxt.Items.Contains(Value)) Then Defaultunittxt.Items.Add(Value)
            Defaultunittxt.Text = Value
            Defaultunittxt.Tag = ID
        End If



    End Sub
    Private Sub dgvInvoice_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEnter
        ' The search grid is hidden whenever the cursor enters a column that is not a lookup
        ' column.
        If DGV.Columns(DGV.CurrentCell.ColumnIndex).ToolTipText = "" Then dgvsearch.Visible = False
    End Sub
    Private Sub dgvInvoice_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DGV.EditingControlShowing
        Try
            If Not DGV.Columns(DGV.CurrentCell.ColumnIndex).ToolTipText = "" Then
                ' Assigning the editor's text box to SearchTXT attaches txt1_TextChanged to it,
                ' because that handler is bound with Handles.
                If TypeOf e.Control Is TextBox Then SearchTXT = CType(e.Control, TextBox)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub txt1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchTXT.TextChanged
        Try
            If Not DGV.Columns(DGV.CurrentCell.ColumnIndex).ToolTipText = "" Then
                Search(SearchTXT.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGV1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvsearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim rIndex, cIndex As Integer
                cIndex = 0
                rIndex = 0
                Dim temptag() As String
                Try
                    ' Tag is expected to hold "column,row". If it is missing or malformed, both
                    ' indexes stay 0 and row 0, column 0 is written.
                    temptag = (dgvsearch.Tag.ToString).Split(",")
                    cIndex = temptag(0)
                    rIndex = temptag(1)
                Catch ex As Exception
                End Try
                DGV.Rows(rIndex).Cells(cIndex).Tag = dgvsearch.CurrentRow.Cells(0).Value
                DGV.Rows(rIndex).Cells(cIndex).Value = dgvsearch.CurrentRow.Cells(1).Value
                Try
                    ' SetData reads DGV.CurrentCell, which is set to the target cell only
                    ' afterwards.
                    SetData(DGV.CurrentCell.Value, DGV.CurrentCell.Tag, DGV.CurrentCell.RowIndex, DGV.Columns(DGV.CurrentCell.ColumnIndex).Name)
                Catch ex As Exception
                End Try
                DGV.CurrentCell = DGV.Rows(rIndex).Cells(cIndex)
                DGV.Focus()
                dgvsearch.Visible = False
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub dgv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                ' Val of an empty Tag is 0, so rows that were never saved are ignored. Quotes in
                ' the ID are doubled, and the grid row is removed only if the delete command
                ' returns without an exception.
                If Val(DGV.CurrentRow.Tag) <> 0 Then
                    Dim MSG = MsgBox("Confirm To Delete IT?", MsgBoxStyle.YesNo)
                    If MSG = MsgBoxResult.Yes Then
                        General_Class.Cmd_Execute("DELETE FROM Master_Pricelist WHERE ID='" & Replace(CStr(DGV.CurrentRow.Tag), "'", "''") & "'")
                        DGV.Rows.RemoveAt(DGV.CurrentRow.Index)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
