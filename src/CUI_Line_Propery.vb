' Exposes the layout settings of the currently selected voucher line as properties that a property
' grid can display and edit. Each property reads and writes a member reached through CUI_Voucher,
' so the object holds no state of its own and an edit takes effect there at once. The bill
' identity properties use the same CUI_Voucher members as the page property class, so a value set
' in either grid shows in both. The numbered category names and the L-numbered property names
' control how the grid groups and orders the entries.
Imports System.ComponentModel
Imports System.Drawing.Design.UITypeEditor

Public Class CUI_Line_Propery
    Inherits StringConverter

    ''' <summary>
    ''' The General entries are marked read-only, so the grid shows the bill and line identity
    ''' without letting the user change it there. The setters still assign to CUI_Voucher when this
    ''' class is used from code.
    ''' </summary>
    <TypeConverter(GetType(ClsBilltype)), CategoryAttribute("01.General"), [ReadOnly](True)> _
    Public Property L01_BillFor() As String
        Get
            Return CUI_Voucher._PBillFor
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillFor = value
        End Set
    End Property

    <CategoryAttribute("01.General"), [ReadOnly](True)> _
    Public Property L02_BillName() As String
        Get
            Return CUI_Voucher._PBillName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillName = value
        End Set
    End Property

    <CategoryAttribute("01.General"), [ReadOnly](True)> _
    Public Property L03_BillID() As String
        Get
            Return CUI_Voucher._PBillID
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillID = value
        End Set
    End Property

    <CategoryAttribute("01.General"), [ReadOnly](True)> _
    Public Property L04_LineID() As String
        Get
            Return CUI_Voucher._LLineID
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LLineID = value
        End Set
    End Property

    <CategoryAttribute("01.General"), [ReadOnly](True)> _
    Public Property L05_LineHead() As String
        Get
            Return CUI_Voucher._LLineHead
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LLineHead = value
        End Set
    End Property

    <CategoryAttribute("01.General"), [ReadOnly](True)> _
    Public Property L06_LineName() As String
        Get
            Return CUI_Voucher._LLineName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LLineName = value
        End Set
    End Property


    ''' <summary>
    ''' The DefaultValue attributes here and below tell the grid which value counts as the default,
    ''' so that it can mark any other value as changed and support resetting to it.
    ''' </summary>
    <CategoryAttribute("02.Appearance"), DefaultValue(True)> _
    Public Property L07_Visible() As Boolean
        Get
            Return CUI_Voucher._LVisible
        End Get
        Set(ByVal value As Boolean)
            CUI_Voucher._LVisible = value
        End Set
    End Property


    <CategoryAttribute("05.Border"), DefaultValue(False)> _
    Public Property L11_Border() As Boolean
        Get
            Return CUI_Voucher._LBorder
        End Get
        Set(ByVal value As Boolean)
            CUI_Voucher._LBorder = value
        End Set
    End Property

    <CategoryAttribute("05.Border"), DefaultValue("")> _
    <TypeConverter(GetType(Cls_CUS_BorderStyle))> _
    Public Property L13_Borderstyle() As String
        Get
            Return CUI_Voucher._LBorderStyle
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LBorderStyle = value
        End Set
    End Property

    ''' <summary>
    ''' The default width of 76 equals the printable width of the default page: 80 columns minus the
    ''' default left and right margins of 2 each.
    ''' </summary>
    <CategoryAttribute("06.Size"), DefaultValue(GetType(Size), "76, 1")> _
    Public Property L15_Size() As Size
        Get
            Return CUI_Voucher._LSize
        End Get
        Set(ByVal value As Size)
            ' The new size is accepted only if its width fits between the page margins; otherwise
            ' it is dropped and the old size stays, with no error. With an 80 wide page and
            ' margins 2, 1, 2, 1 the limit is 80 - (2 + 2) = 76, so a width of 76 is stored and 77
            ' is ignored. The height is not checked.
            If CUI_Voucher._PPaperSize.Width - (CUI_Voucher._PMargin.Left + CUI_Voucher._PMargin.Right) >= value.Width Then
                CUI_Voucher._LSize = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Converter for L15_MergeLine that makes the grid show None, Left, Center and Right as a
    ''' drop-down list. It does not override GetStandardValuesExclusive, so the base behaviour
    ''' applies and text outside the list can still be typed.
    ''' </summary>
    Public Class ClsMergeLine
        Inherits StringConverter
        Overrides Function GetStandardValues(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection

            Dim ArrayList1 As System.Collections.ArrayList = New System.Collections.ArrayList

            ArrayList1.Add("None")
            ArrayList1.Add("Left")
            ArrayList1.Add("Center")
            ArrayList1.Add("Right")
            Return New System.ComponentModel.TypeConverter.StandardValuesCollection(ArrayList1)
        End Function
        ''' <summary>
        ''' Returning True is what makes the grid offer the values from GetStandardValues as a list.
        ''' </summary>
        Overrides Function GetStandardValuesSupported(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As Boolean
            Return True
        End Function
    End Class
    <CategoryAttribute("06.MERGE LINE"), DefaultValue("")> _
    <TypeConverter(GetType(ClsMergeLine))> _
    Public Property L15_MergeLine() As String
        Get
            Return CUI_Voucher._LMergeLine
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LMergeLine = value
        End Set
    End Property


    <CategoryAttribute("07.PrintOnPage")> _
    <TypeConverter(GetType(ClsPrintOnPage))> _
    Public Property L16_OnPage() As String
        Get
            Return CUI_Voucher._LOnPage
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LOnPage = value
        End Set
    End Property

    ''' <summary>
    ''' The plain StringConverter leaves the total field width as free text with no list. The value
    ''' is stored as the string that was entered.
    ''' </summary>
    <TypeConverter(GetType(StringConverter))> _
    <CategoryAttribute("08.Total Field Width")> _
    Public Property L16_LineWidth() As String
        Get
            Return CUI_Voucher._LTFWidth
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LTFWidth = value
        End Set
    End Property

End Class
