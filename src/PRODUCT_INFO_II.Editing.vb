''' <summary>
''' The members PRODUCT_INFO_II calls or names in its designer but lacks, ported from PRODUCT_INFO
''' (.4, .5 and .6) to this form's controls: it has no MinQty/MaxQty boxes and no Points/StopSales
''' boxes, so their lines are left out. FINDDGVTOTAL's Type is optional, as PRODUCT_INFO_II passes only the row.
''' </summary>
Partial Public Class PRODUCT_INFO_II
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every entry box to a new-product default: IDTxt becomes "0", which BTNEDIT_Click and
    ''' BTNDELETE_Click both treat as no product loaded. Several boxes get "0" rather than empty,
    ''' and the default unit text becomes "NOP" with a Tag of "0". NEWPRODUCT_Click and SupplierView
    ''' call this first and then fill the boxes.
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
        Defaultunittxt.Text = "NOP" '' defaultunit
        Defaultunittxt.Tag = "0"
        DefaultqtyTxt.Text = "1" ''defaultqty
        AutoBatchCHK.Checked = False ''AUTOBATCH
        TImage.Image = Nothing

        ' The unit grid is emptied here, so after Clear no unit rows remain for Saveunit.
        DGV.Rows.Clear()
        ' BatchChk starts checked only when General_Settings has at least one ProductDetails row
        ' whose Value1 is 'Batch'; a count of zero leaves it unchecked.
        If SingleInteger("SELECT Count(*) From General_Settings Where Description='ProductDetails' And Value1='Batch'", False) <> 0 Then
            BatchChk.CheckState = CheckState.Checked
        Else
            BatchChk.CheckState = CheckState.Unchecked
        End If
    End Sub
    ''' <summary>
    ''' Locks the entry boxes, the grid and the check boxes for viewing a loaded product. With Group
    ''' True, NameTxt stays enabled while everything else is locked. IDTxt is not touched here.
    ''' </summary>
    Sub DISABLE(Optional Group As Boolean = False)
        NameTxt.Enabled = False
        If Group = True Then
            NameTxt.Enabled = True
        End If
        GroupNameTxt.Enabled = False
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
        inclratechk.Enabled = False
    End Sub
    ''' <summary>
    ''' Mirror of DISABLE that also enables GroupNameTxt; NEWPRODUCT_Click disables GroupNameTxt
    ''' again after calling this.
    ''' </summary>
    Sub ENABLE()
        GroupNameTxt.Enabled = True
        NameTxt.Enabled = True
        ShortNameTxt.Enabled = True
        BarcodeTxt.Enabled = True
        BatchPrefixTxt.Enabled = True
        SupplierTxt.Enabled = True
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
        inclratechk.Enabled = True
    End Sub
    ''' <summary>
    ''' Validates the name and the unit grid before saving. It returns True only by the jump to
    ''' Loop1, which happens when the name is filled, the grid has rows and FLAG is still True.
    ''' Every other path shows ERRORSTR in a message box and returns False.
    ''' </summary>
    Function CHECK_ERROR_GRID() As Boolean
        Dim ERRORSTR As String = ""
        Dim FLAG As Boolean = True
        ' Removing spaces first makes a name of only blanks count as empty.
        If NameTxt.Text.ToString.Replace(" ", "") = "" Then
            ERRORSTR = "NAME REQUIRED"
            FLAG = False
        Else
            If DGV.Rows.Count = 0 Then
                ERRORSTR &= "PLEASE CREATE ATLEAST ONE UNIT"
                FLAG = False
            Else

                Dim i As Integer
                For i = 0 To Me.DGV.Rows.Count - 1
                    ' Rows whose unit is "NONE" are skipped. Any other row needs a unit Tag whose
                    ' Val is non-zero. The first row that fails appends "UNIT," and stops the
                    ' loop, so only one row is reported.
                    If DGV.Rows(i).Cells("UNIT").Value <> "NONE" Then
                        If Val(DGV.Rows(i).Cells("UNIT").Tag) = 0 Then
                            ERRORSTR &= "UNIT,"
                            FLAG = False
                            Exit For
                        End If
                    End If
                    ' Rows checked before a failure get an empty ErrorText. The failing row is
                    ' left unchanged, because Exit For runs before this line.
                    Me.DGV.Rows(i).ErrorText = ERRORSTR
                Next

                ' An empty name has already been caught above, so on this path the test decides
                ' only on FLAG.
                If NameTxt.Text = "" Then
                    ERRORSTR = "NAME REQUIRED,"
                    FLAG = False
                Else
                    If Not FLAG = False Then
                        GoTo Loop1
                    End If
                End If

            End If

        End If
        MsgBox(ERRORSTR)
        Return False
Loop1:
        ' On success, SupplierTxt.Tag is passed through TXT_ASSINGNULLVALUE before True is
        ' returned.
        SupplierTxt.Tag = TXT_ASSINGNULLVALUE(SupplierTxt)
        Return FLAG
    End Function
    ''' <summary>
    ''' The order matters here. NewMode, Clear and ENABLE prepare a blank editable form. Then the
    ''' unit grid gets its default row, and the check boxes and default unit are taken from
    ''' MAINFORM.GENERAL_OPTIONS_1, overriding what Clear set.
    ''' </summary>
    Private Sub NEWPRODUCT_Click(sender As Object, e As EventArgs) Handles BTNNEW.Click
        NewMode()
        Clear()
        ENABLE()
        DGV.Rows.Clear()
        DEFAULT_UNIT_SET(0, True)
        ' The Tag holds a Master_Unit ID. The unit's name and Qty are looked up by that ID further
        ' down.
        Defaultunittxt.Tag = Val(MAINFORM.GENERAL_OPTIONS_1!DEFAULT_UNIT)
        BatchChk.Checked = False
        AutoBatchCHK.Checked = False
        ExpiryDateCHK.Checked = False
        inclratechk.Checked = False
        weightscalechk.Checked = False
        ' Each flag option turns its box on only when its Val is exactly 1. For example, "1"
        ' checks the box, while "0", "" or "2" leave it unchecked.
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

        If Val(MAINFORM.GENERAL_OPTIONS_1!INCLUSIVERATE) = 1 Then
            inclratechk.Checked = True
        End If

        Defaultunittxt.Text = SingleString("SELECT Name FROM Master_Unit WHERE ID=" & Val(Defaultunittxt.Tag) & "")
        DefaultqtyTxt.Text = SingleInteger("SELECT Qty  FROM Master_Unit WHERE ID=" & Val(Defaultunittxt.Tag) & "", False)


        ' The batch prefix for the new product is filled in by AssignBatchPrefix from 0.
        AssignBatchPrefix(0)

        GroupNameTxt.Enabled = False
        NameTxt.Focus()
    End Sub
    ''' <summary>
    ''' Shared KeyDown for the listed entry boxes, told apart by sender.Name. Enter or Tab puts 0
    ''' into an empty box and moves focus on with a Tab keystroke. Because that branch comes first,
    ''' the SupplierTxt search runs only for other keys.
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
            ' FormKeyDown is False only while this branch runs. Master_Product_KeyDown, on seeing
            ' it False, ignores that key and sets it back to True.
            FormKeyDown = False

            If e.KeyCode = Keys.F5 Then
                Using SEARCH As New SEARCHDIALOG
                    SEARCH.Tag = "ACCOUNT"
                    ' The search is limited to non-group accounts of accounttype 4.
                    SEARCH.AccessibleDescription = " and isgroup=0 and accounttype=4 "
                    SEARCH.NameDATA = "SUPPLIER"
                    If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' A typed name with no Master_Account row opens EDIT_ACCOUNT to create a
                        ' supplier of type 4. A name that exists takes the ID and name the search
                        ' dialog returned.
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
            ' After a delete, the form is cleared and locked, so no product is left loaded.
            Clear()
            DISABLE(False)
        End If
    End Sub
    ''' <summary>
    ''' Form-level shortcuts. Each key resets WEditMode, and the key is ignored once when
    ''' FormKeyDown is False. With Ctrl held, S saves, N starts a new product, D deletes, E edits
    ''' and G opens the group picker.
    ''' </summary>
    Private Sub Master_Product_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        WEditMode = False
        If FormKeyDown = False Then
            FormKeyDown = True
            Exit Sub
        End If
        If My.Computer.Keyboard.CtrlKeyDown Then
            ' When GroupNameTxt.Tag is "YES", any Ctrl key first moves focus to ShortNameTxt
            ' before the shortcut runs.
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
        ' Esc sets DialogResult to Cancel, which ends the form when it is shown modally.
        If e.KeyCode = Keys.Escape Then
            DialogResult = Windows.Forms.DialogResult.Cancel
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Editing starts only when a product is loaded (IDTxt Val is non-zero). It switches to edit
    ''' mode, unlocks the boxes and prepares the unit grid through EditUnit.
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
    ''' The chosen file is shown from its path, and the path is also kept in TImage.Tag.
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
    ''' Loads the Master_Product row whose ID equals the argument into the form, then locks the
    ''' boxes and loads its units. If anything fails, the form is cleared instead. For example, no
    ''' matching row makes dt.Rows(0) throw an IndexOutOfRangeException.
    ''' </summary>
    Public Sub SupplierView(
  ByVal ProductName As String)
        Call Clear()
        Try
            Call LoadMode()
            Dim str As String = ""
            Using dt As Data.DataTable = Get_Datatable("Select * From Master_Product Where ID=N'" & Replace(ProductName, "'", "''") & "'")
                ' IdStatus is False only while IDTxt is being set from the row.
                IdStatus = False
                IDTxt.Text = dt.Rows(0).Item("ID").ToString
                IdStatus = True
                ' The group name from Parent is used only when GroupNameTxt is still empty, so a
                ' group the caller has already set is kept.
                If GroupNameTxt.Text = "" Then
                    GroupNameTxt.Text = dt.Rows(0).Item("Parent")
                End If
                NameTxt.Text = dt.Rows(0).Item("Name")
                ShortNameTxt.Text = dt.Rows(0).Item("Shortname").ToString
                BarcodeTxt.Text = dt.Rows(0).Item("Barcode").ToString
                BatchPrefixTxt.Text = dt.Rows(0).Item("BatchPrefix").ToString
                TaxTxt.Tag = dt.Rows(0).Item("Tax")
                PackageTxt.Text = dt.Rows(0).Item("Package")
                SupplierTxt.Tag = dt.Rows(0).Item("Supplier")
                ' Supplier, tax, benefit and location are stored as IDs. Their display names are
                ' looked up in their master tables, with quotes in the ID doubled.
                SupplierTxt.Text = SingleString("Select Name From Master_Account Where ID='" & Replace(dt.Rows(0).Item("Supplier").ToString, "'", "''") & "'")
                TaxTxt.Tag = dt.Rows(0).Item("TAX")
                TaxTxt.Text = SingleString("Select Name From Master_Account Where ID='" & Replace(dt.Rows(0).Item("TAX").ToString, "'", "''") & "'")
                DescriptionTxt.Text = dt.Rows(0).Item("Description").ToString
                BatchChk.Checked = dt.Rows(0).Item("Batch").ToString
                BenefitNametxt.Text = SingleString("Select Name From Master_Benefit Where ID='" & Replace(dt.Rows(0).Item("BenefitName").ToString, "'", "''") & "'")
                LocationTxt.Text = SingleString("Select Name From Master_Location Where ID='" & Replace(dt.Rows(0).Item("Location").ToString, "'", "''") & "'")

                Dim dt1 As New Data.DataTable

                ' The default-unit list offers the unit names of this product's Master_Pricelist
                ' rows.
                dt1 = Get_Datatable("Select (Select Name From Master_Unit Where ID=P.Unit) From  Master_Pricelist p Where ProductName='" & Replace(IDTxt.Text, "'", "''") & "'")
                Defaultunittxt.Items.Clear()
                If dt1 IsNot Nothing Then
                    For i As Integer = 0 To dt1.Rows.Count - 1
                        Defaultunittxt.Items.Add(dt1.Rows(i).Item(0))
                    Next
                End If
                ' DefaultUnit holds a Master_Pricelist row ID. The shown name is that row's unit
                ' name, and the Tag keeps the row ID.
                Defaultunittxt.Text = SingleString("SELECT (Select Name From Master_Unit Where ID=P.Unit) FROM  Master_Pricelist P WHERE ID='" & Replace(dt.Rows(0).Item("DefaultUnit").ToString, "'", "''") & "'")
                Defaultunittxt.Tag = dt.Rows(0).Item("DefaultUnit").ToString
                DefaultqtyTxt.Text = dt.Rows(0).Item("DefaultQty").ToString

                ' A string is never DBNull, so the inner test decides. A DBNull flag column leaves
                ' its box unchecked; otherwise the column's value sets it.
                If IsDBNull(dt.Rows(0).Item("AutoBatch").ToString) Then
                    AutoBatchCHK.Checked = False
                Else
                    If IsDBNull(dt.Rows(0).Item("AutoBatch")) Then : AutoBatchCHK.Checked = False : Else : AutoBatchCHK.Checked = dt.Rows(0).Item("AutoBatch") : End If
                End If
                If IsDBNull(dt.Rows(0).Item("ExpiryDate").ToString) Then
                    ExpiryDateCHK.Checked = False
                Else
                    If IsDBNull(dt.Rows(0).Item("ExpiryDate")) Then : ExpiryDateCHK.Checked = False : Else : ExpiryDateCHK.Checked = dt.Rows(0).Item("ExpiryDate") : End If
                End If
                If IsDBNull(dt.Rows(0).Item("InclRate").ToString) Then
                    inclratechk.Checked = False
                Else
                    If IsDBNull(dt.Rows(0).Item("InclRate")) Then : inclratechk.Checked = False : Else : inclratechk.Checked = dt.Rows(0).Item("InclRate") : End If
                End If
                If IsDBNull(dt.Rows(0).Item("Weightscale").ToString) Then
                    weightscalechk.Checked = False
                Else
                    If IsDBNull(dt.Rows(0).Item("Weightscale")) Then : weightscalechk.Checked = False : Else : weightscalechk.Checked = dt.Rows(0).Item("Weightscale") : End If
                End If
                If IsDBNull(dt.Rows(0).Item("Image")) = True Then

                Else
                    TImage.Image = Get_Image(dt.Rows(0).Item("Image"))
                End If
                ' The product is shown read-only until BTNEDIT_Click unlocks it.
                Call DISABLE(False)
                Call LoadUnit(IDTxt.Text)
            End Using
        Catch ex As Exception
            ' Restoring IdStatus here covers a failure that happens while it is still False.
            Call Clear()
            IdStatus = True
        End Try
    End Sub
    Sub FINDDGVTOTAL(ByVal I As Integer, Optional ByVal Type As String = "")

        Dim Ploss As Decimal = DGV.Rows(I).Cells("PURCHASERATE").Value
        Dim ISDBNullSalesrate As Boolean

        ISDBNullSalesrate = IsDBNull(DGV.Rows(I).Cells("MARGINAMOUNT").Value)

        ' An empty margin cell is set to 0 before it is read as a Decimal.
        If ISDBNullSalesrate = True Then DGV.Rows(I).Cells("MARGINAMOUNT").Value = 0

        Dim Margin As Decimal = DGV.Rows(I).Cells("MARGINAMOUNT").Value


        If Ploss > Val(DGV.Rows(I).Cells("SALESRATE").Value) Then DGV.Rows(I).Cells("SALESRATE").Value = Ploss + Margin

        If Val(DGV.Rows(I).Cells("SALESRATE").Value) > Val(DGV.Rows(I).Cells("MRPRATE").Value) Then DGV.Rows(I).Cells("MRPRATE").Value = Val(DGV.Rows(I).Cells("SALESRATE").Value)

        ' With Type "Margin", both statements after Then run. Sales and MRP are both set to
        ' purchase plus margin whatever they held, so 100 and 20 give 120 each.
        If Type = "Margin" Then DGV.Rows(I).Cells("SALESRATE").Value = Ploss + Margin : DGV.Rows(I).Cells("MRPRATE").Value = Ploss + Margin



    End Sub
    ''' <summary>
    ''' Writes the unit grid to Master_Pricelist for ProductID. Rows whose unit is "NONE" are
    ''' skipped. A row whose Tag has Val 0 is inserted as a new row; otherwise the row with ID equal
    ''' to its Tag is updated. The grid is emptied at the end.
    ''' </summary>
    Sub Saveunit(ByVal ProductID As Integer)
        Dim Bol_Checkrecord As Boolean = False
        For I As Integer = 0 To DGV.Rows.Count - 1
            If DGV.Rows(I).Cells("UNIT").Value <> "NONE" Then
                GRID_ASSINGNULLVALUE(I, "FREEPRODUCT")
                ' Free product quantity is forced to 0 when empty or DBNull, because it goes into
                ' the SQL unquoted.
                If DGV.Rows(I).Cells("Freeproductqty").Value Is Nothing Then DGV.Rows(I).Cells("Freeproductqty").Value = 0
                If IsDBNull(DGV.Rows(I).Cells("Freeproductqty").Value) = True Then DGV.Rows(I).Cells("Freeproductqty").Value = 0
                If Val(DGV.Rows(I).Tag) = 0 Then
                    ' Text columns have their single quotes doubled, and numeric columns pass
                    ' through Val, so "" or non-numeric text becomes 0.
                    Bol_Checkrecord = General_Class.Cmd_Execute("INSERT INTO Master_Pricelist(Type,ProductName,Unit,Qty,PurchaseRate,MarginRate,MarginAmount,DiscountRate,DiscountAmount,Salesrate,MRPRate,Salesrate1,Salesrate2,Salesrate3,Freeproduct,Freeproductqty,Comments)Values('" & Replace(DGV.Rows(I).Cells("UNITTYPE").Value & "", "'", "''") & "','" & ProductID & "','" & Val(DGV.Rows(I).Cells("Unit").Tag) & "','" & Val(DGV.Rows(I).Cells("Qty").Value) & "','" & Val(DGV.Rows(I).Cells("PurchaseRate").Value) & "','" & Val(DGV.Rows(I).Cells("MarginRate").Value) & "','" & Val(DGV.Rows(I).Cells("MarginAmount").Value) & "','" & Val(DGV.Rows(I).Cells("DiscountRate").Value) & "','" & Val(DGV.Rows(I).Cells("DiscountAmount").Value) & "','" & Val(DGV.Rows(I).Cells("Salesrate").Value) & "','" & Val(DGV.Rows(I).Cells("MRPRate").Value) & "','" & Val(DGV.Rows(I).Cells("Salesrate1").Value) & "','" & Val(DGV.Rows(I).Cells("Salesrate2").Value) & "','" & Val(DGV.Rows(I).Cells("Salesrate3").Value) & "'," & TXT_ASSINGNULLVALUE(DGV.Rows(I).Cells("Freeproduct")) & "," & Val(DGV.Rows(I).Cells("Freeproductqty").Value) & ",'" & Replace(DGV.Rows(I).Cells("COMMENTS").Value & "", "'", "''") & "')")
                Else
                    Dim UpdateStr As String
                    UpdateStr = "UPDATE Master_Pricelist SET ProductName='" & ProductID & "',Type='" & Replace(DGV.Rows(I).Cells("UnitType").Value & "", "'", "''") & "',Unit='" & Val(DGV.Rows(I).Cells("Unit").Tag) & "',Qty='" & Val(DGV.Rows(I).Cells("Qty").Value) & "',PurchaseRate='" & Val(DGV.Rows(I).Cells("PurchaseRate").Value) & "',MarginRate='" & Val(DGV.Rows(I).Cells("MarginRate").Value) & "',MarginAmount='" & Val(DGV.Rows(I).Cells("MarginAmount").Value) & "',DiscountRate='" & Val(DGV.Rows(I).Cells("DiscountRate").Value) & "',DiscountAmount='" & Val(DGV.Rows(I).Cells("DiscountAmount").Value) & "',Salesrate='" & Val(DGV.Rows(I).Cells("Salesrate").Value) & "',Salesrate1='" & Val(DGV.Rows(I).Cells("Salesrate1").Value) & "',Salesrate2='" & Val(DGV.Rows(I).Cells("Salesrate2").Value) & "',Salesrate3='" & Val(DGV.Rows(I).Cells("Salesrate3").Value) & "',MRPRate='" & Val(DGV.Rows(I).Cells("MRPRate").Value) & "',Freeproduct=" & TXT_ASSINGNULLVALUE(DGV.Rows(I).Cells("Freeproduct")) & ",Freeproductqty=" & Val(DGV.Rows(I).Cells("Freeproductqty").Value) & ",Comments='" & Replace(DGV.Rows(I).Cells("COMMENTS").Value & "", "'", "''") & "' WHERE ID='" & Val(DGV.Rows(I).Tag) & "'"
                    Bol_Checkrecord = General_Class.Cmd_Execute(UpdateStr)
                End If
            End If
        Next
        DGV.Rows.Clear()
    End Sub
End Class
