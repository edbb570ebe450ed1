' Shows a bulk price-list editor: the price entries of every product under the parent named in the
' label are loaded into a grid, edited in place, and written back one UPDATE per row. Search picks
' that parent through a shared dialog, then reloads the grid. On load, the grid layout is first
' applied from GridAdjustment rows keyed by BTN_TYPE.Text, and only then are the rows filled. The
' template button stores the current column widths back under the same key, so the key must be set
' before either step runs.
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Public Class MASTER_PRICELIST
    Dim STRURL As String = ""

    ''' <summary>
    ''' The Tag tells the shared search dialog which list to offer, and it is set before ShowDialog
    ''' so the dialog can read it. On Cancel, the grid and label stay unchanged.
    ''' </summary>
    Private Sub BTN_SEARCH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SEARCH.Click
        SEARCHDIALOG.Tag = "BULKPRODUCT"
        If SEARCHDIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
            LPRODUCTNAME.Text = SEARCHDIALOG.SEARCHTXT.Text
            ProductInfo()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from Master_Pricelist entries whose product's Parent equals
    ''' LPRODUCTNAME.Text. Name, short name, description and unit name are looked up by subqueries,
    ''' and the rows are sorted by product then type.
    ''' </summary>
    Public Sub ProductInfo()
        ' The grid is cleared first so that row index i always matches the row just added in the
        ' loop below.
        PGrid.Rows.Clear()

        ' Doubling single quotes keeps a parent name such as O'Brien inside the N'...' literal.
        Using dt As DataTable = Get_Datatable("SELECT ID,ProductName as ProductID,(Select Name From Master_Product Where ID=MP.ProductName ) As ProductName,(Select ShortName  From Master_Product Where ID=MP.ProductName ) As Shortname,(Select Description  From Master_Product Where ID=MP.ProductName ) As Description,[Type],(Select Name From Master_Unit Where ID=MP.Unit) As Unit,Unit As UnitID,Qty,PurchaseRate,MarginRate,MarginAmount,DiscountRate,DiscountAmount,Salesrate,Salesrate1,Salesrate2,Salesrate3,MRPRate,Comments FROM Master_Pricelist MP Where (Select Parent  From Master_Product Where ID=MP.ProductName )=N'" & LPRODUCTNAME.Text.Replace("'", "''") & "' ORder By ProductName ,Type")
            For i As Integer = 0 To dt.Rows.Count - 1
                PGrid.Rows.Add()
                PGrid.Rows(i).Cells("ID").Value = dt.Rows(i).Item("ID")
                PGrid.Rows(i).Cells("ProductName").Value = dt.Rows(i).Item("ProductName")
                PGrid.Rows(i).Cells("ShortName").Value = dt.Rows(i).Item("ShortName")
                PGrid.Rows(i).Cells("Description").Value = dt.Rows(i).Item("Description")
                PGrid.Rows(i).Cells("TYPE").Value = dt.Rows(i).Item("TYPE")
                PGrid.Rows(i).Cells("UNIT").Value = dt.Rows(i).Item("UNIT")
                ' The cell shows the unit name, while the Tag keeps the unit's ID from the same
                ' row.
                PGrid.Rows(i).Cells("UNIT").Tag = dt.Rows(i).Item("UNITID")
                PGrid.Rows(i).Cells("QTY").Value = dt.Rows(i).Item("QTY")
                PGrid.Rows(i).Cells("PURCHASERATE").Value = dt.Rows(i).Item("PURCHASERATE")
                PGrid.Rows(i).Cells("MarginRate").Value = dt.Rows(i).Item("MarginRate")
                PGrid.Rows(i).Cells("MarginAmount").Value = dt.Rows(i).Item("MarginAmount")
                PGrid.Rows(i).Cells("DiscountRate").Value = dt.Rows(i).Item("DiscountRate")
                PGrid.Rows(i).Cells("DiscountAmount").Value = dt.Rows(i).Item("DiscountAmount")
                PGrid.Rows(i).Cells("SalesRate").Value = dt.Rows(i).Item("SalesRate")
                PGrid.Rows(i).Cells("SalesRate1").Value = dt.Rows(i).Item("SalesRate1")
                PGrid.Rows(i).Cells("SalesRate2").Value = dt.Rows(i).Item("SalesRate2")
                PGrid.Rows(i).Cells("SalesRate3").Value = dt.Rows(i).Item("SalesRate3")
                PGrid.Rows(i).Cells("MrpRate").Value = dt.Rows(i).Item("MrpRate")
                PGrid.Rows(i).Cells("Comments").Value = dt.Rows(i).Item("Comments")
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Writes every grid row that has a nonzero ID back to its Master_Pricelist record, leaving
    ''' name, type and unit untouched. Rows without an ID are skipped, so they are never inserted.
    ''' </summary>
    Private Sub BTN_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SAVE.Click
        Dim Cmd As Boolean = False
        Dim AllOk As Boolean = True
        For I As Integer = 0 To PGrid.RowCount - 1
            If Val(PGrid.Rows(I).Cells("ID").Value) = 0 Then
                Continue For
            End If
            Dim ID As Integer
            Dim Str As String
            ID = Val(PGrid.Rows(I).Cells("ID").Value)
            ' Val turns each cell into a number and stops at the first non-numeric character, so
            ' "12.5kg" is saved as 12.5 and an empty cell as 0. Comments is the only free text,
            ' and its quotes are doubled.
            Str = "UPDATE Master_Pricelist Set Qty='" & Val(PGrid.Rows(I).Cells("Qty").Value) & "',PurchaseRate='" & Val(PGrid.Rows(I).Cells("PurchaseRate").Value) & "',MarginRate='" & Val(PGrid.Rows(I).Cells("MarginRate").Value) & "',MarginAmount='" & Val(PGrid.Rows(I).Cells("MarginAmount").Value) & "',DiscountRate='" & Val(PGrid.Rows(I).Cells("DiscountRate").Value) & "',DiscountAmount='" & Val(PGrid.Rows(I).Cells("DiscountAmount").Value) & "',Salesrate='" & Val(PGrid.Rows(I).Cells("Salesrate").Value) & "',Salesrate1='" & Val(PGrid.Rows(I).Cells("Salesrate1").Value) & "',Salesrate2='" & Val(PGrid.Rows(I).Cells("Salesrate2").Value) & "',Salesrate3='" & Val(PGrid.Rows(I).Cells("Salesrate3").Value) & "',MRPRate='" & Val(PGrid.Rows(I).Cells("MRPRate").Value) & "',Comments='" & Convert.ToString(PGrid.Rows(I).Cells("Comments").Value).Replace("'", "''") & "' Where ID=" & ID
            Cmd = Cmd_Execute(Str)
            ' AllOk turns False at the first failed statement and stays False, while Cmd keeps
            ' only the last result.
            AllOk = AllOk And Cmd
        Next
        ' If no row had an ID, Cmd is still False, so even an empty grid reports failure. On
        ' success the grid is cleared and the form closes with OK.
        If Cmd = True And AllOk Then
            MsgBox("Data Stored Successfully")
            PGrid.Rows.Clear()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox("Data Process Failed,Try Again")
        End If
    End Sub

    ''' <summary>
    ''' For a grid name with no saved layout yet, inserts one GridAdjustment row per column with its
    ''' width, header and display position. Otherwise it updates only the widths, so headers and
    ''' order saved earlier stay as they are.
    ''' </summary>
    Private Sub BTN_TEMPLATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_TEMPLATE.Click
        Dim Cmd As Boolean = False
        Dim AllOk As Boolean = True
        If SingleInteger("Select Count(*) From GridAdjustment Where GridName='" & BTN_TYPE.Text & "'", False) = 0 Then
            For I As Integer = 0 To PGrid.ColumnCount - 1
                Cmd = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Display_At)Values('" & BTN_TYPE.Text & "','" & PGrid.Columns(I).Name & "','" & PGrid.Columns(I).Width & "','" & PGrid.Columns(I).HeaderText & "','" & PGrid.Columns(I).DisplayIndex & "')")
                AllOk = AllOk And Cmd
            Next
        Else
            For I As Integer = 0 To PGrid.ColumnCount - 1
                Cmd = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(I).Width & "' Where Field='" & PGrid.Columns(I).Name & "' And GridName='" & BTN_TYPE.Text & "'")
                AllOk = AllOk And Cmd
            Next
        End If
        If Cmd = True And AllOk Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub
    ''' <summary>
    ''' Hides every column, then shows only those listed for this grid name, applying each one's
    ''' width, header, visibility and position in Display_At order. A NULL visibility counts as
    ''' visible.
    ''' </summary>
    Sub Template()
        Dim i As Integer
        For i = 0 To PGrid.ColumnCount - 1
            PGrid.Columns(i).Visible = False
        Next
        Dim dt As New DataTable
        dt = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & BTN_TYPE.Text & "' Order By Display_At")
        For J As Integer = 0 To dt.Rows.Count - 1
            ' A listed field with no matching column, or a bad value, throws here. Only that entry
            ' is skipped and the rest are still applied.
            Try
                PGrid.Columns.Item(dt.Rows(J).Item(0)).Width = Val(dt.Rows(J).Item(1))
                PGrid.Columns.Item(dt.Rows(J).Item(0)).Visible = dt.Rows(J).Item(2)
                PGrid.Columns.Item(dt.Rows(J).Item(0)).HeaderText = dt.Rows(J).Item(3)
                PGrid.Columns.Item(dt.Rows(J).Item(0)).DisplayIndex = Val(dt.Rows(J).Item(4))
                PGrid.Columns.Item(dt.Rows(J).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception
            End Try
        Next
    End Sub
    Private Sub BULK_PRODUCTMASTER_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            PGrid.Columns.Clear()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Ctrl+S saves, Ctrl+H searches and Ctrl+T stores the template, through the same handlers as
    ''' the buttons. Escape closes the form with OK.
    ''' </summary>
    Private Sub MASTER_BULK_UNIT_RATE_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.S Then
                Call BTN_SAVE_Click(sender, e)
            End If
            If e.KeyCode = Keys.H Then
                Call BTN_SEARCH_Click(sender, e)
            End If
            If e.KeyCode = Keys.T Then
                Call BTN_TEMPLATE_Click(sender, e)
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    Private Sub BULK_PRODUCTMASTER_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        PGrid.Columns("Description").ReadOnly = True
        PGrid.Columns("ProductName").ReadOnly = True
        PGrid.Columns("Shortname").ReadOnly = True
        PGrid.Columns("Unit").ReadOnly = True
        PGrid.Columns("Type").ReadOnly = True
        ' This key must be set before Template runs, because Template reads it to pick the layout.
        BTN_TYPE.Text = "BULK_PRODUCT_UNIT"
        ' The layout is applied before the data is loaded, so the rows fill columns that are
        ' already arranged.
        Call Template()
        Call ProductInfo()
        PGrid.Focus()
    End Sub
    Private Sub PGrid_RowsAdded(sender As Object, e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles PGrid.RowsAdded
        ' Numbers row headers from 1, so the row at index 0 shows "1".
        PGrid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
    End Sub

    Private Sub MASTER_BULK_UNIT_RATE_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        PGrid.Focus()
    End Sub
End Class
