' Keeps report definitions, stored as rows keyed by REPORTID across six tables, and shows them as
' a tree so one report at a time can be copied, deleted, exported or imported. LOADTREE builds the
' tree from Menu_Settings. Selecting a node stores its Tag in REPORTID, which every button handler
' then uses as its source or target. A copy re-inserts the report's rows under a new ID from
' Sub_Last_ID or Co_Last_ID. Export writes the rows to an XML file, and import turns each file
' table into INSERT text through GetQuery and runs it with the ID and name filled in. DeleteReport
' removes the rows again when a copy or import fails.
Imports System.IO
Imports System.Xml

Public Class MANAGE_REPORT
    Dim STRURL As String = ""
    ''' <summary>
    ''' The six tables that copy, delete and export touch; import turns a table from the file into
    ''' SQL only when its name is in this list.
    ''' </summary>
    Private Shared ReadOnly REPORT_TABLES() As String = {"Menu_Settings", "Report_ConfigCondition", "Report_ConfigQuery", "Report_ConfigDialog", "Report_ConfigPrint", "Report_ConfigReport"}
    ''' <summary>
    ''' Sets the Cancel result before closing, so a caller waiting on ShowDialog receives Cancel.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) 
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Deletes the selected report from all six tables, but only after the password dialog returns
    ''' OK with text equal to the ReportDeletePassword setting; a wrong password does nothing and
    ''' shows no message.
    ''' </summary>
    Private Sub BTN_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DELETE.Click
        Dim Mstatus As Boolean
        If PASSWORDFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If PASSWORDFORM.TextBox1.Text = My.Settings.ReportDeletePassword Then
                ' Mstatus holds the outcome of DeleteReport's last DELETE, the one on
                ' Report_ConfigReport. The tree is not rebuilt here, so the node stays visible
                ' until Load is clicked.
                Mstatus = DeleteReport(REPORTID)
                If Mstatus = True Then
                    MsgBox("Deleted Successfully", MsgBoxStyle.Information)
                Else
                    MsgBox("Deleted Failed", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the tree once when the form opens.
    ''' </summary>
    Private Sub USER_RIGHTS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LOADTREE()
    End Sub
    ''' <summary>
    ''' Receives every node in the order it is created.
    ''' </summary>
    Dim ALTree As ArrayList
    ''' <summary>
    ''' Holds the REPORTID of every node already placed in the tree, so a row can tell whether its
    ''' parent is there to attach to.
    ''' </summary>
    Dim ATS As ArrayList
    ''' <summary>
    ''' Rebuilds the tree from scratch. The parent of an ID is the ID with its last "_" segment
    ''' removed, so "A_B_C" goes under "A_B".
    ''' </summary>
    Sub LOADTREE()
        ATS = New ArrayList
        Dim MnuCmD As DataTable
        Me.TreeView1.Nodes.Clear()
        ALTree = New ArrayList
        ' IDs are read shortest first, one length per query, so a parent, being strictly shorter,
        ' is always placed before its children. IDs longer than 200 characters are never loaded.
        For J As Integer = 1 To 200
            MnuCmD = New DataTable
            ' Only rows with VISIBLITY 'True' are shown, and a hidden row also removes the place
            ' where its children would attach.
            MnuCmD = Get_Datatable("SELECT ID,REPORTID,HEADERTEXT,CLICK FROM MENU_SETTINGS WHERE LEN(REPORTID)= " & J & " And VISIBLITY='True' ORDER BY REPORTID")
            For I As Integer = 0 To MnuCmD.Rows.Count - 1
                Dim FNode As String = MnuCmD.Rows(I).Item("REPORTID")
                Dim SPFNode() As String = FNode.Split("_")


                ' For "A_B_C", SPFNode is {"A","B","C"}; the length is 5 - 1 - 1 = 3, giving
                ' "A_B".
                Dim PFNODE As String = FNode.Substring(0, FNode.Length - SPFNode(SPFNode.Length - 1).Length - 1)
                Dim NOde As New TreeNode
                NOde.Name = FNode
                NOde.Text = MnuCmD.Rows(I).Item("HEADERTEXT")
                ' The Tag carries the REPORTID that AfterSelect copies into REPORTID.
                NOde.Tag = MnuCmD.Rows(I).Item("REPORTID")
                If ATS.Contains(PFNODE) = True Then
                    ' SPFNode.Length - 2 is the number of levels the parent sits below its root.
                    ' For "A_B_C" it is 1, so the parent is the root "A_B". Each branch walks down
                    ' by Name through every longer prefix, so the first two segments must form a
                    ' root node. A parent placed higher than its ID says, because an ID above it is
                    ' hidden, is found by name instead.
                    Dim PARENT As TreeNode = TreeView1.Nodes.Find(PFNODE, True).FirstOrDefault
                    ' For "A_B_C_D" the parent "A_B_C" should sit at level 1. Length - 3 is 1, so
                    ' the node found by Find is used only when it sits at level 0.
                    If PARENT IsNot Nothing AndAlso PARENT.Level < SPFNode.Length - 3 Then
                        PARENT.Nodes.Add(NOde)
                    ElseIf SPFNode.Length - 2 = 1 Then
                        TreeView1.Nodes.Item(PFNODE).Nodes.Add(NOde)
                    ElseIf SPFNode.Length - 2 = 2 Then
                        TreeView1.Nodes.Item(SPFNode(0) & "_" & SPFNode(1)).Nodes.Item(PFNODE).Nodes.Add(NOde)
                    ElseIf SPFNode.Length - 2 = 3 Then
                        TreeView1.Nodes.Item(SPFNode(0) & "_" & SPFNode(1)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2)).Nodes.Item(PFNODE).Nodes.Add(NOde)
                    ElseIf SPFNode.Length - 2 = 4 Then
                        TreeView1.Nodes.Item(SPFNode(0) & "_" & SPFNode(1)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3)).Nodes.Item(PFNODE).Nodes.Add(NOde)
                    ElseIf SPFNode.Length - 2 = 5 Then
                        TreeView1.Nodes.Item(SPFNode(0) & "_" & SPFNode(1)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4)).Nodes.Item(PFNODE).Nodes.Add(NOde)
                    ElseIf SPFNode.Length - 2 = 6 Then
                        TreeView1.Nodes.Item(SPFNode(0) & "_" & SPFNode(1)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5)).Nodes.Item(PFNODE).Nodes.Add(NOde)
                    ElseIf SPFNode.Length - 2 = 7 Then
                        TreeView1.Nodes.Item(SPFNode(0) & "_" & SPFNode(1)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5) & "_" & SPFNode(6)).Nodes.Item(PFNODE).Nodes.Add(NOde)
                    ElseIf SPFNode.Length - 2 = 8 Then
                        TreeView1.Nodes.Item(SPFNode(0) & "_" & SPFNode(1)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5) & "_" & SPFNode(6)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5) & "_" & SPFNode(6) & "_" & SPFNode(7)).Nodes.Item(PFNODE).Nodes.Add(NOde)
                    ElseIf SPFNode.Length - 2 = 9 Then
                        TreeView1.Nodes.Item(SPFNode(0) & "_" & SPFNode(1)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5) & "_" & SPFNode(6)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5) & "_" & SPFNode(6) & "_" & SPFNode(7)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5) & "_" & SPFNode(6) & "_" & SPFNode(7) & "_" & SPFNode(8)).Nodes.Item(PFNODE).Nodes.Add(NOde)
                    ElseIf SPFNode.Length - 2 = 10 Then
                        TreeView1.Nodes.Item(SPFNode(0) & "_" & SPFNode(1)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5) & "_" & SPFNode(6)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5) & "_" & SPFNode(6) & "_" & SPFNode(7)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5) & "_" & SPFNode(6) & "_" & SPFNode(7) & "_" & SPFNode(8)).Nodes.Item(SPFNode(0) & "_" & SPFNode(1) & "_" & SPFNode(2) & "_" & SPFNode(3) & "_" & SPFNode(4) & "_" & SPFNode(5) & "_" & SPFNode(6) & "_" & SPFNode(7) & "_" & SPFNode(8) & "_" & SPFNode(9)).Nodes.Item(PFNODE).Nodes.Add(NOde)
                    End If
                    ' Recorded so that this node's own children can find it.
                    ATS.Add(FNode)
                Else
                    ' The parent has not been placed, either because the ID is top-level or
                    ' because its parent is hidden or missing, so the node becomes a root.
                    TreeView1.Nodes.Add(NOde)
                    ATS.Add(FNode)
                End If

                ALTree.Add(NOde)

            Next
        Next

    End Sub

    ''' <summary>
    ''' Copy stores nothing and only enables Paste. Any new selection runs DISABLE, which turns
    ''' Paste off again, and ENABLE never turns it on. Paste therefore always acts on the node that
    ''' was selected when Copy was clicked.
    ''' </summary>
    Private Sub BTN_LOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_COPY.Click
        BTN_PASTE.Enabled = True
        BTN_COPY.Enabled = False
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        DISABLE()
        ' Copy, export and delete are offered only for leaf nodes, so a node with children can't
        ' be deleted or copied as a whole.
        If TreeView1.SelectedNode.Nodes.Count = 0 Then
            ENABLE()
        End If
        ' Import is allowed under any node, because the selected ID is only the base for the new
        ' ID.
        BTN_IMPORT.Enabled = True
        REPORTID = TreeView1.SelectedNode.Tag
    End Sub
    ''' <summary>
    ''' Unlike DISABLE, this leaves Paste alone; only the Copy button enables it.
    ''' </summary>
    Public Sub ENABLE()
        BTN_COPY.Enabled = True
        BTN_IMPORT.Enabled = True
        BTN_EXPORT.Enabled = True
        BTN_DELETE.Enabled = True
    End Sub
    Public Sub DISABLE()
        BTN_COPY.Enabled = False
        BTN_PASTE.Enabled = False
        BTN_IMPORT.Enabled = False
        BTN_EXPORT.Enabled = False
        BTN_DELETE.Enabled = False
    End Sub
    ''' <summary>
    ''' The selected report's ID. Delete, export, paste and import all read it, and it keeps its
    ''' value when the tree is reloaded.
    ''' </summary>
    Dim REPORTID As String = ""
    Private Sub BTN_PASTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_PASTE.Click
        Paste_Report(REPORTID)
    End Sub
    ''' <summary>
    ''' Copies the report into a new ID chosen from the dialog. "SubOridianate" makes a child of the
    ''' source and "Coordinate" makes a sibling. Any other type, and an empty name, copy nothing.
    ''' </summary>
    Sub Paste_Report(ByVal ReportID As String)
        Dim NewReportID As String = ""
        If MANGAREPORT_DIALOG.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim New_ReportName As String = MANGAREPORT_DIALOG.ReportName.Text
            Dim New_Reporttype As String = MANGAREPORT_DIALOG.ReportType
            If New_ReportName = "" Then
                MsgBox("Process Aborted")
                Exit Sub
            End If
            If New_Reporttype = "SubOridianate" Then
                NewReportID = Sub_Last_ID(ReportID)
                Create_Report(ReportID, NewReportID, New_ReportName)
            ElseIf New_Reporttype = "Coordinate" Then
                NewReportID = Co_Last_ID(ReportID)
                Create_Report(ReportID, NewReportID, New_ReportName)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies every row of ReportID in the six tables to New_ReportID through INSERT ... SELECT,
    ''' stopping at the first insert that fails.
    ''' </summary>
    Function Create_Report(ByVal ReportID As String, ByVal New_ReportID As String, ByVal New_ReportName As String) As Boolean
        Dim result As Boolean
        Dim executed As Boolean = False
        ' Only Menu_Settings gets the new name, as HEADERTEXT, with single quotes doubled; the
        ' other tables keep the source's REPORTNAME.
        executed = Cmd_Execute("INSERT INTO Menu_Settings(REPORTID,REPORTNAME,HEADERTEXT,CLICK,VISIBLITY) SELECT '" & New_ReportID & "',REPORTNAME,'" & Replace(New_ReportName, "'", "''") & "',CLICK,VISIBLITY FROM Menu_Settings Where ReportID='" & ReportID & "'")
        If executed = False Then
            GoTo ErrHand
        End If
        executed = Cmd_Execute("INSERT INTO Report_ConfigCondition(REPORTID,REPORTNAME,OP1,GATE,OP2,FUN,OP3,FUNORG1,TABLES,FIELDS,FUNORG2,OP,VALUE,CL1,CL2,CL3) SELECT '" & New_ReportID & "',REPORTNAME,OP1,GATE,OP2,FUN,OP3,FUNORG1,TABLES,FIELDS,FUNORG2,OP,VALUE,CL1,CL2,CL3 FROM Report_ConfigCondition  Where ReportID='" & ReportID & "'")
        If executed = False Then
            GoTo ErrHand
        End If
        executed = Cmd_Execute("INSERT INTO Report_ConfigQuery(REPORTID,REPORTNAME,BASETABLE,MASTERTABLE,QUERY,CONDITION,SHOWDIALOG) SELECT '" & New_ReportID & "',REPORTNAME,BASETABLE,MASTERTABLE,QUERY,CONDITION,SHOWDIALOG FROM Report_ConfigQuery  Where ReportID='" & ReportID & "'")
        If executed = False Then
            GoTo ErrHand
        End If

        executed = Cmd_Execute("INSERT INTO Report_ConfigDialog(REPORTID,REPORTNAME,FTTDIALOG,FTTTABLENAME,FTTFIELDNAME,FTTFIELDLIST,FTTCONDITION,FTTFILTER,FTDIALOG,AGEDIALOG) SELECT '" & New_ReportID & "',REPORTNAME,FTTDIALOG,FTTTABLENAME,FTTFIELDNAME,FTTFIELDLIST,FTTCONDITION,FTTFILTER,FTDIALOG,AGEDIALOG FROM Report_ConfigDialog  Where ReportID='" & ReportID & "'")
        If executed = False Then
            GoTo ErrHand
        End If
        executed = Cmd_Execute("INSERT INTO Report_ConfigPrint(ReportID,ReportName,POrder,PHeaderText,PFont,PAlign,PHeight,PDisplay,PShowIn)SELECT '" & New_ReportID & "',REPORTNAME,POrder,PHeaderText,PFont,PAlign,PHeight,PDisplay,PShowIn FROM Report_ConfigPrint  Where ReportID='" & ReportID & "'")
        If executed = False Then
            GoTo ErrHand
        End If
        executed = Cmd_Execute("INSERT INTO Report_ConfigReport(REPORTID,REPORTNAME,RNo,HeaderText,TableName,FieldName,MTable,RField,SField,MTable1,RField1,SField1,MTable2,RField2,SField2,MTable3,RField3,SField3,Aggregate,GroupBy,OrderBy,Prefix,Suffix,Total,Hide,Wrap,Replacechar,ColumnType,NoOfDecimal,DateFormat,FooderText,Formula,FormulaType,FormulaExpression,Font,BackColor,ForeColor,Align,Width,RepairTotal) SELECT '" & New_ReportID & "',REPORTNAME,RNo,HeaderText,TableName,FieldName,MTable,RField,SField,MTable1,RField1,SField1,MTable2,RField2,SField2,MTable3,RField3,SField3,Aggregate,GroupBy,OrderBy,Prefix,Suffix,Total,Hide,Wrap,Replacechar,ColumnType,NoOfDecimal,DateFormat,FooderText,Formula,FormulaType,FormulaExpression,Font,BackColor,ForeColor,Align,Width,RepairTotal From Report_ConfigReport Where ReportID='" & ReportID & "'")
        If executed = False Then
            GoTo ErrHand
        End If
' Reached both by GoTo on a failure and by falling through after the last insert, so executed
' decides the outcome.
ErrHand:
        If executed = True Then
            MsgBox("Report Created Successfully")
            result = True
        ElseIf executed = False Then
            MsgBox("Report Created Failed")
            ' Removes whatever rows were already inserted under the new ID, so a partial copy does
            ' not remain.
            DeleteReport(New_ReportID)
            result = False
        Else

        End If
        Return result
    End Function
    ''' <summary>
    ''' Deletes the ID's rows from the six tables in turn. Each result overwrites Status, so the
    ''' return value is that of the Report_ConfigReport delete alone.
    ''' </summary>
    Function DeleteReport(ByVal New_ReportID As Object) As Boolean
        Dim Status As Boolean = False
        Status = Cmd_Execute("Delete FROM Menu_Settings Where ReportID='" & New_ReportID & "'")
        Status = Cmd_Execute("Delete FROM Report_ConfigCondition  Where ReportID='" & New_ReportID & "'")
        Status = Cmd_Execute("Delete FROM Report_ConfigQuery  Where ReportID='" & New_ReportID & "'")
        Status = Cmd_Execute("Delete FROM Report_ConfigDialog Where ReportID='" & New_ReportID & "'")
        Status = Cmd_Execute("Delete FROM Report_ConfigPrint  Where ReportID='" & New_ReportID & "'")
        Status = Cmd_Execute("Delete From Report_ConfigReport Where ReportID='" & New_ReportID & "'")
        Return Status
    End Function
    ''' <summary>
    ''' Returns the first child ID StrID_K, for K from 1 to 100, that no Menu_Settings row uses.
    ''' With "A_B_1" and "A_B_2" taken, "A_B" gives "A_B_3".
    ''' </summary>
    Function Sub_Last_ID(ByVal StrID As String) As String
        Dim NewReportId As String = ""
        Dim RepID As Integer
        For K As Integer = 1 To 100
            NewReportId = StrID & "_" & K
            ' Only Menu_Settings is checked for the ID; the other five tables are not consulted.
            RepID = SingleInteger("SELECT Count(*) FROM Menu_Settings Where ReportID='" & NewReportId & "'", False)
            If RepID = 0 Then
                Return NewReportId
            End If
        Next
        ' When all hundred are taken, the last candidate, StrID_100, is returned even though it is
        ' in use.
        Return NewReportId
    End Function
    ''' <summary>
    ''' Drops the last segment and then numbers like Sub_Last_ID. "A_B_C" builds "_A_B" in the loop,
    ''' Substring(1) makes it "A_B", and the result is the first free ID of "A_B_1", "A_B_2" and so
    ''' on, not the one after "C".
    ''' </summary>
    Function Co_Last_ID(ByVal StrID As String) As String
        Dim Strrr() As String = StrID.Split("_")
        Dim NewReportId As String = ""
        Dim RepID As Integer
        StrID = ""
        For I As Integer = 0 To Strrr.Length - 2
            StrID = StrID & "_" & Strrr(I)
        Next
        StrID = StrID.Substring(1)
        For K As Integer = 1 To 100
            NewReportId = StrID & "_" & K
            RepID = SingleInteger("SELECT Count(*) FROM Menu_Settings Where ReportID='" & NewReportId & "'", False)
            If RepID = 0 Then
                Return NewReportId
            End If
        Next
        Return NewReportId
    End Function
    ''' <summary>
    ''' Writes the selected report's rows from the six tables into one XML file. Each DataTable is
    ''' renamed after its source table so that import can match it against REPORT_TABLES.
    ''' </summary>
    Private Sub BTN_EXPORT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_EXPORT.Click
        Dim Dtt As New DataTable
        Dim DS As New DataSet
        Dim SaveDialog As New SaveFileDialog
        Dim FILE_NAME As String = ""
        If SaveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FILE_NAME = SaveDialog.FileName
        Else
            MsgBox("Export Aborted", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dtt = Get_Datatable("Select REPORTID,REPORTNAME,HEADERTEXT,CLICK,VISIBLITY FROM Menu_Settings Where ReportID='" & REPORTID & "'")
        Dtt.TableName = "Menu_Settings"
        DS.Merge(Dtt)
        ' In the five free-text columns, the character in Replace is written out as the token
        ' "#@~@#". GetQuery turns that token back into the character on import.
        Dtt = Get_Datatable("SELECT REPORTID,REPORTNAME,OP1,GATE,OP2,FUN,OP3,FUNORG1,TABLES,FIELDS,FUNORG2,OP,Replace(VALUE,N'আ','#@~@#') As VALUE,CL1,CL2,CL3 FROM Report_ConfigCondition  Where ReportID='" & REPORTID & "'")
        Dtt.TableName = "Report_ConfigCondition"
        DS.Merge(Dtt)
        ' QUERY is converted to nvarchar(4000) before Replace, so at most 4000 characters of it
        ' reach the file.
        Dtt = Get_Datatable("SELECT REPORTID,REPORTNAME,BASETABLE,MASTERTABLE,Replace(Convert(nvarchar(4000),QUERY),N'আ','#@~@#') As QUERY,CONDITION,SHOWDIALOG FROM Report_ConfigQuery  Where ReportID='" & REPORTID & "'")
        Dtt.TableName = "Report_ConfigQuery"
        DS.Merge(Dtt)
        Dtt = Get_Datatable("SELECT REPORTID,REPORTNAME,FTTDIALOG,FTTTABLENAME,FTTFIELDNAME,Replace(FTTFIELDLIST,N'আ','#@~@#') As FTTFIELDLIST,Replace(FTTCONDITION,N'আ','#@~@#') As FTTCONDITION,FTTFILTER,FTDIALOG,AGEDIALOG FROM Report_ConfigDialog  Where ReportID='" & REPORTID & "'")
        Dtt.TableName = "Report_ConfigDialog"
        DS.Merge(Dtt)
        Dtt = Get_Datatable("SELECT REPORTID,REPORTNAME,POrder,PHeaderText,PFont,PAlign,PHeight,PDisplay,PShowIn FROM Report_ConfigPrint  Where ReportID='" & REPORTID & "'")
        Dtt.TableName = "Report_ConfigPrint"
        DS.Merge(Dtt)
        Dtt = Get_Datatable("SELECT REPORTID,REPORTNAME,RNo,HeaderText,TableName,FieldName,MTable,RField,SField,MTable1,RField1,SField1,MTable2,RField2,SField2,MTable3,RField3,SField3,Aggregate,GroupBy,OrderBy,Prefix,Suffix,Total,Hide,Wrap,Replacechar,ColumnType,NoOfDecimal,DateFormat,FooderText,Formula,FormulaType,Replace(FormulaExpression,N'আ','#@~@#') As FormulaExpression,Font,BackColor,ForeColor,Align,Width,RepairTotal From Report_ConfigReport Where ReportID='" & REPORTID & "'")
        Dtt.TableName = "Report_ConfigReport"
        DS.Merge(Dtt)
        ' WriteXml without a schema writes one element per row, named after its table. A NULL cell
        ' is left out of its row, which is how it comes back as DBNull on import.
        DS.WriteXml(FILE_NAME)
        MsgBox("Export Successfully", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Reads an exported file and prepares one batch of INSERT statements per recognised table,
    ''' then hands them to Import_Report with the selected ID.
    ''' </summary>
    Private Sub BTN_IMPORT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_IMPORT.Click
        Dim DS As New DataSet
        Dim OPENDIALOG As New OpenFileDialog
        Dim FILE_NAME As String = ""
        If OPENDIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
            FILE_NAME = OPENDIALOG.FileName
        Else
            MsgBox("Export Aborted", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim READER As XmlReader = XmlReader.Create(FILE_NAME, New XmlReaderSettings())
        ' Without a schema, ReadXml infers the tables and columns from the element names, and
        ' every value comes back as a string.
        DS.ReadXml(READER)
        Dim ALQuery As New ArrayList
        For J As Integer = 0 To DS.Tables.Count - 1
            ' Tables with any other name are skipped, so the file can't direct inserts into other
            ' tables.
            If Array.IndexOf(REPORT_TABLES, DS.Tables(J).TableName) >= 0 Then
                ALQuery.Add(GetQuery(DS.Tables(J)))
            End If
        Next
        Import_Report(REPORTID, ALQuery)
    End Sub
    ''' <summary>
    ''' Runs the prepared INSERT text under an ID that depends on the dialog's type: a child or
    ''' sibling of ReportID, or ReportID itself for "Replace".
    ''' </summary>
    Sub Import_Report(ByVal ReportID As String, ByVal QueryList As ArrayList)
        Dim NewReportID As String = ""
        If MANGAREPORT_DIALOG.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim New_ReportName As String = MANGAREPORT_DIALOG.ReportName.Text
            Dim New_Reporttype As String = MANGAREPORT_DIALOG.ReportType
            If New_ReportName = "" Then
                MsgBox("Process Aborted")
                Exit Sub
            End If
            Dim Status As Boolean = True
            If New_Reporttype = "SubOridianate" Then
                NewReportID = Sub_Last_ID(ReportID)
            ElseIf New_Reporttype = "Coordinate" Then
                NewReportID = Co_Last_ID(ReportID)
            ElseIf New_Reporttype = "Replace" Then
                ' Replace deletes the existing report first, in a transaction: if a later insert
                ' fails, it is rolled back below and the old report stays.
                NewReportID = ReportID
                Cmd_Execute("BEGIN TRANSACTION")
                DeleteReport(ReportID)
            End If
            ' Any other type leaves the database untouched.
            If New_Reporttype = "SubOridianate" Or New_Reporttype = "Coordinate" Or New_Reporttype = "Replace" Then
                For M As Integer = 0 To QueryList.Count - 1
                    ' The placeholders GetQuery wrote are filled in here: the chosen ID, and the
                    ' name with its single quotes doubled because it lands inside an N'...'
                    ' literal.
                    Dim Query As String = QueryList.Item(M).ToString.Replace("#reportid#", NewReportID).Replace("#reportname#", Replace(New_ReportName, "'", "''"))
                    Status = Cmd_Execute(Query)
                    If Status = False Then
                        ' Clears the rows already inserted under the new ID. For "Replace" this
                        ' runs inside the open transaction, before the rollback.
                        DeleteReport(NewReportID)
                        Exit For
                    End If
                Next
                If New_Reporttype = "Replace" Then Cmd_Execute(If(Status, "COMMIT TRANSACTION", "ROLLBACK TRANSACTION"))
                ' A failure shows no message here.
                If Status = True Then
                    MsgBox("Report Created Sucessfully")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Set by GetQuery to the REPORTID read from the most recent row that has one.
    ''' </summary>
    Dim Cur_ReportID As String = ""
    ''' <summary>
    ''' Builds one INSERT per row, with every value but NULL as a quoted string. REPORTID becomes
    ''' "#reportid#" in every table, and HEADERTEXT becomes "#reportname#" only in Menu_Settings.
    ''' </summary>
    Function GetQuery(ByVal Table As DataTable) As String
        Dim query As String = ""
        For L As Integer = 0 To Table.Rows.Count - 1
            Dim FIELD As String = ""
            Dim VALUE As String = ""
            For M As Integer = 0 To Table.Columns.Count - 1
                Dim FN As String = Table.Columns(M).ColumnName
                FIELD += "," & QuoteName(FN)
                ' A cell left out of its row in the file (NULL when exported) is inserted as NULL.
                If IsDBNull(Table.Rows(L).Item(M)) Then VALUE += ",NULL" : Continue For
                ' The cell is converted to String, the type ReadXml gave it.
                Dim Val As String = Table.Rows(L).Item(M)
                If FN.ToLower = "reportid" Then
                    Cur_ReportID = Val
                End If
                If Table.TableName = "Menu_Settings" Then
                    If FN.ToLower = "headertext" Then
                        Val = "#reportname#"
                    End If
                End If
                If FN.ToLower = "reportid" Then
                    Val = "#" & FN.ToLower & "#"
                End If
                ' These names are compared case-sensitively, unlike "reportid"; they match the
                ' column aliases that export writes.
                If FN = "VALUE" Or FN = "QUERY" Or FN = "FTTFIELDLIST" Or FN = "FTTCONDITION" Or FN = "FormulaExpression" Then
                    Val = Replace(Val, "#@~@#", "আ")
                End If
                ' The N prefix keeps the value Unicode, and doubled quotes keep it inside the
                ' literal.
                VALUE += ",N'" & Replace(Val, "'", "''") & "'"
            Next
            ' A Menu_Settings row becomes Insert Into
            ' [Menu_Settings]([REPORTID],...,[HEADERTEXT],...)
            ' Values(N'#reportid#',...,N'#reportname#',...). The lines are joined by CRLF, so one
            ' table yields a single string that Cmd_Execute runs as one batch.
            query += "Insert Into " & QuoteName(Table.TableName) & "(" & FIELD.Substring(1) & ") Values(" & VALUE.Substring(1) & ")" & vbCrLf
        Next
        Return query
    End Function

    ''' <summary>
    ''' Brackets a name and doubles any "]" in it, so "a]b" becomes "[a]]b]" and stays a single
    ''' identifier.
    ''' </summary>
    Private Shared Function QuoteName(ByVal Name As String) As String
        Return "[" & Name.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Clears and rebuilds the tree, so reports that were copied, imported or deleted show up
    ''' without reopening the form.
    ''' </summary>
    Private Sub BTN_LOAD_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_LOAD.Click
        LOADTREE()
    End Sub

End Class
