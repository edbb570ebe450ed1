' Edits one product master record in a Windows Forms window. It clears, locks and unlocks the
' input controls, checks the units grid, and creates, edits and deletes products. It also keeps
' the margin and discount figures in step as grid cells are edited. New-product setup runs Clear,
' ENABLE and DEFAULT_UNIT_SET in that order, then sets the check boxes and the default unit from
' MAINFORM.GENERAL_OPTIONS_1. The shared FormKeyDown flag lets the supplier lookup stop the
' form-level shortcut handler for one keystroke, and database work goes through SingleInteger,
' SingleString, SingleDouble, Cmd_Execute and Get_Datatable with SQL built as strings.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports CrystalDecisions.Windows.Forms
Imports System.Drawing.Printing

Partial Public Class PRODUCT_INFO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every input to blank-record defaults. IDTxt gets 0, which BTNDELETE_Click and
    ''' BTNEDIT_Click read as "no record loaded", and several text boxes get "0" rather than an
    ''' empty string.
    ''' </summary>
    Sub Clear()
        IDTxt.Text = 0
        NameTxt.Text = ""
        ShortNameTxt.Text = "0"
        BarcodeTxt.Text = ""
        SupplierTxt.Tag = "0"
        SupplierTxt.Text = ""
        BatchPrefixTxt.Text = ""
        LocationTxt.Text = ""
        BenefitNametxt.Text = ""
        PackageTxt.Text = "0"  ''PACKAGE
        TaxTxt.SelectedIndex = 0      ''Tax Class
        DescriptionTxt.Text = "0"
        MinQtytxt.Text = "0"
        MaxQtytxt.Text = "0"
        Defaultunittxt.Text = "NOP" '' defaultunit
        Defaultunittxt.Tag = "0"
        DefaultqtyTxt.Text = "1" ''defaultqty
        AutoBatchCHK.Checked = False ''AUTOBATCH
        TImage.Image = Nothing

        DGV.Rows.Clear()
        ' Any General_Settings row with Description 'ProductDetails' and Value1 'Batch' checks the
        ' batch box; a count of zero unchecks it.
        If SingleInteger("SELECT Count(*) From General_Settings Where Description='ProductDetails' And Value1='Batch'", False) <> 0 Then
            BatchChk.CheckState = CheckState.Checked
        Else
            BatchChk.CheckState = CheckState.Unchecked
        End If
    End Sub
    ''' <summary>
    ''' Locks every editing control. With Group True, NameTxt alone stays editable, while
    ''' GroupNameTxt stays locked in both cases.
    ''' </summary>
    Sub DISABLE(Optional Group As Boolean = False)
        NameTxt.Enabled = False
        ' Name is disabled first and then re-enabled here, so its final state depends only on
        ' Group.
        If Group = True Then
            NameTxt.Enabled = True
        End If
        GroupNameTxt.Enabled = False
        MinQtytxt.Enabled = False
        MaxQtytxt.Enabled = False
        ShortNameTxt.Enabled = False
        BarcodeTxt.Enabled = False
        BatchPrefixTxt.Enabled = False
        LocationTxt.Enabled = False
        SupplierTxt.Enabled = False
        BenefitNametxt.Enabled = False
        PackageTxt.Enabled = False
        TaxTxt.Enabled = False
        DescriptionTxt.Enabled = False
        AutoBatchCHK.Enabled = False
        Defaultunittxt.Enabled = False
        DefaultqtyTxt.Enabled = False
        TImage.Enabled = False
        DGV.Enabled = False
        BatchChk.Enabled = False
        ExpiryDateCHK.Enabled = False
        weightscalechk.Enabled = False
        Pointschk.Enabled = False
        Stopsales.Enabled = False
        inclratechk.Enabled = False
    End Sub
    ''' <summary>
    ''' Unlocks the same controls DISABLE locks, GroupNameTxt included; NEWPRODUCT_Click locks
    ''' GroupNameTxt again afterwards.
    ''' </summary>
    Sub ENABLE()
        GroupNameTxt.Enabled = True
        NameTxt.Enabled = True
        ShortNameTxt.Enabled = True
        BarcodeTxt.Enabled = True
        BatchPrefixTxt.Enabled = True
        SupplierTxt.Enabled = True
        MinQtytxt.Enabled = True
        MaxQtytxt.Enabled = True
        LocationTxt.Enabled = True
        BenefitNametxt.Enabled = True
        PackageTxt.Enabled = True
        TaxTxt.Enabled = True
        DescriptionTxt.Enabled = True
        AutoBatchCHK.Enabled = True
        Defaultunittxt.Enabled = True
        DefaultqtyTxt.Enabled = True
        TImage.Enabled = True
        DGV.Enabled = True
        BatchChk.Enabled = True
        ExpiryDateCHK.Enabled = True
        weightscalechk.Enabled = True
        Pointschk.Enabled = True
        Stopsales.Enabled = True
        inclratechk.Enabled = True
    End Sub
    ''' <summary>
    ''' Returns True only by jumping to Loop1, which happens when the name is not blank, the grid
    ''' has rows, and every row whose UNIT is not "NONE" has a nonzero Tag. Every failing path falls
    ''' through to show the collected message and return False.
    ''' </summary>
    Function CHECK_ERROR_GRID() As Boolean
        Dim ERRORSTR As String = ""
        Dim FLAG As Boolean = True
        ' Spaces are stripped before the test, so a name of "   " counts as empty.
        If NameTxt.Text.ToString.Replace(" ", "") = "" Then
            ERRORSTR = "NAME REQUIRED"
            FLAG = False
        Else
            If DGV.Rows.Count = 0 Then
                ERRORSTR &= "PLEASE CREATE ATLEAST ONE UNIT"
                FLAG = False
            Else

                Dim i As Integer
                ' Stops at the first row whose unit has no resolved ID. Rows checked before it get
                ' an empty ErrorText, and the failing row is left as it was because Exit For skips
                ' the assignment.
                For i = 0 To Me.DGV.Rows.Count - 1
                    If DGV.Rows(i).Cells("UNIT").Value <> "NONE" Then
                        ' The Tag is set by DGV_CellBeginEdit when a unit is picked, so a row
                        ' whose unit was never looked up gives Val 0 and fails.
                        If Val(DGV.Rows(i).Cells("UNIT").Tag) = 0 Then
                            ERRORSTR &= "UNIT,"
                            FLAG = False
                            Exit For
                        End If
                    End If
                    Me.DGV.Rows(i).ErrorText = ERRORSTR
                Next

                If NameTxt.Text = "" Then
                    ERRORSTR = "NAME REQUIRED,"
                    FLAG = False
                Else
                    ' Reached only when every row passed; this is the sole route to the success
                    ' label.
                    If Not FLAG = False Then
                        GoTo Loop1
                    End If
                End If

            End If

        End If
        MsgBox(ERRORSTR)
        Return False
