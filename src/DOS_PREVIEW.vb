''' <summary>
''' Tab page of a text-mode (CUI) report (MAINFORM.MENUCLICK, report kind "CUIReport"): MAINFORM sets
''' MANUALQUERY (to the report kind), ReportID and ReportName. It runs the report's
''' Report_ConfigQuery.MANUALQUERY through General_Class.Run_Report (REPORT_DIALOG asks its values)
''' and lays the rows out as fixed-width text pages by the page values of CUI_Voucher (the layout
''' sheets its Config item opens): paper width in characters, rows a page, margins in characters and
''' lines; each page is headed by the report name and the column heads. The preview shows the pages
''' one under the other; Print prints them, one text line a sixth of an inch in a 10-point monospace
''' font, on the sheet's printer or else General_Class.Report_Printer.
''' </summary>
Public Class DOS_PREVIEW
    Inherits System.Windows.Forms.Form

    Public MANUALQUERY As String = ""
    Public ReportID As String = ""
    Public ReportName As String = ""
    ''' <summary>The laid-out pages, each of PaperRows lines.</summary>
    Public ReadOnly Pages As New List(Of List(Of String))
    Private Rows As New DataTable
    Private PrintedPages As Integer
    Friend WithEvents TITLELabel As New Label With {.Dock = DockStyle.Top, .Height = 32, .TextAlign = ContentAlignment.MiddleLeft,
        .Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Bold)}
    Friend WithEvents Preview As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .WordWrap = False,
        .ScrollBars = ScrollBars.Both, .BackColor = Color.White, .Font = New Font(FontFamily.GenericMonospace, 10)}
    Friend WithEvents PrintToolStripMenuItem As New ToolStripMenuItem("Print")
    Friend WithEvents ConfigToolStripMenuItem As New ToolStripMenuItem("Config")
    Friend WithEvents PrintDoc As New Printing.PrintDocument

    Public Sub New()
        Dim Menu As New MenuStrip With {.Dock = DockStyle.Top}
        Menu.Items.AddRange(New ToolStripItem() {PrintToolStripMenuItem, ConfigToolStripMenuItem})
        Controls.Add(Preview)
        Controls.Add(Menu)
        Controls.Add(TITLELabel)
    End Sub

    Private Sub DOS_PREVIEW_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Text = ReportName
        TITLELabel.Text = ReportName.ToUpper & " (" & ReportID & ")"
        Try
            Using Cmd As New SqlCommand("SELECT ISNULL(MANUALQUERY,'') FROM Report_ConfigQuery WHERE REPORTID=@ID", Con_Open)
                Cmd.Parameters.AddWithValue("@ID", ReportID)
                Rows = If(Run_Report(ReportID, Convert.ToString(Cmd.ExecuteScalar()), False), New DataTable)
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        LayoutPages()
    End Sub

    ''' <summary>Lays the rows out again as pages with the current paper values and shows them.</summary>
    Public Sub LayoutPages()
        Dim PaperWidth As Integer = CUI_Voucher._PPaperSize.Width, PaperRows As Integer = CInt(Val(CUI_Voucher._PPaperRows))
        Dim PaperMargin As Padding = CUI_Voucher._PMargin
        Dim Widths As New List(Of Integer)
        For Each Column As DataColumn In Rows.Columns
            Dim Width As Integer = Column.ColumnName.Length
            For Each Row As DataRow In Rows.Rows
                Width = Math.Max(Width, Row(Column).ToString.Length)
            Next
            Widths.Add(Width)
        Next
        Dim Usable As Integer = Math.Max(PaperWidth - PaperMargin.Left - PaperMargin.Right, 1)
        Dim Fit = Function(Line As String) Space(PaperMargin.Left) & If(Line.Length > Usable, Line.Substring(0, Usable), Line)
        Dim Cells = Function(Values As IEnumerable(Of String)) String.Join(" ", Values.Select(Function(V, I) V.PadRight(Widths(I))))
        Dim Head As New List(Of String) From {Fit(ReportName.ToUpper.PadLeft((Usable + ReportName.Length) \ 2)), "",
            Fit(Cells(Rows.Columns.Cast(Of DataColumn).Select(Function(C) C.ColumnName))), Fit(New String("-"c, Math.Min(Widths.Sum + Math.Max(Widths.Count - 1, 0), Usable)))}
        Dim PerPage As Integer = Math.Max(PaperRows - PaperMargin.Top - PaperMargin.Bottom - Head.Count, 1)
        Pages.Clear()
        Dim Done As Integer = 0
        Do
            Dim Page As New List(Of String)(Enumerable.Repeat("", PaperMargin.Top))
            Page.AddRange(Head)
            For I As Integer = 1 To PerPage
                If Done >= Rows.Rows.Count Then Exit For
                Page.Add(Fit(Cells(Rows.Rows(Done).ItemArray.Select(Function(V) V.ToString))))
                Done += 1
            Next
            Do While Page.Count < PaperRows
                Page.Add("")
            Loop
            Pages.Add(Page)
        Loop While Done < Rows.Rows.Count
        Preview.Text = String.Join(vbCrLf & New String("="c, PaperWidth) & vbCrLf, Pages.Select(Function(P) String.Join(vbCrLf, P.Select(Function(L) L.TrimEnd))))
        Preview.Select(0, 0)
    End Sub

    Private Sub Print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintToolStripMenuItem.Click
        PrintDoc.DocumentName = ReportName
        PrintDoc.PrinterSettings.PrinterName = If(CUI_Voucher._PPrinterName <> "", CUI_Voucher._PPrinterName, Report_Printer())
        PrintedPages = 0
        PrintDoc.Print()
    End Sub

    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage
        Using PageFont As New Font(FontFamily.GenericMonospace, 10)
            e.Graphics.PageUnit = GraphicsUnit.Point
            Dim Y As Single = 0
            For Each Line As String In Pages(PrintedPages)
                e.Graphics.DrawString(Line, PageFont, Brushes.Black, 0, Y)
                Y += 12
            Next
        End Using
        PrintedPages += 1
        e.HasMorePages = PrintedPages < Pages.Count
    End Sub

    Private Sub Config_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfigToolStripMenuItem.Click
        CUI_Voucher._PBillName = ReportName
        CUI_Voucher._PBillID = ReportID
        MAINFORM.MDITAB.TabPages.Add(New CUI_Voucher With {.Preview = Me})
    End Sub
End Class
