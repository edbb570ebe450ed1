' Stand-in for Crystal Reports (CrystalDecisions.CrystalReports.Engine), a report renderer which no
' registry serves. It holds only what the program uses: a report is a Component that keeps the
' DataSet given to SetDataSource, and CrystalReportViewer shows that data set's tables.
Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>A report: it keeps the data set it is filled with, for the viewer to show.</summary>
    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private ReadOnly Definition As New ReportDefinition

        ''' <summary>The data set of the last SetDataSource call, or Nothing.</summary>
        Friend Data As DataSet

        ''' <summary>The layout of the report: its sections.</summary>
        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return Definition
            End Get
        End Property

        ''' <summary>Fills the report with the tables of the data set.</summary>
        Public Sub SetDataSource(ByVal dataSet As DataSet)
            Data = dataSet
        End Sub
    End Class

    ''' <summary>Base of the typed report classes that name their embedded .rpt resource.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class

    ''' <summary>
    ''' The sections of a report. The placeholder .rpt files define none, so the list is empty.
    ''' </summary>
    Public Class ReportDefinition
        Public ReadOnly Property Sections As New List(Of Section)
    End Class

    ''' <summary>One section (header, details, footer) of a report.</summary>
    Public Class Section
    End Class

End Namespace
