''' <summary>
''' Exposes voucher header values as properties for a property grid, grouped into GENERAL and LINE
''' categories and marked read-only so the grid shows them without letting the user edit them. Each
''' getter and setter passes straight through to a member of CUI_Voucher, so this class keeps no
''' state of its own.
''' </summary>
Public Class CuI_Head_Property
    Inherits System.ComponentModel.StringConverter

    ''' <summary>
    ''' The TypeConverter attribute hands display and conversion of this value to ClsBilltype.
    ''' ReadOnly only blocks editing in the grid; code can still call the setter.
    ''' </summary>
    <System.ComponentModel.Category("01.GENERAL"), _
    System.ComponentModel.ReadOnly(True), _
    System.ComponentModel.TypeConverter(GetType(ClsBilltype))> _
    Public Property H01_BILLFOR() As String
        Get
            Return CUI_Voucher._PBillFor
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillFor = value
        End Set
    End Property

    <System.ComponentModel.Category("01.GENERAL"), System.ComponentModel.ReadOnly(True)> _
     Public Property H02_BILLNAME() As String
        Get
            Return CUI_Voucher._PBillName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillName = value
        End Set
    End Property

    ''' <summary>
    ''' The "01." and "02." prefixes make the GENERAL category sort before LINE when the grid orders
    ''' categories by name.
    ''' </summary>
    <System.ComponentModel.Category("02.LINE"), _
    System.ComponentModel.ReadOnly(True)> _
    Public Property H03_LINEHEAD() As String
        Get
            Return CUI_Voucher._LLineHead
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LLineHead = value
        End Set
    End Property

    <System.ComponentModel.Category("02.LINE"), _
    System.ComponentModel.ReadOnly(True)> _
    Public Property H04_TOTALLINES() As String
        Get
            Return CUI_Voucher._HTotalLines
        End Get
        Set(ByVal value As String)
            ' The value is stored as a String with no check that it is numeric.
            CUI_Voucher._HTotalLines = value
        End Set
    End Property

    <System.ComponentModel.Category("02.LINE"), _
    System.ComponentModel.ReadOnly(True)> _
    Public Property H05_TOTALHEIGHT() As String
        Get
            Return CUI_Voucher._HTotalHeight
        End Get
        Set(ByVal value As String)
            ' Writing here changes the shared CUI_Voucher value, which every instance of this
            ' class then reads.
            CUI_Voucher._HTotalHeight = value
        End Set
    End Property

End Class
