' Defines a typed Crystal Reports document for the payroll report, built on ReportClass. It fixes
' the report's resource names and maps Section1 to Section5 onto section positions 0 to 4. Each
' setter discards its value, so every property keeps returning the same constant.
Option Strict On
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel
Imports System.Drawing.Printing


Public Class CRTPayroll
    Inherits ReportClass
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Always returns the fixed report file name, whatever value was assigned.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CRTPayroll.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Always returns the resource name qualified with gartaza, matching ResourceName.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "gartaza.CRTPayroll.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' The attributes keep this section out of the property grid and out of designer-generated
    ''' code.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The index is positional: a report with fewer than five sections makes these getters
            ' fail with an out-of-range index.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class
