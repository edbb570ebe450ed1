' Saves and restores the layout of the DGV grid as rows of the GridAdjustment table under the grid
' name 'MASTER_PRODUCT_UNIT', and handles focus and group picking on the form. Saving writes one
' row per column the first time it is seen, but later saves change only that row's width. TEMPLATE
' hides every column, then reapplies the stored settings. The group text box marks focus in its
' Tag and takes its text from a PRODUCTGROUP dialog.
Partial Public Class PRODUCT_INFO
    Inherits System.Windows.Forms.Form

#Region "MY CODE"

    Private Sub Grid_Save_Template_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid_Save_Template.Click
        Dim resultflag As Boolean = True
        Dim i As Integer = 0
        For i = 0 To DGV.ColumnCount - 1
            '------------SAVE IN GridAdjustment
            If SingleInteger("Select Count(*) From GridAdjustment Where GridName='MASTER_PRODUCT_UNIT' And Field='" & Replace(DGV.Columns(i).Name, "'", "''") & "'", False) = 0 Then
                ' VB's And evaluates both operands, so every column is still written after an
                ' earlier failure; the flag only records it.
                resultflag = resultflag And Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)" & _
                          "Values('MASTER_PRODUCT_UNIT','" & Replace(DGV.Columns(i).Name, "'", "''") & "','" & DGV.Columns(i).Width & "','" & Replace(DGV.Columns(i).HeaderText, "'", "''") & "','" & DGV.Columns(i).Visible & "','" & DGV.Columns(i).DisplayIndex & "')")
            Else
                ' Header text, visibility and display position of an existing row are left as
                ' first saved.
                resultflag = Cmd_Execute("Update GridAdjustment Set Width='" & DGV.Columns(i).Width & "' Where Field='" & Replace(DGV.Columns(i).Name, "'", "''") & "' And GridName='MASTER_PRODUCT_UNIT'") And resultflag
            End If
        Next
        If resultflag Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub
    Public Sub TEMPLATE()
        For i As Integer = 0 To DGV.ColumnCount - 1
            ' Hiding all columns first means any column without a stored row stays hidden.
            DGV.Columns(i).Visible = False
        Next


        Dim dt, dt1 As New DataTable
        ' ISNull turns a null Visiblity into 'True', and Display_At ordering applies DisplayIndex
        ' values in ascending order.
        dt = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment " & _
                           "Where GridName='MASTER_PRODUCT_UNIT' Order By Display_At")
        For i As Integer = 0 To dt.Rows.Count - 1
            ' A stored field that no longer matches a column, or a value that cannot be applied,
            ' throws; the empty Catch skips only that row.
            Try
                DGV.Columns.Item(dt.Rows(i).Item(0)).Width = Val(dt.Rows(i).Item(1))
                DGV.Columns.Item(dt.Rows(i).Item(0)).Visible = dt.Rows(i).Item(2)
                DGV.Columns.Item(dt.Rows(i).Item(0)).HeaderText = dt.Rows(i).Item(3)
                DGV.Columns.Item(dt.Rows(i).Item(0)).DisplayIndex = Val(dt.Rows(i).Item(4))
                DGV.Columns.Item(dt.Rows(i).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception
            End Try
        Next
    End Sub

    Private Sub PRODUCT_INFO_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        NameTxt.Focus()
    End Sub

    Private Sub GroupNameTxt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupNameTxt.Leave
        GroupNameTxt.Tag = ""
    End Sub
    Private Sub GroupNameTxt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupNameTxt.GotFocus
        GroupNameTxt.Tag = "YES"
    End Sub
    Private Sub GroupNameTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupNameTxt.Click
        Using OBJ As PRODUCTGROUP = New PRODUCTGROUP()
            OBJ.Tag = "false"
            If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen group name is read back through the dialog's AccessibleName.
                GroupNameTxt.Text = OBJ.AccessibleName
            End If
        End Using
    End Sub
#End Region

End Class
