Partial Public Class PRODUCT_INFO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only while Save is shown, so it does nothing in LoadMode. It stops early if
    ''' CHECK_ERROR_GRID or SpecialConditions returns False. AssignBatchPrefix(1) is called before
    ''' SpecialConditions, so that check sees the prefix it assigns.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSave.Click
        If BTNSave.Visible = False Then Exit Sub
        If CHECK_ERROR_GRID() = False Then Exit Sub
        AssignBatchPrefix(1)
        If SpecialConditions() = False Then Exit Sub
        ' IMGID starts as the current ID so that an update writes the image to the existing row.
        ' The insert branch replaces it with the new ID.
        Dim PersonUpdate As Boolean = False, IMGID As Integer = IDTxt.Text

        ' An empty default quantity is stored as 1 in both the update and the insert.
        If DefaultqtyTxt.Text = "" Then DefaultqtyTxt.Text = 1
        ' Val picks the path. "12" gives an update of ID 12, while "" or "0" gives an insert.
        If Val(IDTxt.Text) <> 0 Then
            ' Single quotes in text fields are doubled before concatenation. Root is fixed to
            ' PRODUCT, Child repeats Name and ISGroup is 0.
            PersonUpdate = General_Class.Cmd_Execute("Update Master_Product Set Name=N'" & NameTxt.Text.Replace("'", "''") & "',Root=N'PRODUCT',Child=N'" & NameTxt.Text.Replace("'", "''") & "',Parent=N'" & GroupNameTxt.Text.Replace("'", "''") & "',ISGroup=N'0',Supplier=" & SupplierTxt.Tag & ",BenefitName='" & BenefitNametxt.Tag & "',Location='" & LocationTxt.Tag & "',DefaultUnit='" & Defaultunittxt.Tag & "',Batch='" & BatchChk.CheckState & "',InclRate='" & inclratechk.CheckState & "' ,Weightscale='" & weightscalechk.CheckState & "',Points='" & Pointschk.CheckState & "',Status='" & Stopsales.CheckState & "',ExpiryDate='" & ExpiryDateCHK.CheckState & "',DefaultQty='" & DefaultqtyTxt.Text.Replace("'", "''") & "',Shortname=N'" & ShortNameTxt.Text.ToUpper.Replace("'", "''") & "',BarCode=N'" & BarcodeTxt.Text.ToUpper.Replace("'", "''") & "',BatchPrefix=N'" & BatchPrefixTxt.Text.ToUpper.Replace("'", "''") & "',Tax='" & TaxTxt.Tag & "',Package='" & PackageTxt.Text.Replace("'", "''") & "',Description=N'" & DescriptionTxt.Text.Replace("'", "''") & "',MinQty=N'" & Val(MinQtytxt.Text) & "',MaxQty=N'" & Val(MaxQtytxt.Text) & "',AutoBatch='" & AutoBatchCHK.Checked & "' Where ID='" & IDTxt.Text & "'")
            ' Unit rows are saved only when the update reports success.
            If PersonUpdate = True Then
                Saveunit(Val(IDTxt.Text))
            End If
        Else
            PersonUpdate = General_Class.Cmd_Execute("INSERT INTO Master_Product(Name,Root,Parent,Child,IsGroup,Supplier,Batch,ExpiryDate,InclRate ,Weightscale,Points,Status,DefaultUnit,DefaultQty,Shortname,BarCode,BenefitName,Location,BatchPrefix,Tax,Package,Description,AutoBatch,MinQty,MaxQty) VALUES(N'" & NameTxt.Text.Replace("'", "''") & "',N'" & "PRODUCT" & "',N'" & GroupNameTxt.Text.Replace("'", "''") & "',N'" & NameTxt.Text.Replace("'", "''") & "',N'" & "0" & "'," & SupplierTxt.Tag & ",'" & BatchChk.CheckState & "','" & ExpiryDateCHK.CheckState & "','" & inclratechk.CheckState & "','" & weightscalechk.CheckState & "','" & Pointschk.CheckState & "','" & Stopsales.CheckState & "','" & Defaultunittxt.Tag & "','" & DefaultqtyTxt.Text.Replace("'", "''") & "',N'" & ShortNameTxt.Text.Replace("'", "''") & "',N'" & BarcodeTxt.Text.Replace("'", "''") & "',N'" & BenefitNametxt.Tag & "',N'" & LocationTxt.Tag & "',N'" & BatchPrefixTxt.Text.Replace("'", "''") & "','" & TaxTxt.Tag & "','" & PackageTxt.Text.Replace("'", "''") & "',N'" & DescriptionTxt.Text.Replace("'", "''") & "','" & AutoBatchCHK.Checked & "','" & Val(MinQtytxt.Text) & "','" & Val(MaxQtytxt.Text) & "')")
            ' The new ID is read back as the highest ID among rows with this name.
            IMGID = General_Class.SingleInteger("Select Max(ID) From Master_Product Where Name='" & NameTxt.Text.Replace("'", "''") & "'", False)
            ' Storing the new ID means the steps below, and a later save, use this record.
            IDTxt.Text = IMGID
            Saveunit(IMGID)
        End If
        Dim MIN As Integer = 0
        ' With no default unit chosen (an empty or zero tag), the lowest Master_Pricelist ID for
        ' this product becomes the default. This runs after the unit save in either branch.
        If Val(Defaultunittxt.Tag) = 0 Then
            MIN = General_Class.SingleInteger("select Min(ID) from Master_Pricelist where ProductName ='" & Val(IDTxt.Text) & "'", False)
            General_Class.Cmd_Execute("Update Master_Product Set DefaultUnit='" & MIN & "' Where ID='" & Val(IDTxt.Text) & "'")
        End If

        If PersonUpdate = True Then
            ' An image path held in TImage.Tag is written to the Image column of row ID=IMGID,
            ' with 512000 passed as the final argument.
            If TImage.Tag <> "" Then General_Class.WriteImage(TImage.Tag, "Image", "ID=" & IMGID, "Master_Product", False, 512000)
            ' The dialog returns OK only when the main update or insert succeeded.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If

    End Sub

    ''' <summary>
    ''' Viewing state: only New and Edit are shown.
    ''' </summary>
    Sub LoadMode()
        BTNSave.Visible = False : BTNDELETE.Visible = False : BTNCANCEL.Visible = False : BTNNEW.Visible = True : BTNEDIT.Visible = True
    End Sub

    ''' <summary>
    ''' Editing an existing record shows Save, Delete, Cancel and New, and hides Edit.
    ''' </summary>
    Sub EditMode()
        BTNSave.Visible = True : BTNDELETE.Visible = True : BTNCANCEL.Visible = True : BTNNEW.Visible = True : BTNEDIT.Visible = False
    End Sub

    ''' <summary>
    ''' A new record has nothing to delete, so only Save and Cancel stay visible.
    ''' </summary>
    Sub NewMode()
        BTNSave.Visible = True : BTNDELETE.Visible = False : BTNCANCEL.Visible = True : BTNNEW.Visible = False : BTNEDIT.Visible = False
    End Sub
End Class
