' Issue 10: report kinds of the menus, Crystal reports, the report designer and the report manager.
Public Class Issue10Tests
    Private Shared ReadOnly Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>Opens a report as the menus do (MAINFORM.MENUCLICK with its kind in AccessibleName).</summary>
    Private Shared Sub Open(id As String, kind As String)
        Dim main = Shell.MainWindow()
        Shell.Post(Sub() main.MENUCLICK(New ToolStripMenuItem(id) With {.Name = id, .AccessibleName = kind}, EventArgs.Empty))
    End Sub

    ''' <summary>Fills the report dialog that opens and presses OK.</summary>
    Private Shared Sub AnswerDialog(fromDate As Date, toDate As Date, ParamArray texts() As String)
        Dim d = Shell.WaitFor(Of gartaza.REPORT_DIALOG)()
        Shell.Run(Sub()
                      d.Tfromdate.Value = fromDate : d.Ttodate.Value = toDate
                      Dim boxes = {d.Ttextname1, d.Ttextname2, d.Ttextname3}
                      For i = 0 To texts.Length - 1 : boxes(i).Text = texts(i) : Next
                      d.OK_Button.PerformClick()
                  End Sub)
    End Sub

    ''' <summary>Answers the open or save file dialog that the program shows with the file path.</summary>
    Private Shared Sub ChooseFile(path As String)
        Dim dialog As Form = Nothing
        For i = 1 To 200
            dialog = Shell.Run(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType.Name = "DialogForm" AndAlso f.Visible))
            If dialog IsNot Nothing Then Exit For
            Thread.Sleep(100)
        Next
        Shell.Run(Sub()
                      Dim owner = dialog.GetType.GetField("owner", Flags).GetValue(dialog)
                      CType(GetType(FileDialog).GetField("fileNameComboBox", Flags).GetValue(owner), ComboBox).Text = path
                      CType(GetType(FileDialog).GetField("openSaveButton", Flags).GetValue(owner), Button).PerformClick()
                  End Sub)
    End Sub

    Private Shared Function Cells(grid As DataGridView) As List(Of String)
        Return Shell.Run(Function() grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Skip(1).Select(Function(c) c.Value.ToString))).ToList)
    End Function

    <Fact>
    Public Sub DesignedReportRunsFromTheLauncherWithRowsAndTotal()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Run(Sub() gartaza.Cmd_Execute("INSERT INTO Menu_Settings (REPORTID,REPORTNAME,HEADERTEXT,CLICK,VISIBLITY) VALUES ('M10_8_9','MY SALES','MY SALES','MENUCLICK',1)"))
        Shell.Launch(Function(h) h.BTN_Reports, "M10_8_9")
        Dim empty = Shell.WaitFor(Of gartaza.LOAD_REPORT)()
        Shell.Run(Sub() empty.ConfigToolStripMenuItem.PerformClick())
        Dim g = Shell.WaitFor(Of gartaza.GENERATE_REPORT)()
        Shell.Post(Sub() Shell.Click(g.BASE))
        Dim picker = Shell.WaitFor(Of gartaza.FIELDLIST)()
        Shell.Run(Sub()
                      picker.TableList.SelectedItem = "Sales_Header"
                      picker.BTNADD.PerformClick()
                      picker.OK_Button.PerformClick()
                  End Sub)
        Thread.Sleep(300)
        Shell.Run(Sub()
                      For Each col In {({"VNo", "BillNo"}), ({"InvoiceValue", "Amount"})}
                          g.TSNew.PerformClick()
                          g.TFIELDNAME.Text = col(0)
                          g.THeaderText.Text = col(1)
                          If col(1) = "BillNo" Then g.TFOODERTEXT.Text = "Total"
                          g.TSSave.PerformClick()
                      Next
                      g.LCondition.Text = "Sales_Header0.Date BETWEEN #fromdate# AND #todate#"
                      Shell.Click(g.TSCSAVE)
                      g.BTNGENERATE.PerformClick()
                  End Sub)
        Assert.Equal({"0-BillNo", "1-Amount"}, Shell.Run(Function() g.Tree_View.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray))
        Assert.Equal("Generated Successfully", Shell.LastMessage())
        Shell.CloseTabs()
        Shell.Launch(Function(h) h.BTN_Reports, "M10_8_9")
        AnswerDialog(#12/10/2026#, #12/15/2026#)
        Dim report = Shell.WaitFor(Of gartaza.LOAD_REPORT)()
        Assert.Equal({"SI-2|525.00", "SI-3|280.00", "SI-4|600.00", "Total|1405.00"}, Cells(report.ReportGrid))
        Shell.CloseTabs()
    End Sub
End Class
