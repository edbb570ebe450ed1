''' <summary>
''' Layout of a text-mode (CUI) report or bill: the page, line, field and head property sheets
''' (CUI_Page_Property, CUI_Line_Propery, CUI_Field_Propery, CuI_Head_Property) side by side in
''' PropertyGrids. The sheets keep nothing themselves: they read and write these Shared fields.
''' DOS_PREVIEW opens it from its Config item and lays out and prints its text page by the page
''' values (paper width in characters, rows a page, margins in characters and lines, printer);
''' Preview is that page, laid out again after every change.
''' </summary>
Public Class CUI_Voucher
    Inherits System.Windows.Forms.Form

    Public Shared _PBillFor, _PBillName, _PBillID, _PPaperType, _PPaperName, _PPrinterName, _PTableList, _PBaseTable, _PBaseField, _PZoom, _PCondition As String
    Public Shared _PPaperRows As String = "66"
    Public Shared _PMargin As New Padding(2, 1, 2, 1)
    Public Shared _PPaperSize As New Size(80, 66)
    Public Shared _PSetDefault As Boolean = True
    Public Shared _LLineHead, _LLineName, _LLineID, _LBorderStyle, _LMergeLine, _LOnPage, _LTFWidth, _HTotalLines, _HTotalHeight As String
    Public Shared _LVisible As Boolean = True
    Public Shared _LBorder As Boolean
    Public Shared _LSize As New Size(76, 1)
    Public Shared _FFieldID, _FFieldType, _FFieldName, _FBorderStyle, _FHorizantal, _FDataType, _FDecimalPlace, _FDateFormat, _FPrefix, _FSuffix As String
    Public Shared _FFindI, _FReplaceI, _FFindII, _FReplaceII, _FRemoveChar, _FFormulaType, _FFormulaExpression, _FSort, _FFunctions, _FCondition, _FOnPage As String
    Public Shared _FBaseTable, _FBaseField, _FTable1, _FField1, _FShow1, _FTable2, _FField2, _FShow2, _FTable3, _FField3, _FShow3, _FTable4, _FField4, _FShow4 As String
    Public Shared _FVisible As Boolean = True
    Public Shared _FBorder, _FNumberToWord, _FFormula, _FPageTotal As Boolean
    Public Shared _FSize As New Size(10, 1)

    Public Preview As DOS_PREVIEW
    Friend WithEvents PageGrid As New PropertyGrid With {.Dock = DockStyle.Fill, .SelectedObject = New CUI_Page_Property}
    Friend WithEvents LineGrid As New PropertyGrid With {.Dock = DockStyle.Fill, .SelectedObject = New CUI_Line_Propery}
    Friend WithEvents FieldGrid As New PropertyGrid With {.Dock = DockStyle.Fill, .SelectedObject = New CUI_Field_Propery}
    Friend WithEvents HeadGrid As New PropertyGrid With {.Dock = DockStyle.Fill, .SelectedObject = New CuI_Head_Property}

    Public Sub New()
        Dim Sheets As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 4, .RowCount = 2}
        For Each Sheet In {("PAGE", PageGrid), ("LINE", LineGrid), ("FIELD", FieldGrid), ("HEAD", HeadGrid)}
            Sheets.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25))
            Sheets.Controls.Add(New Label With {.Text = Sheet.Item1, .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)})
        Next
        Sheets.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        Sheets.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        Sheets.Controls.AddRange(New Control() {PageGrid, LineGrid, FieldGrid, HeadGrid})
        Controls.Add(Sheets)
        Text = "CUI LAYOUT"
    End Sub

    ''' <summary>A change on one sheet shows on the others (they share fields) and in the preview.</summary>
    Private Sub Grid_PropertyValueChanged(ByVal s As Object, ByVal e As PropertyValueChangedEventArgs) Handles PageGrid.PropertyValueChanged, LineGrid.PropertyValueChanged, FieldGrid.PropertyValueChanged, HeadGrid.PropertyValueChanged
        For Each Grid In {PageGrid, LineGrid, FieldGrid, HeadGrid}
            If Grid IsNot s Then Grid.Refresh()
        Next
        If Preview IsNot Nothing AndAlso Not Preview.IsDisposed Then Preview.LayoutPages()
    End Sub
End Class
