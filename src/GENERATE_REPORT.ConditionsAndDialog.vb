Partial Public Class GENERATE_REPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the base and master table names for the current REPORTID, inserting a
    ''' Report_ConfigQuery row when the count query finds none and updating the existing row
    ''' otherwise. The same count-then-insert-or-update pattern is used by every save on this form
    ''' that writes Report_ConfigQuery.
    ''' </summary>
    Private Sub TSDSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSTSAVE.Click
        Dim SaveInfor As Boolean = False

        If General_Class.SingleInteger("SELECT COUNT(*) FROM Report_ConfigQuery WHERE REPORTID='" & SqlText(REPORTID) & "'", False) = 0 Then
            ' A new row gets only the ID, name and table columns, so CONDITION, DIALOGQUERY and
            ' the manual query columns stay unset until their own save buttons run.
            SaveInfor = General_Class.Cmd_Execute("INSERT INTO Report_ConfigQuery(REPORTID,REPORTNAME,BASETABLE,MASTERTABLE)VALUES('" & SqlText(REPORTID) & "','" & SqlText(REPORTNAME) & "', '" & SqlText(LBaseTable.Text) & "','" & SqlText(LMASTERTABLE.Text) & "')")
        Else
            SaveInfor = General_Class.Cmd_Execute("UPDATE Report_ConfigQuery SET BASETABLE='" & SqlText(LBaseTable.Text) & "',MASTERTABLE='" & SqlText(LMASTERTABLE.Text) & "' WHERE  REPORTID='" & SqlText(REPORTID) & "'")
        End If

        If SaveInfor = True Then
            MsgBox("DATA STORED SUCCESSFULLY! ")
        Else
            MsgBox("ACTION FAILURE! ")
        End If
    End Sub

    ''' <summary>
    ''' Saves the free-text condition for the report. Single quotes are swapped for the character
    ''' "আ" instead of being escaped, and LOAD_CONDITION swaps them back when reading.
    ''' </summary>
    Private Sub TSCSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSCSAVE.Click
        Dim SaveInfor As Boolean
        If General_Class.SingleInteger("SELECT COUNT(*) FROM Report_ConfigQuery WHERE REPORTID='" & SqlText(REPORTID) & "'", False) = 0 Then
            ' The N prefix makes this a Unicode literal, which keeps the "আ" substitute intact in
            ' the database.
            SaveInfor = General_Class.Cmd_Execute("INSERT INTO Report_ConfigQuery(REPORTID,REPORTNAME,CONDITION)VALUES('" & SqlText(REPORTID) & "','" & SqlText(REPORTNAME) & "', N'" & LCondition.Text.ToString.Replace("'", "আ") & "' )")
        Else
            SaveInfor = General_Class.Cmd_Execute("UPDATE Report_ConfigQuery SET CONDITION=N'" & LCondition.Text.ToString.Replace("'", "আ") & "' WHERE REPORTID='" & SqlText(REPORTID) & "'")
        End If
        If SaveInfor = True Then
            MsgBox("DATA ADDED")
        End If
        If SaveInfor = False Then
            MsgBox("INVALID DATA")
        End If
    End Sub

    ''' <summary>
    ''' Reads the stored condition into LCondition and restores the single quotes that TSCSAVE_Click
    ''' replaced, so a saved "X='A'" comes back as typed.
    ''' </summary>
    Public Sub LOAD_CONDITION()
        LCondition.Text = General_Class.SingleString("SELECT CONDITION FROM Report_ConfigQuery WHERE REPORTID= '" & SqlText(REPORTID) & "'")
        LCondition.Text = LCondition.Text.Replace("আ", "'")
    End Sub

    ''' <summary>
    ''' Shared handler for the MASTER and BASE buttons; the button's Name picks the branch.
    ''' FIELDLIST receives the current table text through its Tag before it is shown, and its
    ''' LFIELDLIST items are read back after OK.
    ''' </summary>
    Private Sub MASTER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MASTER.Click, BASE.Click
        Dim SEL As String = DirectCast(sender, Button).Name

        If SEL = "BASE" Then
            FIELDLIST.Tag = LBaseTable.Text
        Else
            FIELDLIST.Tag = LMASTERTABLE.Text
        End If

             ' Nothing changes unless the dialog returns OK.
             If FIELDLIST.ShowDialog = Windows.Forms.DialogResult.OK Then
                If SEL = "BASE" Then
                    Try

                        ' Only the first item of the dialog's list is used as the base table. Any
                        ' error here, such as an empty list or an unknown table, is swallowed and
                        ' leaves the field list partly filled.
                        TTableName.Text = FIELDLIST.LFIELDLIST.Items(0).ToString
                        LBaseTable.Text = TTableName.Text
                        TFIELDNAME.Items.Clear()
                        ' TOP(0) returns no rows but keeps the column schema, so the column names
                        ' can be listed without reading data.
                        DT = General_Class.Get_Datatable("SELECT TOP(0) * FROM " & TTableName.Text)
                     For I As Integer = 0 To DT.Columns.Count - 1
                         TFIELDNAME.Items.Add(DT.Columns(I).ColumnName)
                        Next
                    Catch ex As Exception
                    End Try
                ElseIf SEL = "MASTER" Then
                    ' All four master-table combos are cleared and refilled with the same list, so
                    ' each of them can choose among every selected master table.
                    LMASTERTABLE.Text = ""
                    MTABLE.Items.Clear()
                    MTABLE1.Items.Clear()
                    MTABLE2.Items.Clear()
                    MTABLE3.Items.Clear()

                For I As Integer = 0 To FIELDLIST.LFIELDLIST.Items.Count - 1
                    ' The names are joined with a leading "+" each, then the first character is
                    ' dropped. For items A and B the text goes "+A" → "+A+B" → "A+B", the format
                    ' LOADTABLE splits on "+".
                    LMASTERTABLE.Text &= "+" & FIELDLIST.LFIELDLIST.Items(I).ToString
                    MTABLE.Items.Add(FIELDLIST.LFIELDLIST.Items(I).ToString)
                    MTABLE1.Items.Add(FIELDLIST.LFIELDLIST.Items(I).ToString)
                    MTABLE2.Items.Add(FIELDLIST.LFIELDLIST.Items(I).ToString)
                    MTABLE3.Items.Add(FIELDLIST.LFIELDLIST.Items(I).ToString)
                Next
                LMASTERTABLE.Text = LMASTERTABLE.Text.Substring(1)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Shared handler for the four master-table combos. The combo's Name decides which
    ''' RFIELD/SFIELD pair gets the selected table's column names, so MTABLE fills RFIELD and
    ''' SFIELD, MTABLE1 fills RFIELD1 and SFIELD1, and so on.
    ''' </summary>
    Private Sub MTABLE3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MTABLE.SelectedIndexChanged, MTABLE1.SelectedIndexChanged, MTABLE2.SelectedIndexChanged, MTABLE3.SelectedIndexChanged
        Dim Get_Table As New DataTable
        Get_Table = General_Class.Get_Datatable("SELECT TOP(0) * FROM " & DirectCast(sender, ComboBox).Text)

        ' A Nothing result from Get_Datatable ends the handler and leaves the field lists
        ' unchanged.
        If Get_Table Is Nothing Then Exit Sub
        Select Case DirectCast(sender, ComboBox).Name
            Case "MTABLE"
                RFIELD.Items.Clear()
                SFIELD.Items.Clear()
                For COLUMN_VALUE As Integer = 0 To Get_Table.Columns.Count - 1
                    RFIELD.Items.Add(Get_Table.Columns(COLUMN_VALUE).ColumnName)
                    SFIELD.Items.Add(Get_Table.Columns(COLUMN_VALUE).ColumnName)
                Next

            Case "MTABLE1"
                RFIELD1.Items.Clear()
                SFIELD1.Items.Clear()
                For COLUMN_VALUE As Integer = 0 To Get_Table.Columns.Count - 1
                    RFIELD1.Items.Add(Get_Table.Columns(COLUMN_VALUE).ColumnName)
                    SFIELD1.Items.Add(Get_Table.Columns(COLUMN_VALUE).ColumnName)
                Next
            Case "MTABLE2"
                RFIELD2.Items.Clear()
                SFIELD2.Items.Clear()
                For COLUMN_VALUE As Integer = 0 To Get_Table.Columns.Count - 1
                    RFIELD2.Items.Add(Get_Table.Columns(COLUMN_VALUE).ColumnName)
                    SFIELD2.Items.Add(Get_Table.Columns(COLUMN_VALUE).ColumnName)
                Next

            Case "MTABLE3"
                RFIELD3.Items.Clear()
                SFIELD3.Items.Clear()
                For COLUMN_VALUE As Integer = 0 To Get_Table.Columns.Count - 1
                    RFIELD3.Items.Add(Get_Table.Columns(COLUMN_VALUE).ColumnName)
                    SFIELD3.Items.Add(Get_Table.Columns(COLUMN_VALUE).ColumnName)
                Next
        End Select

    End Sub

    Private Sub BTNGENERATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNGENERATE.Click
        LOADDATA()
    End Sub
    ''' <summary>
    ''' Rebuilds the tree with the report name as the single root and one child per
    ''' REPORT_CONFIGREPORT row in RNO order. Each child's text is "RNO-HEADERTEXT", for example
    ''' "3-Amount", and MoveUp_Click and MoveDown_Click parse that text back.
    ''' </summary>
    Public Sub TreeLoad()
        Tree_View.Nodes.Clear()
        DT = General_Class.Get_Datatable("SELECT HEADERTEXT,RNO FROM REPORT_CONFIGREPORT WHERE  REPORTID='" & SqlText(REPORTID) & "' ORDER BY RNO")
        Tree_View.Nodes.Add(REPORTNAME)
        For I As Integer = 0 To DT.Rows.Count - 1
            Tree_View.Nodes(0).Nodes.Add(DT.Rows(I)(1) & "-" & DT.Rows(I)(0))
        Next
        Tree_View.Nodes(0).ExpandAll()
    End Sub

    ''' <summary>
    ''' On load every section of the form is filled from the database through LOADINFO before the ID
    ''' box is set.
    ''' </summary>
    Private Sub CONFIG_REPORT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LOADINFO()
        txtReportID.Text = REPORTID
    End Sub

    ''' <summary>
    ''' Runs each loader once for the current REPORTID: tree, condition, tables, dialog grid,
    ''' grouping/order, print grid and manual query settings.
    ''' </summary>
    Public Sub LOADINFO()
        TreeLoad()
        LOAD_CONDITION()
        LOADTABLE()
        LoadDialog()
        LOADGROUPORDER()
        PriGrid_Template()
        LOADMANUAL()
    End Sub
    Public Sub LOADMANUAL()
        Dim DT As New DataTable
        ' ISNULL supplies "None" and empty strings, so a report with no manual settings still gets
        ' a row and a valid CBOManual text.
        DT = General_Class.Get_Datatable("SELECT ISNULL(MANUAL,'None'),ISNULL(MANUALQUERY,''),ISNULL(LedgerQUERY,'') FROM Report_ConfigQuery WHERE REPORTID ='" & SqlText(REPORTID) & "'")
        For I As Integer = 0 To DT.Rows.Count - 1
            ' Each row overwrites the controls, so with more than one matching row the last one
            ' wins. Setmanualquery then sets the panels to match the mode just loaded.
            CBOManual.Text = (DT.Rows(I)(0))
            ManualQueryTxt.Text = DT.Rows(I)(1).Replace("আ", "'")
            Ledgerquerytxt.Text = DT.Rows(I)(2).Replace("আ", "'")
            Setmanualquery()
        Next
    End Sub
    ''' <summary>
    ''' Hides both query panels and then shows the ones for the current mode: Manual fills the area
    ''' with the manual panel, and Ledger fills it with the ledger panel.
    ''' </summary>
    Sub Setmanualquery()
        pnlLquery.Visible = False
        pnlMquery.Visible = False
        If CBOManual.Text = "Manual" Then
            pnlMquery.Visible = True
            pnlMquery.Dock = DockStyle.Fill
        ElseIf CBOManual.Text = "Ledger" Then
            pnlLquery.Visible = True
            pnlLquery.Dock = DockStyle.Fill
        ElseIf CBOManual.Text = "CUIReport" Or CBOManual.Text = "GUIReport" Then
            pnlLquery.Visible = True
            pnlLquery.Dock = DockStyle.None
            ' For CUIReport and GUIReport both panels are shown at once, splitting Panel23. With a
            ' height of 400 the ledger panel gets 200 and the manual panel gets the remaining 200.
            pnlLquery.Height = Panel23.Height / 2
            pnlMquery.Visible = True
            pnlMquery.Dock = DockStyle.None
            pnlMquery.Height = Panel23.Height - Val(pnlLquery.Height)
        End If
    End Sub
    ''' <summary>
    ''' Restores the base table, its columns and the master table lists from Report_ConfigQuery.
    ''' This is the load-side counterpart of MASTER_Click and TSDSAVE_Click.
    ''' </summary>
    Public Sub LOADTABLE()
        MTABLE.Items.Clear()
        MTABLE1.Items.Clear()
        MTABLE2.Items.Clear()
        MTABLE3.Items.Clear()

        LBaseTable.Text = General_Class.SingleString("SELECT BASETABLE FROM Report_ConfigQuery WHERE REPORTID='" & SqlText(REPORTID) & "'")

        If LBaseTable.Text <> "" Then
            TTableName.Text = LBaseTable.Text

            ' Here the column names come from INFORMATION_SCHEMA, while MASTER_Click uses a TOP(0)
            ' query for the same list.
            DT = General_Class.Get_Datatable("SELECT COLUMN_NAME FROM INFORMATION_SCHEMA .COLUMNS WHERE TABLE_NAME ='" & SqlText(TTableName.Text) & "'")
            For I As Integer = 0 To DT.Rows.Count - 1
                TFIELDNAME.Items.Add(DT.Rows(I)(0))
            Next
        End If


        LMASTERTABLE.Text = General_Class.SingleString("SELECT MASTERTABLE FROM Report_ConfigQuery WHERE REPORTID='" & SqlText(REPORTID) & "'")
        If LMASTERTABLE.Text <> "" Then
            ' A stored value such as "A+B" is split into A and B. A single name without "+" is
            ' added as it is.
            If LMASTERTABLE.Text.ToString().Contains("+") Then
                Dim STRSPLIT As String() = LMASTERTABLE.Text.ToString().Split("+")
                For I As Integer = 0 To STRSPLIT.Length - 1
                    MTABLE.Items.Add(STRSPLIT(I))
                    MTABLE1.Items.Add(STRSPLIT(I))
                    MTABLE2.Items.Add(STRSPLIT(I))
                    MTABLE3.Items.Add(STRSPLIT(I))
                Next
            Else
                MTABLE.Items.Add(LMASTERTABLE.Text)
                MTABLE1.Items.Add(LMASTERTABLE.Text)
                MTABLE2.Items.Add(LMASTERTABLE.Text)
                MTABLE3.Items.Add(LMASTERTABLE.Text)
            End If

        End If
    End Sub

    Private Sub TSNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSNew.Click
        CLEAR()
        ENABLE()

    End Sub
    ''' <summary>
    ''' Serializes the dialog grid into one string: cells are joined with the character ChrW(14) and
    ''' rows with a newline, and no separator follows the last cell or row.
    ''' </summary>
    Private Sub btnDialogsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDialogsave.Click
        Dim SaveInfor As Boolean = False

        Dim Fields As String = ""
        For R As Integer = 0 To DGrid.Rows.Count - 1
            For C As Integer = 0 To DGrid.ColumnCount - 1
                Dim CONTROLTEXT As String = ""
                If DGrid.Rows(R).Cells(C).Value IsNot Nothing Then
                    ' Column 3 is forced to a non-negative number: "-5" becomes 5, text that Val
                    ' cannot read becomes 0, and an empty cell is stored as 0 too.
                    If C = 3 Then
                        CONTROLTEXT = Math.Abs(Val(DGrid.Rows(R).Cells(C).Value))
                    Else
                        CONTROLTEXT = DGrid.Rows(R).Cells(C).Value
                    End If
                Else
                    If C = 3 Then
                        CONTROLTEXT = 0
                    End If
                End If

                If DGrid.ColumnCount - 1 = C Then
                    Fields &= CONTROLTEXT
                Else
                    Fields &= CONTROLTEXT & ChrW(14)
                End If
            Next

            If DGrid.Rows.Count - 1 = R Then
            Else
                Fields &= vbNewLine
            End If

        Next
        ' Quotes are substituted after serializing, so the replacement covers every cell value in
        ' one pass.
        Fields = Fields.Replace("'", "আ")

        If General_Class.SingleInteger("Select Count(*) From Report_ConfigQuery WHERE REPORTID='" & SqlText(REPORTID) & "'", False) = 0 Then
            SaveInfor = General_Class.Cmd_Execute("Insert Into Report_ConfigQuery (REPORTID,REPORTNAME,DIALOGQUERY)Values('" & SqlText(REPORTID) & "','" & SqlText(REPORTNAME) & "',N'" & Fields & "')")
        Else
            SaveInfor = General_Class.Cmd_Execute("Update  Report_ConfigQuery Set REPORTID='" & SqlText(REPORTID) & "',REPORTNAME='" & SqlText(REPORTNAME) & "',DIALOGQUERY=N'" & Fields & "' Where REPORTID='" & SqlText(REPORTID) & "'")
        End If
        If SaveInfor = True Then
            ' After a successful save the grid is rebuilt from the database, which shows exactly
            ' what LoadDialog parses back.
            DGrid.Rows.Clear()
            LoadDialog()
            MsgBox("Data Stored,Successfully")
        Else
            MsgBox(" Action Failed ")
        End If

    End Sub
    ''' <summary>
    ''' Builds a fixed 12-row grid: three rows "quick", "fromdate" and "todate", each with a
    ''' read-only "none" in column 1, then "textname1" to "textname9". It then overlays the stored
    ''' values onto those rows.
    ''' </summary>
    Public Sub LoadDialog()
        Dim DIALOGDATA As String
        DIALOGDATA = General_Class.SingleString("Select DIALOGQUERY From Report_ConfigQuery WHERE REPORTID='" & SqlText(REPORTID) & "'")
        ' When the report has no stored dialog, the grid is left exactly as it was.
        If DIALOGDATA Is Nothing Then Exit Sub

        DIALOGDATA = DIALOGDATA.Replace("আ", "'")
        ' Rows are split on carriage return only. Each row's cells are split on ChrW(14), matching
        ' btnDialogsave_Click.
        Dim ArrDialog As String() = DIALOGDATA.Split(ControlChars.Cr)
        DGrid.Rows.Clear()
        DGrid.Rows.Add()
        DGrid.Rows(0).Cells(0).Value = "quick"
        DGrid.Rows(0).Cells(1).Value = "none"
        DGrid.Rows(0).Cells(1).ReadOnly = True

        DGrid.Rows.Add()
        DGrid.Rows(1).Cells(0).Value = "fromdate"
        DGrid.Rows(1).Cells(1).Value = "none"
        DGrid.Rows(1).Cells(1).ReadOnly = True

        DGrid.Rows.Add()
        DGrid.Rows(2).Cells(0).Value = "todate"
        DGrid.Rows(2).Cells(1).Value = "none"
        DGrid.Rows(2).Cells(1).ReadOnly = True

        ' FIELDS 1 to 9 land in grid rows 3 to 11, for example textname1 in row 3.
        For FIELDS As Integer = 1 To 9
            DGrid.Rows.Add()
            DGrid.Rows(FIELDS + 3 - 1).Cells(0).Value = "textname" & FIELDS
        Next

        For ROWS As Integer = 0 To ArrDialog.Length - 1

            Dim ARRCELLS As String() = ArrDialog(ROWS).ToString.Split(ChrW(14))
            ' Cell 0 is skipped, so the fixed row names above always win over stored names. Row 12
            ' and beyond are ignored because the grid has only rows 0 to 11.
            For CELLS As Integer = 1 To ARRCELLS.Length - 1
                If ROWS = 12 Then Exit Sub
                If CELLS = 3 Then
                    ' Column 3 is read back through Val, which is the numeric column that the save
                    ' writes as an absolute value.
                    DGrid.Rows(ROWS).Cells(CELLS).Value = Val(ARRCELLS(CELLS))
                Else
                    DGrid.Rows(ROWS).Cells(CELLS).Value = ARRCELLS(CELLS)
                End If
            Next
        Next
    End Sub
    Private Sub BTNFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNFont.Click
        Dim FD As New FontDialog
        If FD.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The font is kept as "Name,Size,Style" text, the same format the PFont cells of the
            ' print grid use.
            Dim FontString As String = FD.Font.Name & "," & FD.Font.Size & "," & FD.Font.Style
            TFONT.Text = FontString

        End If
        BTNFont.BackColor = Color.SlateGray
    End Sub
    Private Sub BTNBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNBackColor.Click
        Dim FD As New ColorDialog

        If FD.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The chosen colour is stored as the back colour of the TBACKCOLOR control, not as
            ' text.
            TBACKCOLOR.BackColor = FD.Color
        End If
        BTNBackColor.BackColor = Color.SlateGray
    End Sub

    Private Sub BTNForeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNForeColor.Click
        Dim FD As New ColorDialog

        If FD.ShowDialog = Windows.Forms.DialogResult.OK Then
            TFORECOLOR.BackColor = FD.Color
        End If
        BTNForeColor.BackColor = Color.SlateGray
    End Sub

    ''' <summary>
    ''' Swaps the RNO of the selected tree node with that of the node above it and then reloads the
    ''' tree. For "3-Amount" above which is "2-Date", the rows end up with RNO 2 and 3 swapped.
    ''' </summary>
    Private Sub MoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveUp.Click
        Try

            Dim Inserted As Boolean = False
            ' The RNO is the text before the first "-" and the header is everything after it, so a
            ' header that itself contains "-" stays whole.
            Dim RNO1 As Integer = CInt(Tree_View.SelectedNode.Text.Split("-")(0))
            Dim HEADERTEXT1 As String = Tree_View.SelectedNode.Text.Substring(Tree_View.SelectedNode.Text.IndexOf("-"c) + 1)
            ' The row ID is looked up by header, RNO and report together, so two rows that share
            ' all three values would return only one ID.
            Dim ID1 As Integer = General_Class.SingleInteger("SELECT ID FROM REPORT_CONFIGREPORT WHERE HEADERTEXT='" & SqlText(HEADERTEXT1) & "' AND RNO='" & RNO1 & "' AND REPORTID='" & SqlText(REPORTID) & "'", False)

            ' When nothing is selected or the first child is selected, a Nothing node throws here
            ' and the Catch ends the handler without changes.
            Dim RNO2 As Integer = CInt(Tree_View.SelectedNode.PrevNode.Text.Split("-")(0))
            Dim HEADERTEXT2 As String = Tree_View.SelectedNode.PrevNode.Text.Substring(Tree_View.SelectedNode.PrevNode.Text.IndexOf("-"c) + 1)
            Dim ID2 As Integer = General_Class.SingleInteger("SELECT ID FROM REPORT_CONFIGREPORT WHERE HEADERTEXT='" & SqlText(HEADERTEXT2) & "' AND RNO='" & RNO2 & "' AND REPORTID='" & SqlText(REPORTID) & "'", False)

            Inserted = General_Class.Cmd_Execute("UPDATE REPORT_CONFIGREPORT SET RNO='" & RNO2 & "' WHERE ID='" & ID1 & "'")
            Inserted = General_Class.Cmd_Execute("UPDATE REPORT_CONFIGREPORT SET RNO='" & RNO1 & "' WHERE ID='" & ID2 & "'")

            ' Inserted holds only the result of the second update, so the tree is reloaded based
            ' on that alone.
            If Inserted = True Then TreeLoad()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Mirror of MoveUp_Click that uses NextNode, so the last child or an empty selection ends in
    ''' the Catch without changes.
    ''' </summary>
    Private Sub MoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveDown.Click
        Try

            Dim Inserted As Boolean = False
            Dim RNO1 As Integer = CInt(Tree_View.SelectedNode.Text.Split("-")(0))
            Dim HEADERTEXT1 As String = Tree_View.SelectedNode.Text.Substring(Tree_View.SelectedNode.Text.IndexOf("-"c) + 1)
            Dim ID1 As Integer = General_Class.SingleInteger("SELECT ID FROM REPORT_CONFIGREPORT WHERE HEADERTEXT='" & SqlText(HEADERTEXT1) & "' AND RNO='" & RNO1 & "' AND REPORTID='" & SqlText(REPORTID) & "'", False)

            Dim RNO2 As Integer = CInt(Tree_View.SelectedNode.NextNode.Text.Split("-")(0))
            Dim HEADERTEXT2 As String = Tree_View.SelectedNode.NextNode.Text.Substring(Tree_View.SelectedNode.NextNode.Text.IndexOf("-"c) + 1)
            Dim ID2 As Integer = General_Class.SingleInteger("SELECT ID FROM REPORT_CONFIGREPORT WHERE HEADERTEXT='" & SqlText(HEADERTEXT2) & "' AND RNO='" & RNO2 & "' AND REPORTID='" & SqlText(REPORTID) & "'", False)

            Inserted = General_Class.Cmd_Execute("UPDATE REPORT_CONFIGREPORT SET RNO='" & RNO2 & "' WHERE ID='" & ID1 & "'")
            Inserted = General_Class.Cmd_Execute("UPDATE REPORT_CONFIGREPORT SET RNO='" & RNO1 & "' WHERE ID='" & ID2 & "'")

            If Inserted = True Then TreeLoad()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTNGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNGet.Click
        TTableName.Text = LBaseTable.Text
    End Sub
End Class
