' The CUI layout sheets (CUI_Voucher) and their drop-down lists, used by DOS_PREVIEW.
Public Class CuiLayoutSheetsTests
    ''' <summary>Sets a property on a sheet as the grid does when the user picks or types a value.</summary>
    Private Shared Sub SetOnSheet(grid As PropertyGrid, name As String, value As Object)
        ' Walking up from the selected item to the root lets a property anywhere on the sheet be
        ' set, whichever item is selected.
        Shell.Run(Sub()
                      Dim root As GridItem = grid.SelectedGridItem
                      Do While root.Parent IsNot Nothing : root = root.Parent : Loop
                      Dim item = Find(root, name)
                      ' SetValue is looked up on the item's runtime type and called with the value
                      ' and Nothing. If Find returned Nothing because no label matched, GetType
                      ' throws a NullReferenceException.
                      item.GetType.GetMethod("SetValue").Invoke(item, New Object() {value, Nothing})
                  End Sub)
    End Sub

    ''' <summary>
    ''' This is a depth-first search by label. It checks an item before its children, returns the
    ''' first match and returns Nothing when no label matches.
    ''' </summary>
    Private Shared Function Find(item As GridItem, name As String) As GridItem
        If item.Label = name Then Return item
        For Each child As GridItem In item.GridItems
            Dim found = Find(child, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    Private Shared Function Choices(grid As PropertyGrid, name As String) As List(Of String)
        Return Shell.Run(Function()
                             ' The list comes from the property's TypeConverter standard values,
                             ' read through TypeDescriptor. It therefore reflects the sheet's
                             ' current state: the field list follows the base table chosen before
                             ' it.
                             Dim p = ComponentModel.TypeDescriptor.GetProperties(grid.SelectedObject)(name)
                             Return p.Converter.GetStandardValues().Cast(Of String).ToList
                         End Function)
    End Function

    Private Shared Function PdfPages(file As String) As Integer
        ' Code page 28591 maps each byte to one character, so the binary PDF can be searched as
        ' text. The pattern counts /Type /Page objects and skips /Pages by refusing an s after
        ' Page.
        Return Text.RegularExpressions.Regex.Matches(Text.Encoding.GetEncoding(28591).GetString(IO.File.ReadAllBytes(file)), "/Type\s*/Page[^s]").Count
    End Function

    <Fact>
    Public Sub PreviewConfigPicksBaseTableAndFieldAndThePagesFollowThePaperRows()
        Shell.Login("LOCAL", "admin", "admin")
        Shell.Run(Sub() gartaza.My.Settings.PRINTER1 = "PDF")
        Shell.Launch(Function(h) h.BTN_Reports, "M10_8_5")
        Dim d = Shell.WaitFor(Of gartaza.REPORT_DIALOG)()
        Shell.Run(Sub()
                      d.Tfromdate.Value = #12/1/2026# : d.Ttodate.Value = #12/31/2026#
                      d.OK_Button.PerformClick()
                  End Sub)
        Dim preview = Shell.WaitFor(Of gartaza.DOS_PREVIEW)()
        Shell.Run(Sub() preview.ConfigToolStripMenuItem.PerformClick())
        Dim sheets = Shell.WaitFor(Of gartaza.CUI_Voucher)()
        Assert.Contains("Sales_Header", Choices(sheets.PageGrid, "P20_BaseTable"))
        SetOnSheet(sheets.PageGrid, "P20_BaseTable", "Sales_Header")
        ' Once Sales_Header is the base table, the field list starts with that table's columns,
        ' ID, VNo and Date.
        Assert.Equal({"ID", "VNo", "Date"}, Choices(sheets.PageGrid, "P21_BaseField").Take(3).ToArray)
        SetOnSheet(sheets.PageGrid, "P21_BaseField", "InvoiceValue")
        Assert.Equal("InvoiceValue", gartaza.CUI_Voucher._PBaseField)
        ' The page count follows P15_Rows. At 66 rows the preview is one page of 66 lines, and at
        ' 8 it becomes two pages with 8 in the first.
        Assert.Equal({1, 66}, Shell.Run(Function() {preview.Pages.Count, preview.Pages(0).Count}))

        SetOnSheet(sheets.PageGrid, "P15_Rows", "8")
        Assert.Equal({2, 8}, Shell.Run(Function() {preview.Pages.Count, preview.Pages(0).Count}))
        Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' The files already in the PDF folder are noted so the new one can be told apart. The loop
        ' polls up to 300 times at 100 ms, about 30 seconds, until a new file with some length
        ' appears.
        Dim before = If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder), {})
        Shell.Run(Sub() preview.PrintToolStripMenuItem.PerformClick())
        Dim made As String = Nothing
        For i = 1 To 300
            made = If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder).Except(before).FirstOrDefault, Nothing)
            If made IsNot Nothing AndAlso New IO.FileInfo(made).Length > 0 Then Exit For
            Thread.Sleep(100)
        Next
        ' The extra half second gives the file time to be completed after it first shows a length.
        Thread.Sleep(500)
        Assert.Equal(2, PdfPages(made))
        ' P15_Rows goes back to 66, so later previews start from the page length this test found
        ' at first.
        SetOnSheet(sheets.PageGrid, "P15_Rows", "66")
        Shell.CloseTabs()
    End Sub

    <Fact>
    Public Sub LineSheetRefusesALineWiderThanThePaperLessItsMargins()
        Dim line As New gartaza.CUI_Line_Propery
        line.L15_Size = New Size(76, 1)
        ' A width of 76 is accepted and 77 is refused, so CUI_Voucher._LSize keeps the last
        ' accepted size.
        line.L15_Size = New Size(77, 1)
        Assert.Equal(New Size(76, 1), gartaza.CUI_Voucher._LSize)
        Assert.Equal({"None", "Single", "Double", "Dash"}, ComponentModel.TypeDescriptor.GetProperties(line)("L13_Borderstyle").Converter.GetStandardValues().Cast(Of String).ToArray)
        ' The line width offers no list of values, unlike the border style's four.
        Assert.False(ComponentModel.TypeDescriptor.GetProperties(line)("L16_LineWidth").Converter.GetStandardValuesSupported())
    End Sub
End Class
