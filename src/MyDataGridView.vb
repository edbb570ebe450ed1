''' <summary>
''' The grid of the master and report forms (MASTER_ACCOUNT_II, MASTER_BILLCLEAR, MASTER_OP_STOCK, MASTER_PRICELIST,
''' PRODUCT_INFO, GENERATE_REPORT, ...). Callers use only ordinary DataGridView members and events; they name
''' columns in any case (master_bulk_product asks for "Shortname" of the column ShortName), as .NET allows, so
''' Columns(name) here ignores case under Mono too.
''' </summary>
Public Class MyDataGridView
    Inherits System.Windows.Forms.DataGridView

    Public Shadows ReadOnly Property Columns As NamedColumns
        Get
            Return CType(MyBase.Columns, NamedColumns)
        End Get
    End Property

    Protected Overrides Function CreateColumnsInstance() As DataGridViewColumnCollection
        Return New NamedColumns(Me)
    End Function

    Public Class NamedColumns
        Inherits DataGridViewColumnCollection
        Public Sub New(ByVal Grid As DataGridView)
            MyBase.New(Grid)
        End Sub
        Default Public Shadows ReadOnly Property Item(ByVal Index As Integer) As DataGridViewColumn
            Get
                Return MyBase.Item(Index)
            End Get
        End Property
        Default Public Shadows ReadOnly Property Item(ByVal ColumnName As String) As DataGridViewColumn
            Get
                For Each Column As DataGridViewColumn In Me
                    If String.Equals(Column.Name, ColumnName, StringComparison.OrdinalIgnoreCase) Then Return Column
                Next
                Return MyBase.Item(ColumnName)
            End Get
        End Property
    End Class
End Class
