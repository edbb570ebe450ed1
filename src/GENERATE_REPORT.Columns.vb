' Edits the per-column layout rows of one report, stored in REPORT_CONFIGREPORT and keyed by
' REPORTID, through a tree of columns and a panel of input controls. Selecting a tree node whose
' text reads "number-header" calls DATA_LOAD, which fills the controls, sets EDIT and ID, and
' locks the panel with DISABLE; TSEdit unlocks it again with ENABLE. TSSave inserts a new row when
' EDIT is False, or otherwise updates the row with the current ID. After a save, CLEAR, DISABLE,
' TreeLoad and LOADGROUPORDER refresh the form. TSDelete removes the row by ID and renumbers RNo
' for the rows that remain, while EDIT, ID, REPORTID and REPORTNAME are the shared form state
' tying these steps together.
Partial Public Class GENERATE_REPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Strips only the plain space character, so "Net Amount" becomes "NetAmount"; tabs and other
    ''' whitespace are kept.
    ''' </summary>
    Public Function REMOVESPACE(ByVal STR As String) As String
        Return STR.Replace(" ", "")
    End Function

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil; Nothing gives an empty string instead of throwing.
    ''' </summary>
    Private Function SQLTEXT(ByVal VALUE As String) As String
        If VALUE Is Nothing Then Return ""
        Return VALUE.Replace("'", "''")
    End Function

    Private Sub TSSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSSave.Click
        Dim TEMPSAVE As Boolean
        Try
            ' Saving needs a header text and an unlocked panel; DATA_LOAD and every successful
            ' save call DISABLE, so ENABLE must have run before the next save goes through.
            If THeaderText.Text = "" Then Exit Sub
            If THeaderText.Enabled = False Then Exit Sub
            TEMPSAVE = False
            ' The default is written back into the box, so the user sees TEXT and the same value
            ' is stored.
            If TCOLUMNTYPE.Text = "" Then TCOLUMNTYPE.Text = "TEXT"
            ' CLEAR sets EDIT to False, so the save inserts a new row; DATA_LOAD sets it to True,
            ' so the save updates the loaded row by ID instead.
            If EDIT = False Then
                ' New rows are numbered by the child count of the first root node, so with 5
                ' columns listed the new one gets RNo 5, following the 0-based numbering that
                ' TSDelete restores.
                Dim SLNO As Integer = Val(Tree_View.Nodes(0).Nodes.Count)
                ' Booleans go in as True or False and colors as signed ARGB integers, with white
                ' stored as -1. Find and replace text are joined with "?" into Replacechar. In the
                ' formula expression and special field, apostrophes become a Bengali letter that
                ' DATA_LOAD swaps back, and both use N'' literals so the letter is kept.
                TEMPSAVE = Cmd_Execute("INSERT INTO REPORT_CONFIGREPORT(" & _
                "RNo,REPORTNAME,REPORTID,TableName,FieldName," & _
                "MTable,RField,SField," & _
                "MTable1,RField1,SField1," & _
                "MTable2,RField2,SField2," & _
                "MTable3,RField3,SField3," & _
                "HeaderText,Aggregate,GroupBy,OrderBy," & _
                "RemoveChar,Prefix,Suffix,Total," & _
                "Hide,Wrap,Replacechar,ColumnType," & _
                "NoOfDecimal,DateFormat,FooderText," & _
                "Formula,FormulaType,FormulaExpression,Font," & _
                "BackColor,ForeColor,Align,Width,RepairTotal,SpecialField)" & _
                " VALUES('" & _
                SLNO & "','" & REPORTNAME & "','" & REPORTID & "','" & SQLTEXT(TTableName.Text) & "','" & SQLTEXT(TFIELDNAME.Text) & "','" & _
                SQLTEXT(MTABLE.Text) & "','" & SQLTEXT(RFIELD.Text) & "','" & SQLTEXT(SFIELD.Text) & "','" & _
                SQLTEXT(MTABLE1.Text) & "','" & SQLTEXT(RFIELD1.Text) & "','" & SQLTEXT(SFIELD1.Text) & "','" & _
                SQLTEXT(MTABLE2.Text) & "','" & SQLTEXT(RFIELD2.Text) & "','" & SQLTEXT(SFIELD2.Text) & "','" & _
                SQLTEXT(MTABLE3.Text) & "','" & SQLTEXT(RFIELD3.Text) & "','" & SQLTEXT(SFIELD3.Text) & "','" & _
                SQLTEXT(THeaderText.Text) & "','" & SQLTEXT(TAGGREGATE.Text) & "','" & SQLTEXT(TGROUPBY.Text) & "','" & SQLTEXT(TORDERBY.Text) & "','" & _
                CHKRemoveChar.CheckState & "','" & SQLTEXT(TPREFIX.Text) & "','" & SQLTEXT(TSUFFIX.Text) & "','" & CKTOTAL.Checked & "','" & _
                CKHide.Checked & "','" & CKWRAP.Checked & "','" & SQLTEXT(TFIND.Text & "?" & TREPLACE.Text) & "','" & SQLTEXT(TCOLUMNTYPE.Text) & "','" & _
                SQLTEXT(TNOOFDECIMAL.Text) & "','" & SQLTEXT(TDATEFORMAT.Text) & "','" & _
                SQLTEXT(TFOODERTEXT.Text) & "','" & CKFORMULA.Checked & "','" & SQLTEXT(TFORMULATYPE.Text) & "',N'" & _
                SQLTEXT(TFORMULAEXPRESSION.Text.Replace("'", "আ")) & "','" & SQLTEXT(TFONT.Text) & "','" & TBACKCOLOR.BackColor.ToArgb & "','" & TFORECOLOR.BackColor.ToArgb & "','" & _
                SQLTEXT(TALIGN.Text) & "','" & SQLTEXT(TWidth.Text) & "','" & CKRepairTotal.Checked & "',N'" & SQLTEXT(TSpecilafield.Text.Replace("'", "আ")) & "')")
            Else
                ' In edit mode RNo comes from the selected node's prefix, so "3-Amount" gives 3;
                ' Val returns 0 when the text has no leading number.
                Dim STR As String = Tree_View.SelectedNode.Text
                Dim SLNO As Integer = Val(STR.Split("-")(0))
                ' The row is matched by the ID that DATA_LOAD stored, not by header text, so
                ' renaming a header still updates the same row.
                TEMPSAVE = Cmd_Execute("UPDATE REPORT_CONFIGREPORT SET RNO='" & _
                SLNO & "', REPORTNAME='" & REPORTNAME & "',REPORTID='" & REPORTID & "', TableName='" & SQLTEXT(TTableName.Text) & "',FieldName='" & _
                SQLTEXT(TFIELDNAME.Text) & "',MTable='" & SQLTEXT(MTABLE.Text) & "',RField='" & SQLTEXT(RFIELD.Text) & "',SField='" & SQLTEXT(SFIELD.Text) & "',MTable1='" & SQLTEXT(MTABLE1.Text) & "',RField1='" & SQLTEXT(RFIELD1.Text) & "',SField1='" & SQLTEXT(SFIELD1.Text) & "',MTable2='" & SQLTEXT(MTABLE2.Text) & "',RField2='" & _
                SQLTEXT(RFIELD2.Text) & "',SField2='" & SQLTEXT(SFIELD2.Text) & "',MTable3='" & SQLTEXT(MTABLE3.Text) & "',RField3='" & SQLTEXT(RFIELD3.Text) & "',SField3='" & SQLTEXT(SFIELD3.Text) & "',HeaderText='" & SQLTEXT(THeaderText.Text) & "',Aggregate='" & _
                SQLTEXT(TAGGREGATE.Text) & "',GroupBy='" & SQLTEXT(TGROUPBY.Text) & "',OrderBy='" & SQLTEXT(TORDERBY.Text) & "',RemoveChar='" & CHKRemoveChar.CheckState & "',Prefix='" & SQLTEXT(TPREFIX.Text) & "',Suffix='" & _
                SQLTEXT(TSUFFIX.Text) & "',Total='" & CKTOTAL.Checked & "',Hide='" & CKHide.Checked & "',Wrap='" & CKWRAP.Checked & "',Replacechar='" & SQLTEXT(TFIND.Text & "?" & TREPLACE.Text) & "',ColumnType='" & _
                SQLTEXT(TCOLUMNTYPE.Text) & "',NoOfDecimal='" & SQLTEXT(TNOOFDECIMAL.Text) & "',DateFormat='" & SQLTEXT(TDATEFORMAT.Text) & "',FooderText='" & SQLTEXT(TFOODERTEXT.Text) & "',Formula='" & CKFORMULA.Checked & "',RepairTotal='" & CKRepairTotal.Checked & "',SpecialField=N'" & SQLTEXT(TSpecilafield.Text.Replace("'", "আ")) & "',FormulaType='" & SQLTEXT(TFORMULATYPE.Text) & "',FormulaExpression=N'" & SQLTEXT(TFORMULAEXPRESSION.Text.Replace("'", "আ")) & "',Font='" & SQLTEXT(TFONT.Text) & "',BackColor='" & TBACKCOLOR.BackColor.ToArgb & "',ForeColor='" & TFORECOLOR.BackColor.ToArgb & "',Align='" & SQLTEXT(TALIGN.Text) & "',Width='" & SQLTEXT(TWidth.Text) & "' WHERE ID='" & ID & "'")
            End If
            ' On a False result nothing is cleared, so the entered values stay in place for
            ' another attempt.
            If TEMPSAVE = True Then
                Try
                    ' If CLEAR throws, it is called once more and starts again from its first
                    ' line.
                    CLEAR()
                Catch ex As Exception
                    CLEAR()
                End Try
                DISABLE()
                TreeLoad()
                LOADGROUPORDER()
            End If
        Catch ex As Exception
            ' Any exception, from the command or from the refresh steps, is shown in a message
            ' box, and the steps after the failing one are skipped.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills two labels with the report's numeric GroupBy and OrderBy entries as "value-header"
    ''' pairs joined by commas. For example, rows (1, Name) and (2, Date) give "1-Name,2-Date". The
    ''' ISNUMERIC filter drops rows whose GroupBy or OrderBy holds non-numeric text.
    ''' </summary>
    Sub LOADGROUPORDER()
        Dim DTGROUP As New DataTable
        DTGROUP = Get_Datatable("SELECT GROUPBY,HEADERTEXT FROM REPORT_CONFIGREPORT " & _
        " WHERE ISNUMERIC(GROUPBY)='1' AND GROUPBY<>'' AND REPORTID='" & REPORTID & "'" & _
        " ORDER BY GROUPBY")
        LGroupList.Text = ""
        For I As Integer = 0 To DTGROUP.Rows.Count - 1
            LGroupList.Text &= "," & DTGROUP.Rows(I)(0) & "-" & DTGROUP.Rows(I)(1)
        Next
        ' Each pair is added with a leading comma, so the first character is cut off; with no rows
        ' the label stays empty and Substring is not called.
        If DTGROUP.Rows.Count > 0 Then LGroupList.Text = LGroupList.Text.Substring(1)

        ' The same query and join for OrderBy, reusing DTGROUP and giving LOrderList the same
        ' "value-header" format.
        DTGROUP = Get_Datatable("SELECT ORDERBY,HEADERTEXT FROM REPORT_CONFIGREPORT " & _
        " WHERE ISNUMERIC(ORDERBY)='1' AND ORDERBY<>''  AND REPORTID='" & REPORTID & "' " & _
        " ORDER BY ORDERBY")
        LOrderList.Text = ""
        For I As Integer = 0 To DTGROUP.Rows.Count - 1
            LOrderList.Text &= "," & DTGROUP.Rows(I)(0) & "-" & DTGROUP.Rows(I)(1)
        Next
        If DTGROUP.Rows.Count > 0 Then LOrderList.Text = LOrderList.Text.Substring(1)
    End Sub

    Private Sub Tree_View_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Tree_View.AfterSelect
        Dim HEADERTEXT As String = Nothing
        Try
            Dim STR As String = Tree_View.SelectedNode.Text
            ' The limit of 2 keeps dashes inside the header, so "4-Net-Amount" gives "Net-Amount".
            ' A node without a dash throws here, before HEADERTEXT is set.
            HEADERTEXT = STR.Split(New Char() {"-"c}, 2)(1)
            DATA_LOAD(HEADERTEXT)
        Catch ex As Exception
            ' The form is only reset and the error shown when the header was read but loading
            ' failed; a node without a dash, or no selection, is ignored without a message.
            If HEADERTEXT IsNot Nothing Then
                CLEAR()
                DISABLE()
                MsgBox(ex.Message)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Loads the stored settings for one header of the current report into the controls, then locks
    ''' them. It also sets EDIT and ID, which TSSave and TSDelete use to update or delete this row.
    ''' </summary>
    Public Sub DATA_LOAD(Optional ByVal HEADERTEXT As String = "")
        DT = Get_Datatable("SELECT * FROM REPORT_CONFIGREPORT WHERE HEADERTEXT='" & SQLTEXT(HEADERTEXT) & "'" & _
        "  AND REPORTID='" & REPORTID & "' ORDER BY RNO")
        Try
            CLEAR()
        Catch ex As Exception
            CLEAR()
        End Try
        ' With no match the form stays cleared, EDIT stays False and DISABLE is not called, so the
        ' panel keeps its current enabled state.
        If DT.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Each row overwrites the controls, so if several rows share a header, the one with the
        ' highest RNo wins, including its ID.
        For I As Integer = 0 To DT.Rows.Count - 1
            EDIT = True
            ID = DT.Rows(I)("ID")
            THeaderText.Text = DT.Rows(I)("HeaderText")
            TTableName.Text = DT.Rows(I)("TableName")
            TTableName.Text = DT.Rows(I)("TableName")
            TFIELDNAME.Text = DT.Rows(I)("FieldName")
            MTABLE.Text = DT.Rows(I)("MTable")
            RFIELD.Text = DT.Rows(I)("RField")
            SFIELD.Text = DT.Rows(I)("SField")
            MTABLE1.Text = DT.Rows(I)("MTable1")
            RFIELD1.Text = DT.Rows(I)("RField1")
            SFIELD1.Text = DT.Rows(I)("SField1")
            MTABLE2.Text = DT.Rows(I)("MTable2")
            RFIELD2.Text = DT.Rows(I)("RField2")
            SFIELD2.Text = DT.Rows(I)("SField2")
            MTABLE3.Text = DT.Rows(I)("MTable3")
            RFIELD3.Text = DT.Rows(I)("RField3")
            SFIELD3.Text = DT.Rows(I)("SField3")
            TAGGREGATE.Text = DT.Rows(I)("Aggregate")
            TGROUPBY.Text = DT.Rows(I)("GroupBy")
            TORDERBY.Text = DT.Rows(I)("OrderBy")
            TPREFIX.Text = DT.Rows(I)("Prefix")
            TSUFFIX.Text = DT.Rows(I)("Suffix")
            CKTOTAL.Checked = DT.Rows(I)("Total")
            CKHide.Checked = DT.Rows(I)("Hide")
            CKWRAP.Checked = DT.Rows(I)("Wrap")
            ' Replacechar was stored as find + "?" + replace, so ",?" gives find "," and an empty
            ' replace. The text before the first "?" becomes find and the text up to the second
            ' "?" becomes replace.
            TFIND.Text = DT.Rows(I)("Replacechar").ToString.Split("?")(0)
            TREPLACE.Text = DT.Rows(I)("Replacechar").ToString.Split("?")(1)
            TCOLUMNTYPE.Text = DT.Rows(I)("ColumnType")
            TNOOFDECIMAL.Text = DT.Rows(I)("NoOfDecimal")
            TDATEFORMAT.Text = DT.Rows(I)("DateFormat")
            TFOODERTEXT.Text = DT.Rows(I)("FooderText")
            CKFORMULA.Checked = DT.Rows(I)("Formula")
            CKRepairTotal.Checked = DT.Rows(I)("RepairTotal")
            TSpecilafield.Text = DT.Rows(I)("SpecialField")
            TSpecilafield.Text = TSpecilafield.Text.Replace("আ", "'")
            TFORMULATYPE.Text = DT.Rows(I)("FormulaType")
            TFORMULAEXPRESSION.Text = DT.Rows(I)("FormulaExpression").Replace("আ", "'")
            TFONT.Text = DT.Rows(I)("Font")
            Dim REMOVECHAR As String
            ' RemoveChar is the one column here with a DBNull fallback; a null value becomes
            ' Unchecked.
            If IsDBNull(DT.Rows(I)("RemoveChar")) = True Then
                CHKRemoveChar.CheckState = CheckState.Unchecked
            Else
                REMOVECHAR = DT.Rows(I)("RemoveChar")
                CHKRemoveChar.Checked = DT.Rows(I)("RemoveChar")
            End If
            ' An empty color string falls back to white for the background and black for the
            ' foreground. Otherwise the stored ARGB number is parsed with Val, so "-1" gives white
            ' again.
            Dim COLORSTR As String = DT.Rows(I)("BackColor")
            If COLORSTR = "" Then
                TBACKCOLOR.BackColor = Color.White
            Else
                TBACKCOLOR.BackColor = Color.FromArgb(Val(COLORSTR))
            End If
            COLORSTR = DT.Rows(I)("ForeColor")
            If COLORSTR = "" Then
                TFORECOLOR.BackColor = Color.Black
            Else
                TFORECOLOR.BackColor = Color.FromArgb(Val(COLORSTR))
            End If
            TALIGN.Text = DT.Rows(I)("Align")
            TWidth.Text = DT.Rows(I)("Width")
        Next
        ' Locks the panel after loading, so TSEdit has to be pressed before changes can be saved.
        DISABLE()
    End Sub
    ''' <summary>
    ''' Resets the panel for a new entry and sets EDIT to False, so the next save inserts.
    ''' TTableName is not cleared here.
    ''' </summary>
    Public Sub CLEAR()

        EDIT = False
        THeaderText.Text = ""
        Try
            TFIELDNAME.Text = ""
        Catch ex As Exception
        End Try

        MTABLE.Text = ""
        RFIELD.Text = ""
        SFIELD.Text = ""

        MTABLE1.Text = ""
        RFIELD1.Text = ""
        SFIELD1.Text = ""

        MTABLE2.Text = ""
        RFIELD2.Text = ""
        SFIELD2.Text = ""

        MTABLE3.Text = ""
        RFIELD3.Text = ""
        SFIELD3.Text = ""

        TAGGREGATE.Text = ""
        TGROUPBY.Text = ""
        TORDERBY.Text = ""
        TPREFIX.Text = ""
        TSUFFIX.Text = ""
        CKTOTAL.Checked = False
        CKHide.Checked = False
        CKWRAP.Checked = False
        TFIND.Text = ""
        TREPLACE.Text = ""
        TCOLUMNTYPE.Text = ""
        TNOOFDECIMAL.Text = ""
        TDATEFORMAT.Text = ""
        TFOODERTEXT.Text = ""
        CKFORMULA.Checked = False
        CKRepairTotal.Checked = False
        TSpecilafield.Text = ""
        TFORMULATYPE.Text = ""
        TFORMULAEXPRESSION.Text = ""
        ' Font, alignment and width are only set to their defaults (Times New Roman,8,0, 1 and
        ' 100) when empty, so otherwise they keep the last column's values.
        If TFONT.Text = "" Then TFONT.Text = "Times New Roman,8,0"
        If TALIGN.Text = "" Then TALIGN.Text = 1
        If TWidth.Text = "" Then TWidth.Text = 100
        TBACKCOLOR.BackColor = Color.White
        TFORECOLOR.BackColor = Color.Black
        CHKRemoveChar.CheckState = CheckState.Unchecked
    End Sub

    ''' <summary>
    ''' Unlocks every editing control, including the color and font buttons; TSSave refuses to run
    ''' while THeaderText is disabled.
    ''' </summary>
    Public Sub ENABLE()
        THeaderText.Enabled = True
        TTableName.Enabled = True
        TFIELDNAME.Enabled = True
        MTABLE.Enabled = True
        RFIELD.Enabled = True
        SFIELD.Enabled = True

        MTABLE1.Enabled = True
        RFIELD1.Enabled = True
        SFIELD1.Enabled = True

        MTABLE2.Enabled = True
        RFIELD2.Enabled = True
        SFIELD2.Enabled = True

        MTABLE3.Enabled = True
        RFIELD3.Enabled = True
        SFIELD3.Enabled = True

        TAGGREGATE.Enabled = True
        TGROUPBY.Enabled = True
        TORDERBY.Enabled = True
        TPREFIX.Enabled = True
        TSUFFIX.Enabled = True
        CKTOTAL.Enabled = True
        CKHide.Enabled = True
        CKWRAP.Enabled = True
        TFIND.Enabled = True
        TREPLACE.Enabled = True
        TCOLUMNTYPE.Enabled = True
        TNOOFDECIMAL.Enabled = True
        TDATEFORMAT.Enabled = True
        TFOODERTEXT.Enabled = True
        CKFORMULA.Enabled = True
        CKRepairTotal.Enabled = True
        TSpecilafield.Enabled = True
        TFORMULATYPE.Enabled = True
        TFORMULAEXPRESSION.Enabled = True
        TFONT.Enabled = True
        TBACKCOLOR.Enabled = True
        BTNBackColor.Enabled = True
        BTNForeColor.Enabled = True
        BTNFont.Enabled = True
        TFORECOLOR.Enabled = True
        TALIGN.Enabled = True
        TWidth.Enabled = True
        CHKRemoveChar.Enabled = True
    End Sub
    ''' <summary>
    ''' Locks the same set of controls that ENABLE unlocks, so the two can be called in any order
    ''' after loads and saves.
    ''' </summary>
    Public Sub DISABLE()
        THeaderText.Enabled = False
        TTableName.Enabled = False
        TTableName.Enabled = False
        TFIELDNAME.Enabled = False
        MTABLE.Enabled = False
        RFIELD.Enabled = False
        SFIELD.Enabled = False

        MTABLE1.Enabled = False
        RFIELD1.Enabled = False
        SFIELD1.Enabled = False

        MTABLE2.Enabled = False
        RFIELD2.Enabled = False
        SFIELD2.Enabled = False

        MTABLE3.Enabled = False
        RFIELD3.Enabled = False
        SFIELD3.Enabled = False

        TAGGREGATE.Enabled = False
        TGROUPBY.Enabled = False
        TORDERBY.Enabled = False
        TPREFIX.Enabled = False
        TSUFFIX.Enabled = False
        CKTOTAL.Enabled = False
        CKHide.Enabled = False
        CKWRAP.Enabled = False
        TFIND.Enabled = False
        TREPLACE.Enabled = False
        TCOLUMNTYPE.Enabled = False
        TNOOFDECIMAL.Enabled = False
        TDATEFORMAT.Enabled = False
        TFOODERTEXT.Enabled = False
        CKFORMULA.Enabled = False
        CKRepairTotal.Enabled = False
        TSpecilafield.Enabled = False
        TFORMULATYPE.Enabled = False
        TFORMULAEXPRESSION.Enabled = False
        TFONT.Enabled = False
        TBACKCOLOR.Enabled = False
        BTNBackColor.Enabled = False
        BTNForeColor.Enabled = False
        BTNFont.Enabled = False
        TFORECOLOR.Enabled = False
        TALIGN.Enabled = False
        TWidth.Enabled = False
        CHKRemoveChar.Enabled = False
    End Sub

    Private Sub TSEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSEdit.Click
        ' Editing is only allowed once DATA_LOAD has loaded a row; after CLEAR, EDIT is False and
        ' nothing is unlocked.
        If EDIT = True Then ENABLE()
    End Sub

    Private Sub TSDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSDelete.Click
        If EDIT = True Then
            If MsgBox(THeaderText.Text & ",Can I Delete It!", vbYesNo) = MsgBoxResult.Yes Then
                ' Deletes by the loaded ID, so only that row goes even if another row shares its
                ' header text.
                If Cmd_Execute("DELETE FROM REPORT_CONFIGREPORT WHERE ID='" & ID & "'") = True Then
                    Dim DTGROUP As New DataTable
                    DTGROUP = Get_Datatable("SELECT HEADERTEXT,RNO FROM REPORT_CONFIGREPORT" & _
                    " WHERE  REPORTID='" & REPORTID & "'" & _
                    " ORDER BY RNO")
                    ' Renumbers the remaining rows from 0 in their current RNo order, so RNos
                    ' 0,1,2,3 with row 1 deleted become 0,1,2. Rows are matched by header text, so
                    ' rows sharing a header all end up with the number from the last pass.
                    For I As Integer = 0 To DTGROUP.Rows.Count - 1
                        Cmd_Execute("UPDATE REPORT_CONFIGREPORT SET RNO='" & I & "'" & _
                        " WHERE HEADERTEXT='" & SQLTEXT(DTGROUP.Rows(I)(0).ToString) & "'" & _
                        "  AND REPORTID='" & REPORTID & "'")
                    Next
                    ' The message is shown before CLEAR so it still has the deleted header text.
                    MsgBox(THeaderText.Text & " Deleted!")
                    Try
                        CLEAR()
                    Catch ex As Exception
                        CLEAR()
                    End Try

                    TreeLoad()
                    DISABLE()
                    LOADGROUPORDER()
                End If
            End If
        End If
    End Sub

End Class
