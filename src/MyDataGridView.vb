''' <summary>
''' The grid of the master and report forms (MASTER_ACCOUNT_II, MASTER_BILLCLEAR, MASTER_OP_STOCK, MASTER_PRICELIST,
''' PRODUCT_INFO, GENERATE_REPORT, ...). A DataGridView whose Columns(name) finds a column whatever the case of
''' the name, as .NET's grid does (Mono's is case-sensitive; MASTER_ACCOUNT_II asks for "Purchasereturn" of the
''' query's PurchaseReturn, master_bulk_product likewise), and that shows a picture column (byte[], such as
''' MASTER_ACCOUNT.Image) of its DataTable as .NET's does, where Mono generates no column for it. Its rows are at
''' least as tall as their text: Mono draws no text at all in a cell too low for the font (the designers' 20 pixel
''' rows with the 11.25 point fallback of Californian FB).
''' </summary>
Public Class MyDataGridView
    Inherits System.Windows.Forms.DataGridView

    Protected Overrides Function CreateColumnsInstance() As DataGridViewColumnCollection
        Return New ColumnCollection(Me)
    End Function

    ''' <summary>The picture columns added for the current binding.</summary>
    Private ReadOnly PictureColumns As New List(Of DataGridViewColumn)

    ''' <summary>
    ''' Each binding drops the picture columns added for the one before (Mono keeps them, first) and
    ''' inserts them anew at their fields' positions, where .NET's grid generates them, so that the
    ''' forms reading a row's Cells by position find the query's order.
    ''' </summary>
    Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
        For Each Picture As DataGridViewColumn In PictureColumns
            If MyBase.Columns.Contains(Picture) Then MyBase.Columns.Remove(Picture)
        Next
        PictureColumns.Clear()
        MyBase.OnDataSourceChanged(e)
        FitRows(0, Rows.Count)
        Dim Table As DataTable = TryCast(DataSource, DataTable)
        If Table Is Nothing OrElse Not AutoGenerateColumns Then Exit Sub
        For Each Field As DataColumn In Table.Columns
            If Field.DataType Is GetType(Byte()) AndAlso Columns(Field.ColumnName) Is Nothing Then
                Dim Picture As New DataGridViewImageColumn With {.Name = Field.ColumnName, .HeaderText = Field.ColumnName, .DataPropertyName = Field.ColumnName}
                MyBase.Columns.Insert(Math.Min(Field.Ordinal, MyBase.Columns.Count), Picture)
                PictureColumns.Add(Picture)
            End If
        Next
    End Sub

    Protected Overrides Sub OnRowsAdded(ByVal e As DataGridViewRowsAddedEventArgs)
        FitRows(e.RowIndex, e.RowCount)
        MyBase.OnRowsAdded(e)
    End Sub

    ''' <summary>Makes Count rows from First at least as tall as the text of the grid's font.</summary>
    Private Sub FitRows(ByVal First As Integer, ByVal Count As Integer)
        Dim Needed As Integer = If(RowTemplate.DefaultCellStyle.Font, DefaultCellStyle.Font).Height + 6
        For i As Integer = First To Math.Min(First + Count, Rows.Count) - 1
            If Rows(i).Height < Needed Then Rows(i).Height = Needed
        Next
    End Sub

    Public Shadows ReadOnly Property Columns() As ColumnCollection
        Get
            Return CType(MyBase.Columns, ColumnCollection)
        End Get
    End Property

    Public Class ColumnCollection
        Inherits DataGridViewColumnCollection

        Public Sub New(ByVal Grid As DataGridView)
            MyBase.New(Grid)
        End Sub

        ''' <summary>The column of that name, compared without regard to case; Nothing when there is none.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal columnName As String) As DataGridViewColumn
            Get
                For Each Column As DataGridViewColumn In Me
                    If String.Equals(Column.Name, columnName, StringComparison.OrdinalIgnoreCase) Then Return Column
                Next
                Return Nothing
            End Get
        End Property
    End Class
End Class
