' Exposes the page-level settings of the voucher being designed (bill identity, margins, paper,
' printer, tables, zoom and condition) as properties for a property grid. Every property reads and
' writes a member reached through CUI_Voucher, so edits apply to the voucher at once, and the bill
' identity members are the same ones the line property class uses. The page size and margins set
' here decide the widest line that CUI_Line_Propery.L15_Size will accept. No setter in this class
' checks or converts its value.
Imports System.ComponentModel

Public Class CUI_Page_Property

    ''' <summary>
    ''' Unlike the matching line entries, the bill identity properties here are editable. Changing
    ''' them also changes what the line grid shows.
    ''' </summary>
    <TypeConverter(GetType(ClsBilltype)), CategoryAttribute("01.GENERAL")> _
    Public Property P01_BillFor() As String
        Get
            Return CUI_Voucher._PBillFor
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillFor = value
        End Set
    End Property
    <CategoryAttribute("01.GENERAL")> _
    Public Property P02_BillID() As String
        Get
            Return CUI_Voucher._PBillID
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillID = value
        End Set
    End Property
    <CategoryAttribute("01.GENERAL"), DefaultValue("")> _
    Public Property P03_BillName() As String
        Get
            Return CUI_Voucher._PBillName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillName = value
        End Set
    End Property

    ''' <summary>
    ''' Padding values are given in the order left, top, right, bottom. With this default, 2 + 2
    ''' columns are taken from the page width when line widths are checked.
    ''' </summary>
    <CategoryAttribute("04.MARGIN"), DefaultValue(GetType(Padding), "2, 1, 2, 1")> _
    Public Property P12_Margin() As Padding
        Get
            Return CUI_Voucher._PMargin
        End Get
        Set(ByVal value As Padding)
            CUI_Voucher._PMargin = value
        End Set
    End Property
    <CategoryAttribute("05.DEFAULT PRINT"), DefaultValue(True)> _
    Public Property P13_Setdefault() As Boolean
        Get
            Return CUI_Voucher._PSetDefault
        End Get
        Set(ByVal value As Boolean)
            CUI_Voucher._PSetDefault = value
        End Set
    End Property
    <CategoryAttribute("06.PAGE TYPE"), DefaultValue("")> _
    <TypeConverter(GetType(ClsPageType))> _
    Public Property P14_Pagetype() As String
        Get
            Return CUI_Voucher._PPaperType
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PPaperType = value
        End Set
    End Property
    ''' <summary>
    ''' The row count is kept as a string, so the default is the text "66" rather than a number.
    ''' Nothing here ties it to the height of P16_Size, although both default to 66.
    ''' </summary>
    <CategoryAttribute("07.PAGE MAXROW"), DefaultValue("66")> _
    Public Property P15_Rows() As String
        Get
            Return CUI_Voucher._PPaperRows
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PPaperRows = value
        End Set
    End Property
    ''' <summary>
    ''' The width of this size, minus the left and right margins, is the limit used when a line size
    ''' is set. Shrinking the page does not resize lines that were set earlier.
    ''' </summary>
    <CategoryAttribute("08.PAGE SIZE"), DefaultValue(GetType(Drawing.Size), "80, 66")> _
    Public Property P16_Size() As Drawing.Size
        Get
            Return CUI_Voucher._PPaperSize
        End Get
        Set(ByVal value As Drawing.Size)
            CUI_Voucher._PPaperSize = value
        End Set
    End Property
    <CategoryAttribute("08.PAGE SIZE"), DefaultValue("")> _
    <TypeConverter(GetType(ClsPaperName))> _
    Public Property P17_PaperName() As String
        Get
            Return CUI_Voucher._PPaperName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PPaperName = value
        End Set
    End Property
    <CategoryAttribute("09.PRINTER"), DefaultValue("")> _
    <TypeConverter(GetType(ClsPrinterName))> _
    Public Property P18_Printername() As String
        Get
            Return CUI_Voucher._PPrinterName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PPrinterName = value
        End Set
    End Property
    <CategoryAttribute("10.TABLES"), DefaultValue("")> _
    <TypeConverter(GetType(ClsTableList))> _
    Public Property P19_Table() As String
        Get
            Return CUI_Voucher._PTableList
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PTableList = value
        End Set
    End Property
    <CategoryAttribute("11.BASE TABLE")> _
    <TypeConverter(GetType(ClsBaseTable))> _
    Public Property P20_BaseTable() As String
        Get
            Return CUI_Voucher._PBaseTable
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBaseTable = value
        End Set
    End Property
    <CategoryAttribute("11.BASE TABLE")> _
    <TypeConverter(GetType(ClsBaseField))> _
    Public Property P21_BaseField() As String
        Get
            Return CUI_Voucher._PBaseField
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBaseField = value
        End Set
    End Property

    ''' <summary>
    ''' Zoom is read-only in the grid, so it can only be changed by code that uses this setter.
    ''' </summary>
    <CategoryAttribute("12.ZOOM"), [ReadOnly](True)> _
    <TypeConverter(GetType(ClsBaseField))> _
    Public Property P22_Zoom() As String
        Get
            Return CUI_Voucher._PZoom
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PZoom = value
        End Set
    End Property


    ''' <summary>
    ''' The condition text is stored exactly as entered, with no converter and no check.
    ''' </summary>
    <CategoryAttribute("13.CONDITION")> _
    Public Property P23_Condition() As String
        Get
            Return CUI_Voucher._PCondition
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PCondition = value
        End Set
    End Property

End Class
