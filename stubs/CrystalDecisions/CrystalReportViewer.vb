' Stand-in for Crystal Reports (CrystalDecisions.Windows.Forms), a report renderer which no registry
' serves. Its viewer shows the report's data in the plainest form: each table of the DataSet given
' to the report's SetDataSource in a read-only grid, under the report's heading fields.
Namespace CrystalDecisions.Windows.Forms

    ''' <summary>Shows the report set as ReportSource: its tables, each in a read-only grid.</summary>
    Public Class CrystalReportViewer
        Inherits UserControl

        ''' <summary>
        ''' The columns that carry a report's heading rather than its rows (CrystalReport.vb fills
        ''' Company and Billdetails for the sales report, Companyname, Address1, Address2 and
        ''' Reportdata for payroll; attendance reads Companyname, Address1, Address2 and Reportstr).
        ''' They are shown once, above the grid, from the first row, and left out of the grid.
        ''' </summary>
        Private Shared ReadOnly HeadingFields() As String = {"Company", "Companyname", "Address1", "Address2", "Billdetails", "Reportdata", "Reportstr"}

        Private ReadOnly View As New TableLayoutPanel
        Private Source As Object

        Public Property ActiveViewIndex As Integer
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""
        ''' <summary>This viewer has no group tree; the setting is only kept.</summary>
        Public Property DisplayGroupTree As Boolean = True

        Public Sub New()
            View.Dock = DockStyle.Fill
            View.ColumnCount = 1
            View.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            Controls.Add(View)
        End Sub

        ''' <summary>The report shown (a ReportDocument); setting it shows its data at once.</summary>
        Public Property ReportSource As Object
            Get
                Return Source
            End Get
            Set(ByVal value As Object)
                Source = value
                ShowReport()
            End Set
        End Property

        Private Sub ShowReport()
            View.SuspendLayout()
            While View.Controls.Count > 0
                View.Controls(0).Dispose()
            End While
            View.RowStyles.Clear()
            View.RowCount = 0
            Dim Report As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(Source, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If Report IsNot Nothing AndAlso Report.Data IsNot Nothing Then
                Dim Tables As DataTableCollection = Report.Data.Tables
                View.RowCount = Tables.Count * 2
                For I As Integer = 0 To Tables.Count - 1
                    Dim Table As DataTable = Tables(I).Copy()
                    Dim Heading As String = ""
                    For Each Name As String In HeadingFields
                        If Table.Columns.Contains(Name) Then
                            If Table.Rows.Count > 0 AndAlso Not IsDBNull(Table.Rows(0)(Name)) AndAlso Table.Rows(0)(Name).ToString <> "" Then
                                Heading &= If(Heading = "", "", Environment.NewLine) & Table.Rows(0)(Name).ToString
                            End If
                            Table.Columns.Remove(Name)
                        End If
                    Next
                    Dim HeadingLabel As New Label With {.AutoSize = True, .Anchor = AnchorStyles.Top, .TextAlign = ContentAlignment.MiddleCenter, .Text = Heading, .ContextMenuStrip = ContextMenuStrip}
                    HeadingLabel.Font = New Font(Font, FontStyle.Bold)
                    Dim Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .ContextMenuStrip = ContextMenuStrip}
                    Grid.DataSource = Table
                    View.RowStyles.Add(New RowStyle(SizeType.AutoSize))
                    View.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F / Tables.Count))
                    View.Controls.Add(HeadingLabel, 0, I * 2)
                    View.Controls.Add(Grid, 0, I * 2 + 1)
                Next
            End If
            View.ResumeLayout()
        End Sub

        ''' <summary>The viewer's context menu opens over the grids and headings too.</summary>
        Protected Overrides Sub OnContextMenuStripChanged(ByVal e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            View.ContextMenuStrip = ContextMenuStrip
            For Each Child As Control In View.Controls
                Child.ContextMenuStrip = ContextMenuStrip
            Next
        End Sub
    End Class

End Namespace
