' Designer-generated Windows Forms form class declaring its designer component container and the
' fields holding its data tables, identifiers and flags.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GENERATE_REPORT
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim DT As DataTable
    ''' <summary>
    ''' Class-level Dim fields default to Private, so these two strings are the only fields here
    ''' that other classes can read or set.
    ''' </summary>
    Public REPORTNAME, REPORTID As String
    Dim ID As Integer
    Dim EDIT As Boolean
    Dim DTP As DataTable
    Dim TreeSelect As Boolean
    Dim GID As Integer
    Dim COLTYPECHANGE As Boolean
End Class
