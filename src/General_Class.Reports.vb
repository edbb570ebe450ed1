Partial Public Module General_Class
    ''' <summary>
    ''' Exports rows of report-configuration tables (GENERATE_REPORT's Export button) to an XML file
    ''' the user picks, in the form MANAGE_REPORT's Import reads back: DataSet.WriteXml without a
    ''' schema, one table per name. Each entry of list is "Table/KeyField/Condition///": the rows of
    ''' Table that match Condition (a Where clause), without the KeyField column (the identity, which
    ''' the database gives again on import); an empty KeyField keeps every column.
    ''' </summary>
    Public Sub exportto(ByVal list As ArrayList)
        Dim SaveDialog As New SaveFileDialog With {.Filter = "XML files (*.xml)|*.xml|All files (*.*)|*.*", .DefaultExt = "xml"}
        If SaveDialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            MsgBox("Export Aborted", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim DS As New DataSet
        For Each Entry As Object In list
            Dim Parts() As String = Entry.ToString.Split(New Char() {"/"c}, 3)
            Dim Table As String = Parts(0)
            Dim KeyField As String = If(Parts.Length > 1, Parts(1), "")
            Dim Condition As String = If(Parts.Length > 2, Parts(2), "")
            If Condition.EndsWith("///") Then Condition = Condition.Substring(0, Condition.Length - 3)
            Dim DT As DataTable = Get_Datatable("SELECT * FROM [" & Table.Replace("]", "]]") & "]" & If(Condition.Trim = "", "", " WHERE " & Condition))
            If DT Is Nothing Then
                MsgBox("Export Failed: " & Table, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If KeyField <> "" AndAlso DT.Columns.Contains(KeyField) Then DT.Columns.Remove(KeyField)
            DT.TableName = Table
            DS.Merge(DT)
        Next
        DS.WriteXml(SaveDialog.FileName)
        MsgBox("Export Successfully", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The rows of a stored report query (Report_ConfigQuery QUERY, MANUALQUERY or LedgerQUERY) of
    ''' ReportID. When it has placeholders (#fromdate#, #todate#, #textname1#...) REPORT_DIALOG asks
    ''' for them first; Nothing when the user cancels it. Errors of the query are thrown.
    ''' </summary>
    Public Function Run_Report(ByVal ReportID As String, ByVal Query As String, ByVal Ledger As Boolean) As DataTable
        Dim FromDate As Date = Today, ToDate As Date = Today, Texts() As String = {}
        If Query.ToLower.Contains("#fromdate#") OrElse Query.ToLower.Contains("#todate#") OrElse Query.ToLower.Contains("#textname") Then
            Using Dialog As New REPORT_DIALOG With {.reportid = ReportID}
                If Dialog.ShowDialog() <> DialogResult.OK Then Return Nothing
                FromDate = Dialog.Tfromdate.Value : ToDate = Dialog.Ttodate.Value
                Texts = New String() {Dialog.Ttextname1.Text, Dialog.Ttextname2.Text, Dialog.Ttextname3.Text}
            End Using
        End If
        Return Get_ReportTable(Query, Ledger, FromDate, ToDate, Texts)
    End Function

    ''' <summary>
    ''' Runs a stored report query: each U+0986 gives back its ', the placeholders #fromdate#, #todate#
    ''' and #textname1#..#textname9# become parameters (Texts in order, "" past their end) and any other
    ''' # is a quote, as GENERATE_REPORT.CheckManualQuery reads them. A Ledger query "command~query"
    ''' runs the command first. Errors are thrown.
    ''' </summary>
    Public Function Get_ReportTable(ByVal Query As String, ByVal Ledger As Boolean, ByVal FromDate As Date, ByVal ToDate As Date, ByVal ParamArray Texts() As String) As DataTable
        Dim Parts() As String = If(Ledger, Query.Split("~"c), New String() {Query})
        Dim DT As New DataTable
        For I As Integer = 0 To Parts.Length - 1
            Using Cmd As New SqlCommand("", Con_Open)
                Dim SSQL As String = Parts(I).Replace(ChrW(&H986), "'")
                Dim Values As New Dictionary(Of String, Object) From {{"fromdate", FromDate.Date}, {"todate", ToDate.Date}}
                For N As Integer = 1 To 9
                    Values("textname" & N) = If(N <= Texts.Length, Texts(N - 1), "")
                Next
                For Each Name As String In Values.Keys
                    SSQL = Replace(SSQL, "#" & Name & "#", "@" & Name, , , CompareMethod.Text)
                    Cmd.Parameters.AddWithValue("@" & Name, Values(Name))
                Next
                Cmd.CommandText = SSQL.Replace("#", "'")
                If I < Parts.Length - 1 Then
                    Cmd.ExecuteNonQuery()
                Else
                    Using DA As New SqlDataAdapter(Cmd)
                        DA.Fill(DT)
                    End Using
                End If
            End Using
        Next
        Return DT
    End Function

    ''' <summary>The printer reports print on: the one chosen in the printer setup (My.Settings.PRINTER1) when installed, else the default.</summary>
    Public Function Report_Printer() As String
        For Each Name As String In Printing.PrinterSettings.InstalledPrinters
            If Name = My.Settings.PRINTER1 Then Return Name
        Next
        Return New Printing.PrinterSettings().PrinterName
    End Function

    ''' <summary>
    ''' Prints a GUI report (MAINFORM.MENUCLICK): Query is its Report_ConfigQuery.MANUALQUERY, whose
    ''' #textname1# is Text (the report dialog's first text). Each page has the report's shown
    ''' Report_ConfigPrint lines (in POrder, with their font, alignment, height and colours) whose
    ''' PShowIn is All, First (first page) or Middle (later pages), then the column heads and rows;
    ''' the lines shown in Last close the last page. It prints on Report_Printer.
    ''' </summary>
    Public Sub Set_Print_GUIReportInfo(ByVal Query As Object, ByVal Text As Object, ByVal Flag As Boolean, ByVal ReportId As String, ByVal ReportName As String)
        Dim Rows, Lines As New DataTable
        Try
            Rows = Get_ReportTable(Convert.ToString(Query), False, Today, Today, Convert.ToString(Text))
            Using DA As New SqlDataAdapter("SELECT PHeaderText,PFont,PAlign,PHeight,PForecolor,PBackcolor,PShowIn FROM Report_ConfigPrint WHERE ReportID=@ID AND PDisplay<>0 ORDER BY POrder", Con_Open)
                DA.SelectCommand.Parameters.AddWithValue("@ID", ReportId)
                DA.Fill(Lines)
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        Dim Doc As New Printing.PrintDocument With {.DocumentName = ReportName}
        Doc.PrinterSettings.PrinterName = Report_Printer()
        Dim Done As Integer = 0, Page As Integer = 0
        AddHandler Doc.PrintPage, Sub(sender As Object, e As Printing.PrintPageEventArgs)
                                      Page += 1
                                      e.Graphics.PageUnit = GraphicsUnit.Point
                                      Dim M As Rectangle = e.MarginBounds
                                      Dim Area As New RectangleF(M.X * 0.72F, M.Y * 0.72F, M.Width * 0.72F, M.Height * 0.72F), Y As Single = Area.Top
                                      For Each Line As DataRow In Lines.Rows
                                          Dim ShowIn As String = Line("PShowIn").ToString
                                          If ShowIn = "All" OrElse (ShowIn = "First" AndAlso Page = 1) OrElse (ShowIn = "Middle" AndAlso Page > 1) Then Y = PrintLine(e.Graphics, Line, Area, Y)
                                      Next
                                      Dim Body As New Font("Arial", 9), Head As New Font("Arial", 9, FontStyle.Bold), Cell As New StringFormat(StringFormatFlags.NoWrap)
                                      Dim W As Single = CSng(Area.Width / Math.Max(Rows.Columns.Count, 1)), H As Single = Body.GetHeight(72) + 2
                                      For C As Integer = 0 To Rows.Columns.Count - 1
                                          e.Graphics.DrawString(Rows.Columns(C).ColumnName, Head, Brushes.Black, New RectangleF(Area.Left + C * W, Y, W - 4, H), Cell)
                                      Next
                                      Y += H
                                      e.Graphics.DrawLine(Pens.Black, Area.Left, Y, Area.Right, Y)
                                      Y += 3
                                      While Done < Rows.Rows.Count AndAlso Y + H <= Area.Bottom
                                          For C As Integer = 0 To Rows.Columns.Count - 1
                                              e.Graphics.DrawString(Rows.Rows(Done)(C).ToString, Body, Brushes.Black, New RectangleF(Area.Left + C * W, Y, W - 4, H), Cell)
                                          Next
                                          Y += H : Done += 1
                                      End While
                                      e.HasMorePages = Done < Rows.Rows.Count
                                      If e.HasMorePages Then Exit Sub
                                      For Each Line As DataRow In Lines.Rows
                                          If Line("PShowIn").ToString = "Last" Then Y = PrintLine(e.Graphics, Line, Area, Y)
                                      Next
                                  End Sub
        Doc.Print()
    End Sub

    ''' <summary>Draws one Report_ConfigPrint line at Y across Area (in points); gives the Y below it.</summary>
    Private Function PrintLine(ByVal G As Graphics, ByVal Line As DataRow, ByVal Area As RectangleF, ByVal Y As Single) As Single
        Dim Parts() As String = (Line("PFont").ToString & ",,").Split(","c)
        Dim LineFont As New Font(If(Parts(0) = "", "Arial", Parts(0)), CSng(If(Val(Parts(1)) > 0, Val(Parts(1)), 9)), CType(Val(Parts(2)), FontStyle))
        Dim Box As New RectangleF(Area.Left, Y, Area.Width, Math.Max(CSng(Val(Line("PHeight").ToString)), LineFont.GetHeight(72)))
        Dim Text As String = Line("PHeaderText").ToString.Replace(ChrW(&H986), "'")
        Dim Free As Single = Area.Width - G.MeasureString(Text, LineFont).Width
        ' A colour never picked in the designer is stored as 0 (an empty colour's ToArgb): no fill, black text.
        Dim Back As Integer = CInt(Line("PBackcolor")), Fore As Integer = CInt(Line("PForecolor"))
        If Back <> 0 Then G.FillRectangle(New SolidBrush(Color.FromArgb(Back)), Box)
        G.DrawString(Text, LineFont, If(Fore = 0, Brushes.Black, New SolidBrush(Color.FromArgb(Fore))), Area.Left + CSng(Free * Math.Min(Val(Line("PAlign").ToString), 2) / 2), Y + (Box.Height - LineFont.GetHeight(72)) / 2)
        Return Box.Bottom
    End Function
End Module