Loop1:
        ' The supplier Tag is replaced with TXT_ASSINGNULLVALUE's result only on successful
        ' validation.
        SupplierTxt.Tag = TXT_ASSINGNULLVALUE(SupplierTxt)
        Return FLAG
    End Function

    ''' <summary>
    ''' Prepares the form for a new product: reset, unlock, give the grid its default unit row, then
    ''' apply the option-driven defaults.
    ''' </summary>
    Private Sub NEWPRODUCT_Click(sender As Object, e As EventArgs) Handles BTNNEW.Click
        NewMode()
        Clear()
        ENABLE()
        DGV.Rows.Clear()
        DEFAULT_UNIT_SET(0, True)
        ' The default unit ID comes from the DEFAULT_UNIT general option; the Master_Unit lookups
        ' below turn it into a name and quantity.
        Defaultunittxt.Tag = Val(MAINFORM.GENERAL_OPTIONS_1!DEFAULT_UNIT)
        BatchChk.Checked = False
        AutoBatchCHK.Checked = False
        ExpiryDateCHK.Checked = False
        inclratechk.Checked = False
        weightscalechk.Checked = False
        Pointschk.Checked = False
        Stopsales.Checked = False
        ' Points starts unchecked and is checked only when the PRODUCTPOINTS option is on.
        Pointschk.CheckState = CheckState.Unchecked
        ' Each option equal to 1 pre-checks its box; any other value leaves the False set just
        ' above.
        If Val(MAINFORM.GENERAL_OPTIONS_1!AUTOBATCH) = 1 Then
            AutoBatchCHK.Checked = True
        End If
        If Val(MAINFORM.GENERAL_OPTIONS_1!EXPIRYDATE) = 1 Then
            ExpiryDateCHK.Checked = True

        End If
        If Val(MAINFORM.GENERAL_OPTIONS_1!BATCH) = 1 Then
            BatchChk.Checked = True
        End If

        If Val(MAINFORM.GENERAL_OPTIONS_1!WEIGHTSCALES) = 1 Then
            weightscalechk.Checked = True
        End If

        If Val(MAINFORM.GENERAL_OPTIONS_1!PRODUCTPOINTS) = 1 Then
            Pointschk.CheckState = CheckState.Checked
        End If

        If Val(MAINFORM.GENERAL_OPTIONS_1!INCLUSIVERATE) = 1 Then
            inclratechk.Checked = True
        End If

        ' These lookups overwrite the "NOP" and "1" that Clear wrote into the default unit and
        ' quantity boxes.
        Defaultunittxt.Text = SingleString("SELECT Name FROM Master_Unit WHERE ID=" & Val(Defaultunittxt.Tag) & "")
        DefaultqtyTxt.Text = SingleInteger("SELECT Qty  FROM Master_Unit WHERE ID=" & Val(Defaultunittxt.Tag) & "", False)


        ' The batch prefix is assigned for ID 0, because no record exists yet.
        AssignBatchPrefix(0)

        ' ENABLE unlocked the group box, so it is locked again here for new products.
        GroupNameTxt.Enabled = False
        NameTxt.Focus()
    End Sub
    ''' <summary>
    ''' Shared key handler for the listed text boxes and TaxTxt. Enter or Tab fills an empty field
    ''' with 0 and moves on by sending Tab, so a field is never left blank by keyboard navigation.
    ''' </summary>
    Private Sub DescriptionTxt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BenefitNametxt.KeyDown, LocationTxt.KeyDown, SupplierTxt.KeyDown, NameTxt.KeyDown, ShortNameTxt.KeyDown, DefaultqtyTxt.KeyDown, PackageTxt.KeyDown, BarcodeTxt.KeyDown, TaxTxt.KeyDown, DescriptionTxt.KeyDown, BatchPrefixTxt.KeyDown, Defaultunittxt.KeyDown, GroupNameTxt.KeyDown
        Dim NAME As String
        NAME = sender.Name
        If NAME = "AutoBatchCHK" Then
            If e.KeyCode = Keys.C Then AutoBatchCHK.Checked = True
            If e.KeyCode = Keys.U Then AutoBatchCHK.Checked = False
        End If
        If NAME = "ExciseDutyTxt" Then
            NameTxt.Focus()
        End If
        ' This test runs before the name-specific branches, so Enter or Tab in SupplierTxt moves
        ' on without opening the lookup.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If sender.text = "" Then
                sender.text = 0
            End If
            SendKeys.Send("{Tab}")
        ElseIf NAME = "IsGroupChk" Or NAME = "BatchChk" Then
            If e.KeyCode = Keys.S Then
                If sender.CheckState = CheckState.Checked Then
                    sender.CheckState = CheckState.Unchecked
                Else
                    sender.CheckState = CheckState.Checked

                End If
            End If

        ElseIf NAME = "SupplierTxt" Then
            ' FormKeyDown is False while the lookup runs; Master_Product_KeyDown, on seeing False,
            ' sets it back to True and skips its shortcuts for that keystroke.
            FormKeyDown = False

            If e.KeyCode = Keys.F5 Then
                Using SEARCH As New SEARCHDIALOG
                    SEARCH.Tag = "ACCOUNT"
                    ' The extra filter limits the search to non-group accounts with account type
                    ' 4.
                    SEARCH.AccessibleDescription = " and isgroup=0 and accounttype=4 "
                    SEARCH.NameDATA = "SUPPLIER"
                    If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Quotes are doubled before the name match. If no account has exactly the
                        ' chosen name, EDIT_ACCOUNT creates one from the typed text; otherwise the
                        ' dialog's Tag and text fill the supplier box.
                        If SingleInteger("Select ID From Master_Account Where Name='" & SEARCH.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then
                            EDIT_ACCOUNT(SupplierTxt, 0, "SUPPLIER", 4, SEARCH.SEARCHTXT.Text)
                        Else
                            SupplierTxt.Tag = SEARCH.SEARCHTXT.Tag
                            SupplierTxt.Text = SEARCH.SEARCHTXT.Text
                        End If
                    End If
                End Using
            End If
            FormKeyDown = True
        End If
    End Sub
    Private Sub BTNDELETE_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        Dim I As Boolean = False

        If IDTxt.Text <> 0 Then
            If MsgBox(NameTxt.Text & " Can I Delete IT?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                I = Cmd_Execute("DELETE FROM Master_Product WHERE ID='" & Val(IDTxt.Text) & "'")

            End If
        End If
        If I = False Then
            MsgBox(NameTxt.Text & " Could Not Deleted!")
        Else
            MsgBox(NameTxt.Text & " Deleted!")
            Clear()
            DISABLE(False)
        End If
    End Sub
    ''' <summary>
    ''' Form-level shortcuts are Ctrl+S save, Ctrl+N new, Ctrl+D delete, Ctrl+E edit and Ctrl+G
    ''' group, and Escape cancels the dialog. WEditMode is set False on every keystroke, even one
    ''' that is skipped.
    ''' </summary>
    Private Sub Master_Product_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        WEditMode = False
        If FormKeyDown = False Then
            FormKeyDown = True
            Exit Sub
        End If
        If My.Computer.Keyboard.CtrlKeyDown Then
            ' With Ctrl held and GroupNameTxt.Tag equal to "YES", focus moves to ShortNameTxt
            ' before the letter key is handled.
            If GroupNameTxt.Tag = "YES" Then
                ShortNameTxt.Focus()
            End If
            If e.KeyCode = Keys.S Then
                Save_Click(sender, e)
            End If
            If e.KeyCode = Keys.N Then
                NEWPRODUCT_Click(sender, e)
                NameTxt.Focus()
            End If

            If e.KeyCode = Keys.D Then
                BTNDELETE_Click(sender, e)
            End If
            If e.KeyCode = Keys.E Then
                BTNEDIT_Click(sender, e)
            End If
            If e.KeyCode = Keys.G Then
                GroupNameTxt_Click(sender, e)
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            DialogResult = Windows.Forms.DialogResult.Cancel
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Does nothing while no record is loaded (ID 0). Otherwise it switches to edit mode, unlocks
    ''' the inputs and calls EditUnit.
    ''' </summary>
    Private Sub BTNEDIT_Click(sender As Object, e As EventArgs) Handles BTNEDIT.Click
        If Val(IDTxt.Text) = 0 Then
        Else
            EditMode()
            ENABLE()
            EditUnit()
            NameTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the bulk product form as a new tab in the main form's MDITAB.
    ''' </summary>
    Private Sub BTN_BULKPRODUCT_Click(sender As Object, e As EventArgs)
        Dim MASTER_BULK_PRODUCT As New MASTER_BULK_PRODUCT()
        MAINFORM.MDITAB.TabPages.Add(MASTER_BULK_PRODUCT)
    End Sub

    ''' <summary>
    ''' The chosen path is stored both in ImageLocation, which shows the picture, and in Tag.
    ''' </summary>
    Private Sub TImage_Click(sender As Object, e As EventArgs) Handles TImage.Click
        Dim FILESELECT As New OpenFileDialog
        FILESELECT.Filter = "IMAGEFILES(*.jpg;*.gif;*.bmp;*.png;)|*.jpg;*.gif;*.bmp;*.png"
        If FILESELECT.ShowDialog = Windows.Forms.DialogResult.OK Then
            Select Case CType(sender, PictureBox).Name
                Case "TImage"
                    TImage.ImageLocation = FILESELECT.FileName
                    TImage.Tag = FILESELECT.FileName
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds each product's Sales, SalesReturn, Purchase, OpeningStock and PurchaseReturn
    ''' totals. Each total is SUM(UnitQty)+SUM(FreeProductQty) from the matching body table; for
    ''' example, sales rows of 2+0 and 3+1 give Sales 6.
    ''' </summary>
    Private Sub BTN_Repairproduct_Click(sender As Object, e As EventArgs)


        ' Repair runs only when the password prompt's input passes this check.
        If Val(InputBox("Enter Password", "Password")) <> "1234" Then
            MsgBox("Wrong Password")
            Exit Sub
        End If
        Dim TABLE As New DataTable
        Dim FLAG As Boolean = False
        TABLE = Get_Datatable("SELECT ID FROM MASTER_PRODUCT")
        Dim I As Integer
        For I = 0 To TABLE.Rows.Count - 1
            Dim TRANSACTIONQTY As Double = 0
            Dim PRODUCTID As Integer = CInt(TABLE.Rows(I).Item(0))
            TRANSACTIONQTY = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From Sales_Body Where Product='" & PRODUCTID & "'")

            FLAG = Cmd_Execute("Update Master_Product Set Sales='" & TRANSACTIONQTY & "' Where ID='" & PRODUCTID & "'")

            TRANSACTIONQTY = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From SalesReturn_Body Where Product='" & PRODUCTID & "'")

            FLAG = Cmd_Execute("Update Master_Product Set SalesReturn='" & TRANSACTIONQTY & "' Where ID='" & PRODUCTID & "'")

            TRANSACTIONQTY = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From Purchase_Body Where Product='" & PRODUCTID & "'")

            FLAG = Cmd_Execute("Update Master_Product Set Purchase='" & TRANSACTIONQTY & "' Where ID='" & PRODUCTID & "'")

            TRANSACTIONQTY = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From OpeningStock_Body Where Product='" & PRODUCTID & "'")

            FLAG = Cmd_Execute("Update Master_Product Set OpeningStock='" & TRANSACTIONQTY & "' Where ID='" & PRODUCTID & "'")


            TRANSACTIONQTY = SingleDouble("Select SUM(UnitQty)+Sum(FreeProductQty) From PurchaseReturn_Body Where Product='" & PRODUCTID & "'")

            FLAG = Cmd_Execute("Update Master_Product Set PurchaseReturn='" & TRANSACTIONQTY & "' Where ID='" & PRODUCTID & "'")


        Next

        ' FLAG holds only the result of the last update run, so the message reflects the final
        ' product's PurchaseReturn update, and an empty product table shows nothing.
        If FLAG Then
            MsgBox("Repaired Successfully", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Unit and free-product cells are filled from search dialogs when editing starts, rather than
    ''' by typing.
    ''' </summary>
    Private Sub DGV_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGV.CellBeginEdit

        Try
            If DGV.Columns(e.ColumnIndex).Name = "UNIT" Then
                Dim Current_Unit_OLD As String = DGV.Rows(e.RowIndex).Cells("UNIT").Value
                Dim I As Integer
                Using UNIT As New SEARCHDIALOG
                UNIT.Tag = "UNIT"
                If UNIT.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' A unit already present in any row is refused, including the row being
                    ' edited, so picking the same unit again shows "Already Used".
                    For I = 0 To DGV.Rows.Count - 1
                        If DGV.Rows(I).Cells("UNIT").Value = UNIT.SEARCHTXT.Text Then
                            MsgBox("Already Used")
                            Exit Sub
                        End If
                    Next

                    DGV.Rows(e.RowIndex).Cells("UNIT").Value = UNIT.SEARCHTXT.Text
                    I = SingleString("SELECT ID FROM MASTER_UNIT WHERE NAME='" & UNIT.SEARCHTXT.Text.Replace("'", "''") & "'")
                    DGV.Rows(e.RowIndex).Cells("UNIT").Tag = I
                    ' If the edited row held the current default unit, the default follows the new
                    ' unit name and ID.
                    If Current_Unit_OLD = Defaultunittxt.Text Then
                        Defaultunittxt.Text = UNIT.SEARCHTXT.Text
                        Defaultunittxt.Tag = I
                    End If

                    ' The new unit is added to the default-unit list once, so it can be chosen as
                    ' the default.
                    If Not Defaultunittxt.Items.Contains(UNIT.SEARCHTXT.Text) Then Defaultunittxt.Items.Add(UNIT.SEARCHTXT.Text)

                End If
                End Using
                ' Sending Tab moves off the cell so the chosen value is committed.
                SendKeys.Send("{TAB}")
            ElseIf DGV.Columns(e.ColumnIndex).Name = "FREEPRODUCT" Then
                Using PRODUCTSEARCH As New SEARCHDIALOG
                PRODUCTSEARCH.Tag = "PRODUCT"
                If PRODUCTSEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                    DGV.Rows(e.RowIndex).Cells("FREEPRODUCT").Value = PRODUCTSEARCH.SEARCHTXT.Text
                    ' The free product's ID is looked up by exact name and kept in the cell Tag.
                    DGV.Rows(e.RowIndex).Cells("FREEPRODUCT").Tag = SingleString("SELECT ID FROM MASTER_PRODUCT WHERE NAME='" & PRODUCTSEARCH.SEARCHTXT.Text.Replace("'", "''") & "'")

                End If
                End Using
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Recomputes linked pricing cells in the edited row when a cell edit ends; any exception is
    ''' swallowed by the empty Catch.
    ''' </summary>
    Private Sub DGV_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Try
            If DGV.Columns(e.ColumnIndex).Name = "PURCHASERATE" Then
                FINDDGVTOTAL(e.RowIndex, "")
            ElseIf DGV.Columns(e.ColumnIndex).Name = "MARGINRATE" Then
                ' A null purchase rate is set to 0 first, so the margin calculation works with 0.
                If IsDBNull(DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value) Then
                    DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value = 0
                End If
                Dim PRATE As Decimal = DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value
                Dim MARGINRATE As Decimal = DGV.Rows(e.RowIndex).Cells("MARGINRATE").Value
                ' For example, a purchase rate of 200 at a 15 margin rate gives a margin amount of
                ' 30.
                Dim MARGINAMOUNT As Decimal = PRATE * (MARGINRATE / 100)
                DGV.Rows(e.RowIndex).Cells("MARGINAMOUNT").Value = MARGINAMOUNT
                FINDDGVTOTAL(e.RowIndex, "Margin")
            ElseIf DGV.Columns(e.ColumnIndex).Name = "MARGINAMOUNT" Then
                ' Turning an amount into a rate divides by the purchase rate, so a null or zero
                ' rate leaves the margin rate untouched.
                If IsDBNull(DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value) Then
                    Exit Sub
                ElseIf DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value = 0 Then
                    Exit Sub

                End If
                Dim PRATE As Decimal = DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value
                Dim MARGINAMOUNT As Decimal = DGV.Rows(e.RowIndex).Cells("MARGINAMOUNT").Value
                ' For example, a margin amount of 30 on a purchase rate of 200 gives a margin rate
                ' of 15.
                Dim MARGINRATE As Decimal = 100 * (MARGINAMOUNT / PRATE)
                DGV.Rows(e.RowIndex).Cells("MARGINRATE").Value = MARGINRATE
                FINDDGVTOTAL(e.RowIndex, "Margin")
            ElseIf DGV.Columns(e.ColumnIndex).Name = "DISCOUNTRATE" Then

                Dim SRATE As Decimal = DGV.Rows(e.RowIndex).Cells("SALESRATE").Value
                Dim DISCRATE As Decimal = DGV.Rows(e.RowIndex).Cells("DISCOUNTRATE").Value

                ' For example, a sales rate of 500 at a 10 discount rate gives a discount amount
                ' of 50.
                Dim DISCAMOUNT As Decimal = SRATE * (DISCRATE / 100)
                DGV.Rows(e.RowIndex).Cells("DISCOUNTAMOUNT").Value = DISCAMOUNT


            ElseIf DGV.Columns(e.ColumnIndex).Name = "DISCOUNTAMOUNT" Then
                Dim SRATE As Decimal = DGV.Rows(e.RowIndex).Cells("SALESRATE").Value

                Dim DISCAMOUNT As Decimal = DGV.Rows(e.RowIndex).Cells("DISCOUNTAMOUNT").Value

                ' For example, a discount amount of 50 on a sales rate of 500 gives a discount
                ' rate of 10.
                Dim DISCRATE As Decimal = 100 * (DISCAMOUNT / SRATE)

                DGV.Rows(e.RowIndex).Cells("DISCOUNTRATE").Value = DISCRATE


            ElseIf DGV.Columns(e.ColumnIndex).Name = "SALESRATE" Then
                ' Val reads blank cells as 0 here, unlike the direct conversions in the other
                ' branches.
                Dim SALESRATE As Decimal = Val(DGV.Rows(e.RowIndex).Cells("SALESRATE").Value)
                Dim PURCHASERATE As Decimal = Val(DGV.Rows(e.RowIndex).Cells("PURCHASERATE").Value)
                ' For example, a sales rate of 250 and a purchase rate of 200 give a margin amount
                ' of 50 and a margin rate of 25.
                Dim MARGINAMT As Decimal = SALESRATE - PURCHASERATE
                DGV.Rows(e.RowIndex).Cells("MARGINAMOUNT").Value = MARGINAMT
                Dim MARGINRATE As Decimal = (MARGINAMT / PURCHASERATE) * 100
                DGV.Rows(e.RowIndex).Cells("MARGINRATE").Value = MARGINRATE

            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
