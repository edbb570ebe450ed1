''' <summary>
''' Tab page of a designed report (MAINFORM.MENUCLICK, report kinds None/Manual/Ledger): MAINFORM
''' sets Text, ReportName and ReportID. It runs the report's query of Report_ConfigQuery (QUERY, or
''' MANUALQUERY / LedgerQUERY when MANUAL is Manual / Ledger) through General_Class.Run_Report, which
''' asks REPORT_DIALOG for its values, and shows the rows (with the totals row, SNO 0, that a
''' generated query adds) in a grid laid out by the report's Report_ConfigReport columns (width,
''' hidden, alignment). The grid's Config item opens GENERATE_REPORT for the report, as
''' CrystalReport's does.
''' </summary>
Public Class LOAD_REPORT
    Inherits System.Windows.Forms.Form

    Public ReportName As String = ""
    Public ReportID As String = ""
    Friend WithEvents TITLELabel As New Label With {.Dock = DockStyle.Top, .Height = 32, .TextAlign = ContentAlignment.MiddleLeft,
        .Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Bold)}
    Friend WithEvents ReportGrid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .AllowUserToDeleteRows = False, .BackgroundColor = Color.White, .ContextMenuStrip = New ContextMenuStrip}
    Friend WithEvents ConfigToolStripMenuItem As New ToolStripMenuItem("Config")

    Public Sub New()
        ReportGrid.ContextMenuStrip.Items.Add(ConfigToolStripMenuItem)
        Controls.Add(ReportGrid)
        Controls.Add(TITLELabel)
    End Sub

    Private Sub LOAD_REPORT_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        TITLELabel.Text = ReportName.ToUpper & " (" & ReportID & ")"
        Try
            Dim Kind As String = "None", Query As String = ""
            Using Cmd As New SqlCommand("SELECT ISNULL(MANUAL,'None'),ISNULL(QUERY,''),ISNULL(MANUALQUERY,''),ISNULL(LedgerQUERY,'') FROM Report_ConfigQuery WHERE REPORTID=@ID", Con_Open)
                Cmd.Parameters.AddWithValue("@ID", ReportID)
                Using Reader As SqlDataReader = Cmd.ExecuteReader()
                    If Reader.Read() Then Kind = Reader(0).ToString : Query = Reader(If(Kind = "Manual", 2, If(Kind = "Ledger", 3, 1))).ToString
                End Using
            End Using
            If Query <> "" Then ReportGrid.DataSource = Run_Report(ReportID, Query, Kind = "Ledger")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        Dim Columns As New DataTable
        Using DA As New SqlDataAdapter("SELECT HEADERTEXT,Width,Hide,Align FROM REPORT_CONFIGREPORT WHERE REPORTID=@ID", Con_Open)
            DA.SelectCommand.Parameters.AddWithValue("@ID", ReportID)
            DA.Fill(Columns)
        End Using
        For Each Column As DataRow In Columns.Rows
            If Not ReportGrid.Columns.Contains(Column(0).ToString) Then Continue For
            With ReportGrid.Columns(Column(0).ToString)
                If Val(Column(1).ToString) > 0 Then .Width = CInt(Val(Column(1).ToString))
                .Visible = Not (Column(2) IsNot DBNull.Value AndAlso CBool(Column(2)))
                Dim Align As String = Column(3).ToString
                If Align.StartsWith("(") Then .DefaultCellStyle.Alignment = CType(Val(Align.Substring(1)), DataGridViewContentAlignment)
            End With
        Next
    End Sub

    Private Sub Config_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfigToolStripMenuItem.Click
        Dim g As New GENERATE_REPORT
        g.REPORTNAME = ReportName
        g.REPORTID = ReportID
        g.Text = g.REPORTNAME
        MAINFORM.MDITAB.TabPages.Add(g)
    End Sub
End Class
