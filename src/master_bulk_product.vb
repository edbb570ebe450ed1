' Lets a user edit, in one grid, all non-group products under a chosen parent product and write
' them back to Master_Product. A search dialog puts the parent name in LPRODUCTNAME. Productinfo
' then fills PGrid and turns the stored unit, tax, benefit and location IDs into display names.
' The save handler turns those names back into IDs before it inserts or updates each row, after
' two validation passes. Column widths, visibility, captions and order are kept per grid name in
' GridAdjustment and reapplied on load, and every query embeds its values through SqlText.
Imports System.Data.SqlClient
Public Class MASTER_BULK_PRODUCT
    Dim STRURL As String = ""

    ''' <summary>
    ''' Prepares a value for use inside a single-quoted SQL literal. Nothing and DBNull become an
    ''' empty string, and each single quote is doubled, so it's becomes it''s. Callers still write
    ''' the surrounding quotes themselves.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace("'", "''")
    End Function

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub BTN_SEARCH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SEARCH.Click
        SEARCHDIALOG.Tag = "BULKPRODUCT"
        ' Only an OK result copies the dialog's text into LPRODUCTNAME and reloads the grid. Any
        ' other result leaves the current rows untouched.
        If SEARCHDIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
            LPRODUCTNAME.Text = SEARCHDIALOG.SEARCHTXT.Text
            Productinfo()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds PGrid from the products whose Parent equals LPRODUCTNAME and that are not groups.
    ''' The query returns a null BatchPrefix as 0, which AssignBatchpPrefix treats as needing a
    ''' generated prefix. It returns a null Batch as false and a null AutoBatch as true. Each row
    ''' also runs its own name lookups, so load time grows with the number of products.
    ''' </summary>
    Sub Productinfo()
        PGrid.Rows.Clear()
        Using dtmain = Get_Datatable("SELECT ID,Name As ProductName,ShortName,DefaultUnit,DefaultQty,ISNULL(BatchPrefix,0) AS BatchPrefix,Convert(Bit,IsNull(Batch,0)) As Batch,Tax,PurchaseRate,SalesRate,BenefitName,Location,MRP,Package,DiscountRate,FQty,CONVERT(BIT,ISNULL(AutoBatch,'TRUE')) AS AutoBatch,Description FROM Master_Product Where Parent='" & SqlText(LPRODUCTNAME.Text) & "' And IsGroup=0")
            For i = 0 To dtmain.Rows.Count - 1
                ' After Clear the grid holds no data rows, so the row added here lands at index i,
                ' which the indexed writes below rely on.
                PGrid.Rows.Add()
                PGrid.Rows(i).Cells("ID").Value = dtmain.Rows(i).Item("ID")
                PGrid.Rows(i).Cells("ProductName").Value = dtmain.Rows(i).Item("ProductName")
                PGrid.Rows(i).Cells("ShortName").Value = dtmain.Rows(i).Item("ShortName")
                PGrid.Rows(i).Cells("BatchPrefix").Value = dtmain.Rows(i).Item("BatchPrefix")
                PGrid.Rows(i).Cells("DefaultQty").Value = dtmain.Rows(i).Item("DefaultQty")
                PGrid.Rows(i).Cells("Description").Value = dtmain.Rows(i).Item("Description")
                ' If the stored DefaultUnit ID names no price list entry, the cell falls back to
                ' the unit of this product's lowest-ID price list row. Otherwise the entry's name
                ' is read again and shown.
                If SingleString("Select Name From  Master_Pricelist Where ID='" & SqlText(dtmain.Rows(i).Item("DefaultUnit")) & "'") = ("") Then
                    PGrid.Rows(i).Cells("DefaultUnit").Value = SingleString("Select (Select Name From Master_Unit Where ID=MP.Unit)  From  Master_Pricelist MP Where ID=(Select Min(ID) From  Master_Pricelist Where ProductName='" & SqlText(dtmain.Rows(i).Item("ID")) & "') ")
                Else
                    PGrid.Rows(i).Cells("DefaultUnit").Value = SingleString("Select Name From  Master_Pricelist Where ID='" & SqlText(dtmain.Rows(i).Item("DefaultUnit")) & "'")
                End If
                ' Tax uses the same fallback pattern: an unmatched Tax ID shows the name of the
                ' lowest-ID account whose AccountType is 50.
                If SingleString("Select Name From Master_Account Where ID='" & SqlText(dtmain.Rows(i).Item("Tax")) & "'") = ("") Then
                    PGrid.Rows(i).Cells("Tax").Value = SingleString("Select Name From Master_Account Where ID=(Select Min(ID) From Master_Account Where AccountType=50)")
                Else
                    PGrid.Rows(i).Cells("Tax").Value = SingleString("Select Name From Master_Account Where ID='" & SqlText(dtmain.Rows(i).Item("Tax")) & "'")
                End If
                PGrid.Rows(i).Cells("Package").Value = dtmain.Rows(i).Item("Package")
                PGrid.Rows(i).Cells("Batch").Value = dtmain.Rows(i).Item("Batch")
                PGrid.Rows(i).Cells("FQty").Value = dtmain.Rows(i).Item("FQty")
                PGrid.Rows(i).Cells("AutoBatch").Value = dtmain.Rows(i).Item("AutoBatch")
                ' Benefit and location have no fallback and show the lookup result as it comes
                ' back.
                PGrid.Rows(i).Cells("BenefitName").Value = SingleString("Select Name From Master_Benefit Where ID='" & SqlText(dtmain.Rows(i).Item("BenefitName")) & "'")
                PGrid.Rows(i).Cells("Location").Value = SingleString("Select Name From Master_Location Where ID='" & SqlText(dtmain.Rows(i).Item("Location")) & "'")
            Next
            ' At load these settings run after Template. So ID stays hidden and the name and
            ' description columns stay read-only whatever the saved layout says.
            PGrid.Columns("ID").Visible = False
            PGrid.Columns("AutoBatch").ContextMenuStrip = Cms1
            PGrid.Columns("AutoBatch").HeaderCell.ContextMenuStrip = Cms1
            PGrid.Columns("Description").ReadOnly = True
            PGrid.Columns("ProductName").ReadOnly = True
            PGrid.Columns("Shortname").ReadOnly = True
        End Using
    End Sub

    ''' <summary>
    ''' CHECKSHORTNAME rejects blank short names or prefixes, then CHECKEXIST rejects names already
    ''' used by other products. Either failure returns before any write. Rows are then written one
    ''' at a time with separate commands, so a failure part way leaves the earlier rows already
    ''' saved.
    ''' </summary>
    Private Sub BTN_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SAVE.Click
        Dim TmpInsCmd As Boolean
        Dim PrdId As Integer
        Dim i As Integer
        If CHECKSHORTNAME() = False Then Exit Sub
        If CHECKEXIST() = False Then Exit Sub
        TmpInsCmd = False
        For i = 0 To PGrid.RowCount - 1
            ' A blank ID marks a row not yet in the database. Setting it to 0 sends the row down
            ' the insert branch below.
            If PGrid.Rows(i).Cells("ID").Value Is Nothing Or IsDBNull(PGrid.Rows(i).Cells("ID").Value) Then PGrid.Rows(i).Cells("ID").Value = 0
            ' The Tax, BenefitName and Location column Tags act as scratch space for this row's
            ' IDs. Each ID is found by looking up the name shown in the cell.
            Tax.Tag = SingleInteger("Select ID From Master_Account Where Name='" & SqlText(PGrid.Rows(i).Cells("Tax").Value) & "'", False)
            BenefitName.Tag = SingleInteger("Select ID From Master_Benefit Where Name='" & SqlText(PGrid.Rows(i).Cells("BenefitName").Value) & "'", False)
            Location.Tag = SingleInteger("Select ID From Master_Location Where Name='" & SqlText(PGrid.Rows(i).Cells("Location").Value) & "'", False)
            If Val(PGrid.Rows(i).Cells("ID").Value) = 0 Then
                ' A new row gets Root PRODUCT, the searched name as Parent, the product name as
                ' both Child and Name, and IsGroup 0, which is what Productinfo filters on for
                ' this parent.
                TmpInsCmd = Cmd_Execute("INSERT INTO Master_Product (Root,Parent,Child,Name,DefaultQty,ShortName,BenefitName,Location,Tax,Package,FQty,BatchPrefix,AutoBatch,Batch,IsGroup)VALUES('PRODUCT','" & SqlText(LPRODUCTNAME.Text) & "','" & SqlText(PGrid.Rows(i).Cells("ProductName").Value) & "','" & SqlText(PGrid.Rows(i).Cells("ProductName").Value) & "','" & SqlText(PGrid.Rows(i).Cells("DefaultQty").Value) & "','" & SqlText(PGrid.Rows(i).Cells("ShortName").Value) & "','" & SqlText(BenefitName.Tag) & "','" & SqlText(Location.Tag) & "','" & SqlText(Tax.Tag) & "','" & SqlText(PGrid.Rows(i).Cells("PurchaseRate").Value) & "','" & SqlText(PGrid.Rows(i).Cells("SalesRate").Value) & "','" & SqlText(PGrid.Rows(i).Cells("MRP").Value) & "','" & SqlText(PGrid.Rows(i).Cells("Package").Value) & "','" & SqlText(PGrid.Rows(i).Cells("Discount").Value) & "','" & SqlText(PGrid.Rows(i).Cells("Qty").Value) & "','" & SqlText(PGrid.Rows(i).Cells("FQty").Value) & "','" & SqlText(PGrid.Rows(i).Cells("BatchPrefix").Value) & "','" & SqlText(PGrid.Rows(i).Cells("AutoBatch").Value) & "','" & SqlText(PGrid.Rows(i).Cells("Batch").Value) & "','0')")
                PrdId = SingleInteger("Select Max(ID) From Master_Product Where Name='" & SqlText(PGrid.Rows(i).Cells("ProductName").Value) & "'", False)
            Else
                ' Existing rows are matched by ID. The product name is not written here, in line
                ' with the read-only ProductName column.
                TmpInsCmd = Cmd_Execute("UPDATE Master_Product SET DefaultQty='" & SqlText(PGrid.Rows(i).Cells("DefaultQty").Value) & "',BatchPrefix='" & SqlText(PGrid.Rows(i).Cells("BatchPrefix").Value) & "',ShortName='" & SqlText(PGrid.Rows(i).Cells("ShortName").Value) & "',Tax='" & SqlText(Tax.Tag) & "',BenefitName='" & SqlText(BenefitName.Tag) & "',Location='" & SqlText(Location.Tag) & "',Package='" & SqlText(PGrid.Rows(i).Cells("Package").Value) & "',FQty='" & SqlText(PGrid.Rows(i).Cells("FQty").Value) & "',Batch='" & SqlText(PGrid.Rows(i).Cells("Batch").Value) & "',AutoBatch='" & SqlText(PGrid.Rows(i).Cells("AutoBatch").Value) & "' Where ID='" & SqlText(PGrid.Rows(i).Cells("ID").Value) & "' ")
            End If
        Next
        ' TmpInsCmd is overwritten for each row, so this message reflects the command of the last
        ' row only.
        If TmpInsCmd = True Then
            MsgBox("Data Stored Successfully")
            PGrid.Rows.Clear()
        Else
            MsgBox("Data Process Failed,Try Again")
        End If
    End Sub
    ''' <summary>
    ''' Stops at the first row with an empty short name or batch prefix and shows a message pointing
    ''' to the button that fills it. A prefix of 0, as loaded for a null prefix, is not empty and
    ''' passes this check.
    ''' </summary>
    Public Function CHECKSHORTNAME() As Boolean
        Dim i As Integer
        For i = 0 To PGrid.RowCount - 1
            ' A Nothing short name is turned into an empty string so the ToString below can run
            ' and the row is reported as missing.
            If PGrid.Rows(i).Cells("ShortName").Value Is Nothing Then PGrid.Rows(i).Cells("ShortName").Value = ""
            If PGrid.Rows(i).Cells("ShortName").Value.ToString = "" Then
                MsgBox("SHORTNAME MISSED," & vbNewLine & vbNewLine & " FILL ALL MISSED SHORTNAME OR USE AUTO SHORTNAME")
                Return False
            End If
            If PGrid.Rows(i).Cells("BatchPrefix").Value.ToString = "" Then
                MsgBox("BATCH PREFIX MISSED," & vbNewLine & vbNewLine & " USE AUTO BATCH PREFIX")
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Gives each row whose prefix is null, empty or 0 the next three-letter prefix, counting up
    ''' from the largest three-character prefix already stored. The last letter advances first and
    ''' wraps from Z to A with a carry: ABC is followed by ABD, ABZ by ACA, and AZZ by BAA. Str
    ''' holds the last prefix handed out, so several blank rows get consecutive values.
    ''' </summary>
    Sub AssignBatchpPrefix()
        Dim Code3 As Integer
        Dim Code2 As Integer
        Dim Code1 As Integer
        Dim LineNumber As Integer
        ' The LEN filter makes a returned Str exactly three characters long, which the indexing
        ' below relies on.
        Dim Str As String = SingleString("Select Upper(Max(BatchPrefix))  from Master_Product Where LEN(BatchPrefix)=3")
        For LineNumber = 0 To PGrid.RowCount - 1
            ' With no stored prefix, the first generated prefix is AAA itself. Str is set so that
            ' later rows count up from it.
            If Str Is Nothing Then
                Str = "AAA"
                Code1 = Asc("A")
                Code2 = Asc("A")
                Code3 = Asc("A")
            Else
                If IsDBNull(Str(2)) = False Then Code3 = Asc(Str(2))
                If IsDBNull(Str(1)) = False Then Code2 = Asc(Str(1))
                If IsDBNull(Str(0)) = False Then Code1 = Asc(Str(0))
                If IsDBNull(Str(2)) Then Code3 = Asc("A")
                If IsDBNull(Str(1)) Then Code2 = Asc("A")
                ' 90 is the code of Z. If both trailing letters are Z, the carry goes into the
                ' first letter; if only the last is Z, it goes into the middle one.
                If Asc(Str(2)) = 90 And Asc(Str(1)) = 90 Then
                    Code3 = Asc("A")
                    Code2 = Asc("A")
                    Code1 = Asc(Str(0)) + 1
                ElseIf Asc(Str(2)) = 90 Then
                    Code3 = Asc("A")
                    Code2 = Asc(Str(1)) + 1
                Else
                    Code3 = Asc(Str(2)) + 1
                End If
            End If
            If IsDBNull(PGrid.Rows(LineNumber).Cells("BatchPrefix").Value) Then PGrid.Rows(LineNumber).Cells("BatchPrefix").Value = "0"
            If PGrid.Rows(LineNumber).Cells("BatchPrefix").Value = "" Then PGrid.Rows(LineNumber).Cells("BatchPrefix").Value = "0"
            ' Rows that already have a real prefix keep it and do not advance Str, so the next
            ' blank row still gets the following value.
            If PGrid.Rows(LineNumber).Cells("BatchPrefix").Value = "0" Then
                PGrid.Rows(LineNumber).Cells("BatchPrefix").Value = Chr(Code1) & Chr(Code2) & Chr(Code3)
                Str = Chr(Code1) & Chr(Code2) & Chr(Code3)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks each row against stored products other than itself, first by short name and then by
    ''' name, and stops at the first clash. The N prefix makes the literals Unicode strings.
    ''' </summary>
    Function CHECKEXIST() As Boolean
        Dim i As Integer
        For i = 0 To PGrid.RowCount - 1
            If Not SingleInteger("Select COUNT(*) From Master_Product Where ID<>'" & SqlText(PGrid.Rows(i).Cells("ID").Value) & "' AND ShortName =N'" & SqlText(PGrid.Rows(i).Cells("ShortName").Value) & "'", False) = 0 Then
                MsgBox(PGrid.Rows(i).Cells("ShortName").Value & ", Already Exist")
                Return False
            ElseIf Not SingleInteger("Select COUNT(*) From Master_Product Where ID<>'" & SqlText(PGrid.Rows(i).Cells("ID").Value) & "' AND Name =N'" & SqlText(PGrid.Rows(i).Cells("ProductName").Value) & "'", False) = 0 Then
                MsgBox(PGrid.Rows(i).Cells("ProductName").Value & ", Already Exist")
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Fills the item lists of the Tax, BenefitName and Location combo columns with every name in
    ''' their tables. It has to run before Productinfo, because a combo cell given a value missing
    ''' from its items raises a DataError.
    ''' </summary>
    Sub Combo_Load()
        Dim i As Integer
        Dim Dt1 As New DataTable
        Dt1 = Get_Datatable("Select Name From Master_Account")
        Tax.Items.Clear()
        For i = 0 To Dt1.Rows.Count - 1
            Tax.Items.Add(Dt1.Rows(i).Item(0))
        Next
        Dt1 = Get_Datatable("Select Name From Master_Benefit")
        BenefitName.Items.Clear()
        For i = 0 To Dt1.Rows.Count - 1
            BenefitName.Items.Add(Dt1.Rows(i).Item(0))
        Next
        Dt1 = Get_Datatable("Select Name From Master_Location")
        Location.Items.Clear()
        For i = 0 To Dt1.Rows.Count - 1
            Location.Items.Add(Dt1.Rows(i).Item(0))
        Next
    End Sub

    ''' <summary>
    ''' Layout rows are keyed by BTN_TYPE.Text. The first save inserts one row per column; later
    ''' saves update only the widths. "Template Saved" shows only when every column's command succeeded.
    ''' </summary>
    Private Sub BTN_TEMPLATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_TEMPLATE.Click
        Dim TmpIns As Boolean = False
        If SingleInteger("Select Count(*) From GridAdjustment Where GridName='" & SqlText(BTN_TYPE.Text) & "'", False) = 0 Then
            For i = 0 To PGrid.ColumnCount - 1
                ' Cmd_Execute sits on the left of AndAlso, so every column's command runs even
                ' after a failure, while the right side carries the earlier results. For example,
                ' results true, false, true give TmpIns values true, false, false.
                TmpIns = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width)Values('" & SqlText(BTN_TYPE.Text) & "','" & SqlText(PGrid.Columns(i).Name) & "','" & PGrid.Columns(i).Width & "')") AndAlso (i = 0 OrElse TmpIns)
            Next
        Else
            For i = 0 To PGrid.ColumnCount - 1
                TmpIns = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(i).Width & "' Where Field='" & SqlText(PGrid.Columns(i).Name) & "' And GridName='" & SqlText(BTN_TYPE.Text) & "'") AndAlso (i = 0 OrElse TmpIns)
            Next
        End If
        If TmpIns = True Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub
    ''' <summary>
    ''' Hides every column, then reapplies the stored layout for BTN_TYPE.Text in Display_At order,
    ''' so a column with no GridAdjustment row stays hidden. A null Visiblity counts as visible.
    ''' Each layout row runs inside its own Try, so an unknown field name or unusable value skips
    ''' the rest of that row and moves on.
    ''' </summary>
    Sub Template()
        Dim i As Integer = 0
        For i = 0 To PGrid.ColumnCount - 1
            PGrid.Columns(i).Visible = False
        Next
        Dim Dt2 As New DataTable
        Dt2 = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & SqlText(BTN_TYPE.Text) & "' Order By Display_At")
        For i = 0 To Dt2.Rows.Count - 1
            Try
                PGrid.Columns.Item(Dt2.Rows(i).Item(0)).Width = Val(Dt2.Rows(i).Item(1))
                PGrid.Columns.Item(Dt2.Rows(i).Item(0)).Visible = Dt2.Rows(i).Item(2)
                PGrid.Columns.Item(Dt2.Rows(i).Item(0)).HeaderText = Dt2.Rows(i).Item(3)
                PGrid.Columns.Item(Dt2.Rows(i).Item(0)).DisplayIndex = Val(Dt2.Rows(i).Item(4))
                PGrid.Columns.Item(Dt2.Rows(i).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception
            End Try
        Next
    End Sub
    Private Sub BTN_SHORTNAME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SHORTNAME.Click
        ' Continues from the largest numeric short name stored and gives only blank cells the next
        ' numbers. With 120 stored and two blank rows, those rows get 121 and 122. Numbers already
        ' typed into other grid cells are not taken into account.
        Dim Shortnumber As Long = SingleInteger("Select MAX(Convert(BigInt,ShortName)) From Master_Product Where Isnumeric(ShortName )=1", False)
        Dim i As Integer
        For i = 0 To PGrid.RowCount - 1
            If PGrid.Rows(i).Cells("ShortName").Value Is Nothing Then PGrid.Rows(i).Cells("ShortName").Value = ""
            If PGrid.Rows(i).Cells("ShortName").Value.ToString = "" Then
                Shortnumber = Shortnumber + 1
                PGrid.Rows(i).Cells("ShortName").Value = Shortnumber
            End If
        Next
    End Sub
    Private Sub BTN_AUTOBATCHPREFIX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_AUTOBATCHPREFIX.Click
        AssignBatchpPrefix()
    End Sub

    ''' <summary>
    ''' One handler serves four menu items and tells them apart by the sender's Name. The This items
    ''' change only the current row and the All items change every row. Errors, such as having no
    ''' current row, are ignored.
    ''' </summary>
    Private Sub CheckThis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckThis.Click, CheckAll.Click, RemoveAll.Click, RemoveThis.Click
        Dim util As String
        util = CType(sender, ToolStripMenuItem).Name
        If util = "CheckThis" Then
            Try
                PGrid.CurrentRow.Cells("AutoBatch").Value = True
            Catch ex As Exception
            End Try
        ElseIf util = "CheckAll" Then
            Try
                Dim i As Integer
                For i = 0 To PGrid.RowCount - 1
                    PGrid.Rows(i).Cells("AutoBatch").Value = True
                Next
            Catch ex As Exception
            End Try
        ElseIf util = "RemoveAll" Then
            Try
                Dim i As Integer
                For i = 0 To PGrid.RowCount - 1
                    PGrid.Rows(i).Cells("AutoBatch").Value = False
                Next
            Catch ex As Exception
            End Try
        ElseIf util = "RemoveThis" Then
            Try
                PGrid.CurrentRow.Cells("AutoBatch").Value = False
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ToolStripMenuItem2.Click, ToolStripMenuItem3.Click, ToolStripMenuItem4.Click, ToolStripMenuItem5.Click, ToolStripMenuItem6.Click
        ' Acts only when the current cell is in one of the four From columns. If the item's text
        ' contains ALL, that word is removed and the remaining text, spaces included, is written
        ' into that column for every row except the last. Otherwise only the current cell gets the
        ' full text.
        If PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name = "SalesRateFrom" Or PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name = "TaxFrom" Or PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name = "DiscountFrom" Or PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name = "MRPRateFrom" Then
            Dim txt As String = CType(sender, ToolStripMenuItem).Text
            If txt.Contains("ALL") Then
                txt = txt.Replace("ALL", "")
                Dim i As Integer
                For i = 0 To PGrid.Rows.Count - 2
                    PGrid.Rows(i).Cells(PGrid.CurrentCell.ColumnIndex).Value = txt
                Next
            Else
                PGrid.CurrentCell.Value = txt
            End If
        End If
    End Sub
    Private Sub BULK_PRODUCTMASTER_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Detaches the grid's data source as the form closes; any error is swallowed so it
            ' cannot stop the close.
            PGrid.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub
    Private Sub MASTER_BULK_PRODUCT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+S, Ctrl+H and Ctrl+T call the save, search and template handlers directly, just as
        ' their buttons do.
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.S Then
                BTN_SAVE_Click(sender, e)
            ElseIf e.KeyCode = Keys.H Then
                BTN_SEARCH_Click(sender, e)
            ElseIf e.KeyCode = Keys.T Then
                BTN_TEMPLATE_Click(sender, e)
            End If
        End If
        ' Escape sets DialogResult to OK, which closes the form when it was shown modally.
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub BULK_PRODUCTMASTER_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Order matters here. The combo items must exist before Productinfo fills combo cells, and
        ' BTN_TYPE must hold the grid name before Template looks up its layout. Productinfo then
        ' loads products for whatever LPRODUCTNAME holds at load time.
        Combo_Load()
        BTN_TYPE.Text = "BULK PRODUCT"
        Template()
        Productinfo()
    End Sub

    Private Sub PGrid_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles PGrid.RowsAdded
        ' Numbers the row headers from 1 as rows are added, so the first row shows 1.
        PGrid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
    End Sub
    Private Sub MASTER_BULK_PRODUCT_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        PGrid.Focus()
    End Sub
End Class
