Partial Public Class GENERATE_REPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever a field choice changes and resets the column style controls to defaults suited
    ''' to the field's SQL data type. The table and field used are from the highest-numbered master
    ''' table combo that has text, falling back to the base table, and this does not depend on which
    ''' control raised the event.
    ''' </summary>
    Private Sub SFIELD_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SFIELD.TextChanged, SFIELD3.TextChanged, SFIELD2.TextChanged, SFIELD1.TextChanged, TFIELDNAME.TextChanged, SFIELD.SelectedValueChanged, SFIELD1.SelectedValueChanged, SFIELD3.SelectedValueChanged, SFIELD2.SelectedValueChanged, TFIELDNAME.SelectedValueChanged
        'Code used for set style for configuration columns
        Dim TYPE As String = ""
        If MTABLE3.Text <> "" Then
            TYPE = General_Class.SingleString("select DATA_TYPE from INFORMATION_SCHEMA .COLUMNS WHERE COLUMN_NAME='" & Replace(SFIELD3.Text, "'", "''") & "' AND TABLE_NAME='" & Replace(MTABLE3.Text, "'", "''") & "'")
        ElseIf MTABLE2.Text <> "" Then
            TYPE = General_Class.SingleString("select DATA_TYPE from INFORMATION_SCHEMA .COLUMNS WHERE COLUMN_NAME='" & Replace(SFIELD2.Text, "'", "''") & "' AND TABLE_NAME='" & Replace(MTABLE2.Text, "'", "''") & "'")
        ElseIf MTABLE1.Text <> "" Then
            TYPE = General_Class.SingleString("select DATA_TYPE from INFORMATION_SCHEMA .COLUMNS WHERE COLUMN_NAME='" & Replace(SFIELD1.Text, "'", "''") & "' AND TABLE_NAME='" & Replace(MTABLE1.Text, "'", "''") & "'")
        ElseIf MTABLE.Text <> "" Then
            TYPE = General_Class.SingleString("select DATA_TYPE from INFORMATION_SCHEMA .COLUMNS WHERE COLUMN_NAME='" & Replace(SFIELD.Text, "'", "''") & "' AND TABLE_NAME='" & Replace(MTABLE.Text, "'", "''") & "'")
        ElseIf TTableName.Text <> "" Then
            TYPE = General_Class.SingleString("select DATA_TYPE from INFORMATION_SCHEMA .COLUMNS WHERE COLUMN_NAME='" & Replace(TFIELDNAME.Text, "'", "''") & "' AND TABLE_NAME='" & Replace(TTableName.Text, "'", "''") & "'")
        End If
        ' While COLTYPECHANGE is True, TCOLUMNTYPE_SelectedIndexChanged does nothing, so these
        ' programmatic index changes do not run its own defaults.
        COLTYPECHANGE = True
        ' Defaults first: every control is shown, width is 80 and total is off. The type branches
        ' below then override part of this.
        TCOLUMNTYPE.SelectedIndex = 0 : TDATEFORMAT.SelectedIndex = 3 : TNOOFDECIMAL.Text = "" : TALIGN.SelectedIndex = 0
        TCOLUMNTYPE.Visible = True : TDATEFORMAT.Visible = True : TNOOFDECIMAL.Visible = True : TALIGN.Visible = True
        TBACKCOLOR.BackColor = Color.White : TFORECOLOR.BackColor = Color.Black : TWidth.Text = 80 : CKTOTAL.Checked = False

        ' When no type is found, for example because no field is chosen, it gets the same settings
        ' as a date.
        If TYPE Is Nothing Then
            TCOLUMNTYPE.SelectedIndex = 2 : TDATEFORMAT.SelectedIndex = 3 : TALIGN.SelectedIndex = 1 : TNOOFDECIMAL.Visible = False
        ElseIf TYPE.Contains("date") Then
            TCOLUMNTYPE.SelectedIndex = 2 : TDATEFORMAT.SelectedIndex = 3 : TALIGN.SelectedIndex = 1 : TNOOFDECIMAL.Visible = False
        ElseIf TYPE.Contains("time") Then
            TCOLUMNTYPE.SelectedIndex = 2 : TDATEFORMAT.SelectedIndex = 7 : TALIGN.SelectedIndex = 1 : TNOOFDECIMAL.Visible = False
        ElseIf TYPE.Contains("int") Or TYPE.Contains("decimal") Or TYPE.Contains("numeric") Or TYPE.Contains("float") Or TYPE.Contains("money") Then
            TCOLUMNTYPE.SelectedIndex = 1 : TNOOFDECIMAL.Text = 2 : TALIGN.SelectedIndex = 2 : TDATEFORMAT.Visible = False
            CKTOTAL.Checked = True
        Else
            TCOLUMNTYPE.SelectedIndex = 0 : TALIGN.SelectedIndex = 1 : TNOOFDECIMAL.Visible = False : TDATEFORMAT.Visible = False
        End If
        COLTYPECHANGE = False
    End Sub

    ''' <summary>
    ''' Applies the same defaults as the type lookup when the user changes the column type by hand.
    ''' Setting SelectedIndex inside this handler can raise it again, but each branch sets the index
    ''' that already matches its own text.
    ''' </summary>
    Private Sub TCOLUMNTYPE_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TCOLUMNTYPE.SelectedIndexChanged
        If COLTYPECHANGE = False Then
            TCOLUMNTYPE.Visible = True : TDATEFORMAT.Visible = True : TNOOFDECIMAL.Visible = True
            If TCOLUMNTYPE.Text = "DATE" Then
                TCOLUMNTYPE.SelectedIndex = 2 : TDATEFORMAT.SelectedIndex = 3 : TALIGN.SelectedIndex = 1 : TNOOFDECIMAL.Visible = False
            ElseIf TCOLUMNTYPE.Text = "NUMBER" Then
                TCOLUMNTYPE.SelectedIndex = 1 : TNOOFDECIMAL.Text = 2 : TALIGN.SelectedIndex = 2 : TDATEFORMAT.Visible = False
                ' In edit mode the total checkbox is left as the user or loaded setting had it.
                If Not EDIT Then
                    CKTOTAL.Checked = True
                End If
            Else
                TCOLUMNTYPE.SelectedIndex = 0 : TALIGN.SelectedIndex = 1 : TNOOFDECIMAL.Visible = False : TDATEFORMAT.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the print grid's column widths to GridAdjustment, keyed by grid name and column name.
    ''' It inserts every column when the grid has no rows yet, and updates them otherwise.
    ''' </summary>
    Private Sub BTN_PrintGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_PrintGrid.Click
        Dim chk As Boolean = False
        'Saving gridvalues to GridAdjustment Table
        If General_Class.SingleInteger("Select Count(*) From GridAdjustment Where GridName='" & PRINTGRID.Name & "'", False) = 0 Then
            For I As Integer = 0 To PRINTGRID.ColumnCount - 1
                ' Cmd_Execute runs first in each iteration, so every statement executes. chk stays
                ' True only when every one succeeded, and with zero columns it stays False.
                chk = General_Class.Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width)Values('" & PRINTGRID.Name & "','" & PRINTGRID.Columns(I).Name & "','" & PRINTGRID.Columns(I).Width & "')") AndAlso (I = 0 OrElse chk)
            Next
        Else
            For I As Integer = 0 To PRINTGRID.ColumnCount - 1
                chk = General_Class.Cmd_Execute("Update GridAdjustment Set Width='" & PRINTGRID.Columns(I).Width & "' Where Field='" & PRINTGRID.Columns(I).Name & "' And GridName='" & PRINTGRID.Name & "'") AndAlso (I = 0 OrElse chk)
            Next
        End If
        If chk = True Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub

    ''' <summary>
    ''' First applies the saved column layout to PRINTGRID, then fills its rows from
    ''' Report_ConfigPrint for the current report.
    ''' </summary>
    Public Sub PriGrid_Template()
        Dim dt As New DataTable, dt1 As New DataTable
        dt = General_Class.Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName From GridAdjustment Where GridName='" & PRINTGRID.Name & "'")
        For k As Integer = 0 To dt.Rows.Count - 1
            ' Each column is tried on its own, so a stored field that no longer exists, or a NULL
            ' label, skips only that entry.
            Try
                PRINTGRID.Columns.Item(dt.Rows(k).Item(0)).Width = Val(dt.Rows(k).Item(1))
                PRINTGRID.Columns.Item(dt.Rows(k).Item(0)).Visible = (dt.Rows(k).Item(2))
                PRINTGRID.Columns.Item(dt.Rows(k).Item(0)).HeaderText = (dt.Rows(k).Item(3))
            Catch ex As Exception
            End Try
        Next
        dt = General_Class.Get_Datatable("Select * From Report_ConfigPrint Where ReportID='" & Replace(REPORTID, "'", "''") & "'")
        For i As Integer = 0 To dt.Rows.Count - 1
            PRINTGRID.Rows.Add()
            PRINTGRID.Rows(i).Cells("POrder").Value = dt.Rows(i).Item("POrder")
            PRINTGRID.Rows(i).Cells("PHeaderText").Value = dt.Rows(i).Item("PHeaderText").ToString.Replace("আ", "'")
            PRINTGRID.Rows(i).Cells("PFont").Value = dt.Rows(i).Item("PFont")
            PRINTGRID.Rows(i).Cells("PAlign").Value = dt.Rows(i).Item("PAlign")
            PRINTGRID.Rows(i).Cells("PHeight").Value = dt.Rows(i).Item("PHeight")
            ' Colours are stored as ARGB integers from ToArgb in BTN_PRINTSAVE_Click and rebuilt
            ' here with FromArgb. They live in the cell's style back colour, not in its Value.
            PRINTGRID.Rows(i).Cells("PBackcolor").Style.BackColor = Color.FromArgb((CInt(dt.Rows(i).Item("PBackcolor"))))
            PRINTGRID.Rows(i).Cells("PForecolor").Style.BackColor = Color.FromArgb((CInt(dt.Rows(i).Item("PForecolor"))))
            PRINTGRID.Rows(i).Cells("PDisplay").Value = Val(dt.Rows(i).Item("PDisplay"))
            PRINTGRID.Rows(i).Cells("PShowIn").Value = dt.Rows(i).Item("PShowIn")
        Next
    End Sub

    ''' <summary>
    ''' Returns False at the first row whose POrder is empty or reads as 0 and marks that cell.
    ''' RowCount - 2 skips the grid's trailing new-row placeholder.
    ''' </summary>
    Public Function CheckRep_Print() As Boolean
        For k As Integer = 0 To PRINTGRID.RowCount - 2
            If Val(PRINTGRID.Rows(k).Cells("POrder").Value) = 0 Then
                PRINTGRID.Rows(k).Cells("POrder").ErrorText = "Invalid Order No" : Return False
            Else
                PRINTGRID.Rows(k).Cells("POrder").ErrorText = ""
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Clicking a PFont cell opens a font dialog and stores "Name,Size,Style" text. Clicking a
    ''' colour cell opens a colour dialog and sets only the cell's back colour.
    ''' </summary>
    Private Sub PRINTGRID_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PRINTGRID.CellClick
        If PRINTGRID.Columns(PRINTGRID.CurrentCell.ColumnIndex).Name = "PFont" Then
            Dim fd As New FontDialog
            If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim font As String = fd.Font.Name & "," & fd.Font.Size & "," & fd.Font.Style
                PRINTGRID.CurrentCell.Value = font
            End If
        ElseIf PRINTGRID.Columns(PRINTGRID.CurrentCell.ColumnIndex).Name.ToLower = "pbackcolor" Or _
        PRINTGRID.Columns(PRINTGRID.CurrentCell.ColumnIndex).Name.ToLower = "pforecolor" Then
            Dim cd As New ColorDialog
            If cd.ShowDialog = Windows.Forms.DialogResult.OK Then
                PRINTGRID.CurrentCell.Style.BackColor = cd.Color
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces all print rows of the report: the existing rows are deleted first, then every grid
    ''' row except the new-row placeholder is inserted.
    ''' </summary>
    Private Sub BTN_PRINTSAVE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_PRINTSAVE.Click
        If CheckRep_Print() = False Then MsgBox("Please Correct Errors") : Exit Sub
        General_Class.Cmd_Execute("Delete From Report_ConfigPrint Where ReportID='" & Replace(REPORTID, "'", "''") & "'")
        Dim result As Boolean
        For H As Integer = 0 To PRINTGRID.RowCount - 2
            ' The result accumulates like chk in BTN_PrintGrid_Click, so success is reported only
            ' when every insert returned True. PDisplay is saved as an absolute number.
            result = General_Class.Cmd_Execute("Insert Into Report_ConfigPrint(ReportID,ReportName,POrder,PHeaderText,PFont,PAlign,PHeight,PForecolor,PBackcolor,PDisplay,PShowIn)Values('" & Replace(REPORTID, "'", "''") & "','" & Replace(REPORTNAME, "'", "''") & "','" & PRINTGRID.Rows(H).Cells("POrder").Value & "',N'" & Convert.ToString(PRINTGRID.Rows(H).Cells("PHeaderText").Value).Replace("'", "আ") & "','" & PRINTGRID.Rows(H).Cells("PFont").Value & "','" & PRINTGRID.Rows(H).Cells("PAlign").Value & "','" & PRINTGRID.Rows(H).Cells("PHeight").Value & "','" & PRINTGRID.Rows(H).Cells("Pforecolor").Style.BackColor.ToArgb & "','" & PRINTGRID.Rows(H).Cells("PBackcolor").Style.BackColor.ToArgb & "','" & Math.Abs(Val(PRINTGRID.Rows(H).Cells("PDisplay").Value)) & "', '" & (PRINTGRID.Rows(H).Cells("PShowIn").Value) & "')") AndAlso (H = 0 OrElse result)
        Next
        ' No message appears on failure, or when the grid has no rows and result stays False.
        If result = True Then MsgBox("Stored Successfully")
    End Sub

    ''' <summary>
    ''' Saves the manual mode and both query texts, using the same "আ" quote substitution as the
    ''' other query fields. Unless the mode is "None", the query is first test-run through
    ''' CheckManualQuery.
    ''' </summary>
    Private Sub BTN_ManualQueryGenerate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_ManualQueryGenerate.Click
        If CBOManual.Text <> "None" AndAlso CheckManualQuery() = False Then
            Exit Sub
        End If
        Dim result As Boolean = False
        If General_Class.SingleInteger("Select Count(*) From Report_ConfigQuery WHERE  REPORTID='" & Replace(REPORTID, "'", "''") & "'", False) = 0 Then
            result = General_Class.Cmd_Execute("INSERT INTO Report_ConfigQuery (REPORTID,REPORTNAME,ManualQuery,LedgerQuery,Manual)VALUES('" & Replace(REPORTID, "'", "''") & "','" & Replace(REPORTNAME, "'", "''") & "',N'" & ManualQueryTxt.Text.Replace("'", "আ") & "',N'" & Ledgerquerytxt.Text.Replace("'", "আ") & "','" & CBOManual.Text & "')")
        Else
            result = General_Class.Cmd_Execute("UPDATE Report_ConfigQuery SET Manual='" & CBOManual.Text & "',ManualQuery=N'" & ManualQueryTxt.Text.Replace("'", "আ") & "',LedgerQUERY=N'" & Ledgerquerytxt.Text.Replace("'", "আ") & "' WHERE REPORTID='" & Replace(REPORTID, "'", "''") & "'")
        End If
        If result = True Then
            MsgBox("DATA STORED SUCCESSFULLY")
        End If
    End Sub

    ''' <summary>
    ''' Test-runs the active query with its placeholders filled and returns False when it fails. Any
    ''' non-empty error text is shown in a message box.
    ''' </summary>
    Public Function CheckManualQuery() As Boolean
        Dim flag As Integer = 0
        Dim query As String = ""
        If CBOManual.Text = "Manual" Then
            query = ManualQueryTxt.Text
        ElseIf CBOManual.Text = "Ledger" Then
            query = Ledgerquerytxt.Text
        End If

        query = query.Replace("আ", "'")
        ' "#" becomes a quote, "textname" and "multn" are removed so "textname1" leaves "1", and
        ' both date placeholders become one fixed date. This lets the query run without dialog
        ' input.
        query = query.Replace("#", "'").Replace("textname", "").Replace("multn", "").Replace("fromdate", "01/01/2014").Replace("todate", "01/01/2014")
        Dim result As String = ""
        If CBOManual.Text = "Ledger" Then
            ' A ledger query may hold two statements separated by "~". With exactly two parts they
            ' run in order, and only the second result is kept.
            Dim commands As String() = (query.Split("~"))
            If commands.Length = 2 Then
                result = General_Class.Cmd_Execute(commands(0)) : query = commands(1) : result = General_Class.Cmd_Execute(query)
            Else
                result = General_Class.Cmd_Execute(query)
            End If
        ElseIf CBOManual.Text = "Manual" Then
            ' For Manual mode the code treats the returned text "True" as success and shows any
            ' other non-empty text.
            result = General_Class.Get_DTError(query)
        End If
        If result = "True" Then
        Else
            If result <> "" Then MsgBox(result)
            flag = flag + 1
        End If

        ' CUIReport, GUIReport and CLReport always pass. For them no query is run, so result stays
        ' empty and no message appears.
        If CBOManual.Text = "CUIReport" Or CBOManual.Text = "GUIReport" Or CBOManual.Text = "CLReport" Then
            Return True
        Else
            If flag <> 0 Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Normalizes PAlign and PShowIn by their first character. "2" becomes "2.Right", "middle"
    ''' becomes "Middle", and anything unmatched, such as "right" for PAlign, becomes "None".
    ''' </summary>
    Private Sub PRINTGRID_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PRINTGRID.CellEndEdit
        If PRINTGRID.Columns(e.ColumnIndex).Name.ToLower = "palign" Then
            Dim valuehash As New Hashtable
            valuehash.Add("0", "0.Left") : valuehash.Add("2", "2.Right") : valuehash.Add("1", "1.Center")
            If Convert.ToString(PRINTGRID.CurrentCell.Value) <> "" AndAlso valuehash.Contains(PRINTGRID.CurrentCell.Value.ToString.ToUpper.Substring(0, 1)) Then
                PRINTGRID.CurrentCell.Value = valuehash(PRINTGRID.CurrentCell.Value.ToString.ToUpper.Substring(0, 1))
            Else : PRINTGRID.CurrentCell.Value = "None"
            End If
        End If
        If PRINTGRID.Columns(e.ColumnIndex).Name.ToLower = "pshowin" Then
            Dim valuehash As New Hashtable
            valuehash.Add("F", "First") : valuehash.Add("M", "Middle") : valuehash.Add("L", "Last") : valuehash.Add("A", "All")
            If Convert.ToString(PRINTGRID.CurrentCell.Value) <> "" AndAlso valuehash.Contains(PRINTGRID.CurrentCell.Value.ToString.ToUpper.Substring(0, 1)) Then
                PRINTGRID.CurrentCell.Value = valuehash(PRINTGRID.CurrentCell.Value.ToString.ToUpper.Substring(0, 1))
            Else : PRINTGRID.CurrentCell.Value = "None"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Besides switching the panels, Manual mode disables BTNGENERATE, and every other mode enables
    ''' it.
    ''' </summary>
    Private Sub CBOManual_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBOManual.SelectedIndexChanged
        Setmanualquery()
        If CBOManual.Text = "Manual" Then
            BTNGENERATE.Enabled = False
        Else
            BTNGENERATE.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Passes one entry per configuration table to exportto, each filtered on the current REPORTID,
    ''' so all of this report's settings are exported together.
    ''' </summary>
    Private Sub BTNExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNExport.Click
        Dim mlist As New ArrayList
        mlist.Add("Report_ConfigPrint/ID/ReportID='" & REPORTID & "'///")
        mlist.Add("Report_ConfigQuery//ReportID='" & REPORTID & "'///")
        mlist.Add("Report_ConfigReport/ID/ReportID='" & REPORTID & "'///")
        mlist.Add("Menu_Settings/ID/ReportID='" & REPORTID & "'///")
        General_Class.exportto(mlist)
    End Sub

End Class
