''' <summary>
''' Property grid view of the field selected on CUI_Voucher. It keeps no state of its own: every
''' getter and setter goes straight to a CUI_Voucher member, so all instances show the same values.
''' A change to the bill or line members here also shows in CuI_Head_Property, which uses the same
''' members.
''' </summary>
Public Class CUI_Field_Propery
    Inherits System.ComponentModel.StringConverter

    ''' <summary>
    ''' The number in each category name and the F-number in each property name set the display
    ''' order, because the property grid sorts categories and properties by name. ReadOnly only
    ''' stops editing in the grid; code can still assign through the setter.
    ''' </summary>
    <System.ComponentModel.Category("01.General"), _
    System.ComponentModel.ReadOnly(True), _
    System.ComponentModel.TypeConverter(GetType(ClsBilltype))> _
    Public Property F01_BillFor() As String
        Get
            Return CUI_Voucher._PBillFor
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillFor = value
        End Set
    End Property

    <System.ComponentModel.Category("01.General"), System.ComponentModel.ReadOnly(True)> _
    Public Property F02_BillName() As String
        Get
            Return CUI_Voucher._PBillName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillName = value
        End Set
    End Property

    <System.ComponentModel.Category("01.General"), System.ComponentModel.ReadOnly(True)> _
    Public Property F03_LineHead() As String
        Get
            ' _LLineHead is also the value that F43_Table tests for "BODY", so writing it through
            ' this setter changes how F43 later reads and writes the base table.
            Return CUI_Voucher._LLineHead
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LLineHead = value
        End Set
    End Property

    <System.ComponentModel.Category("01.General"), System.ComponentModel.ReadOnly(True)> _
    Public Property F04_LineName() As String
        Get
            Return CUI_Voucher._LLineName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LLineName = value
        End Set
    End Property

    <System.ComponentModel.Category("01.General"), System.ComponentModel.ReadOnly(True)> _
    Public Property F05_FieldID() As String
        Get
            ' F05 is the last read-only item in 01.General; F06 is read-only too but is listed
            ' apart, and from F07 on the general items can be edited in the grid.
            Return CUI_Voucher._FFieldID
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFieldID = value
        End Set
    End Property

    ''' <summary>
    ''' With no Category attribute, this property appears under the grid's default Misc group, not
    ''' with the other general items.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), _
    System.ComponentModel.TypeConverter(GetType(ClsFieldType))> _
    Public Property F06_FieldType() As String
        Get
            ' The stored value is the plain string in _FFieldType; ClsFieldType only takes part in
            ' how the grid converts and offers it.
            Return CUI_Voucher._FFieldType
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFieldType = value
        End Set
    End Property

    <System.ComponentModel.Category("01.General")> _
    Public Property F07_FieldName() As String
        Get
            ' F07_FieldName has no ReadOnly attribute, so it is the first general item the user
            ' can edit, and each accepted edit goes straight into _FFieldName with no check here.
            Return CUI_Voucher._FFieldName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFieldName = value
        End Set
    End Property

    <System.ComponentModel.Category("01.General")> _
    Public Property F09_Visible() As Boolean
        Get
            ' A Boolean property gets the grid's standard True/False drop-down, so this item and
            ' the other Boolean items need no converter attribute.
            Return CUI_Voucher._FVisible
        End Get
        Set(ByVal value As Boolean)
            CUI_Voucher._FVisible = value
        End Set
    End Property

    ''' <summary>
    ''' Category names sort as text, so "04.Border" is listed before "05.Border Info", and the
    ''' border switch appears above the style choice.
    ''' </summary>
    <System.ComponentModel.Category("04.Border")> _
    Public Property F13_Border() As Boolean
        Get
            Return CUI_Voucher._FBorder
        End Get
        Set(ByVal value As Boolean)
            CUI_Voucher._FBorder = value
        End Set
    End Property

    <System.ComponentModel.Category("05.Border Info"), _
    System.ComponentModel.TypeConverter(GetType(Cls_CUS_BorderStyle)), _
    System.ComponentModel.DefaultValue("")> _
    Public Property F15_Borderstyle() As String
        Get
            ' With DefaultValue(""), the grid shows the style in bold whenever the stored value is
            ' not the empty string, and the grid's Reset command sets it back to "".
            Return CUI_Voucher._FBorderStyle
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FBorderStyle = value
        End Set
    End Property

    ''' <summary>
    ''' Size is a structure, so editing Width or Height in the grid writes a whole new Size back
    ''' through this setter.
    ''' </summary>
    <System.ComponentModel.Category("06.Size")> _
     Public Property F17_Size() As Size
        Get
            ' The getter hands back a copy of _FSize, so code that changes Width on the result
            ' leaves _FSize as it was; code has to assign a whole Size through the setter.
            Return CUI_Voucher._FSize
        End Get
        Set(ByVal value As Size)
            CUI_Voucher._FSize = value
        End Set
    End Property

    <System.ComponentModel.Category("07.Alignment"), _
    System.ComponentModel.TypeConverter(GetType(ClsHorizantal))> _
    Public Property F19_Horizantal() As String
        Get
            ' The stored value is the text the grid commits through ClsHorizantal; this class does
            ' no alignment with it.
            Return CUI_Voucher._FHorizantal
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FHorizantal = value
        End Set
    End Property

    <System.ComponentModel.Category("09.Format"), _
    System.ComponentModel.TypeConverter(GetType(ClsDataType))> _
    Public Property F21_DataType() As String
        Get
            ' Within 09.Format the F-numbers place the data type first, then decimal places (F22),
            ' number-to-word (F23) and date format (F24).
            Return CUI_Voucher._FDataType
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FDataType = value
        End Set
    End Property

    ''' <summary>
    ''' Shown as text but stored as an integer, so the grid offers no numeric editor for it.
    ''' </summary>
    <System.ComponentModel.Category("09.Format")> _
    Public Property F22_DecimalPlace() As String
        Get
            ' CStr turns the stored integer into text for the grid, so a stored 2 shows as "2" and
            ' a stored 0 shows as "0".
            Return CStr(CUI_Voucher._FDecimalPlace)
        End Get
        Set(ByVal value As String)
            ' CInt rounds a tie to the nearest even number, so "2.5" stores 2 and "3.5" stores 4.
            ' Empty or non-numeric text throws here and nothing is stored.
            CUI_Voucher._FDecimalPlace = CInt(value)
        End Set
    End Property

    <System.ComponentModel.Category("09.Format")> _
    Public Property F23_Numbertoword() As Boolean
        Get
            Return CUI_Voucher._FNumberToWord
        End Get
        Set(ByVal value As Boolean)
            ' The flag is stored on its own; nothing here ties it to F21_DataType or
            ' F22_DecimalPlace.
            CUI_Voucher._FNumberToWord = value
        End Set
    End Property

    <System.ComponentModel.Category("09.Format"), _
    System.ComponentModel.TypeConverter(GetType(ClsDateFormat))> _
    Public Property F24_DateFormat() As String
        Get
            Return CUI_Voucher._FDateFormat
        End Get
        Set(ByVal value As String)
            ' The date format is kept as the chosen text; this class applies no formatting with
            ' it.
            CUI_Voucher._FDateFormat = value
        End Set
    End Property

    <System.ComponentModel.Category("10.Text Info"), _
    System.ComponentModel.TypeConverter(GetType(ClsPrefix))> _
    Public Property F25_Prefix() As String
        Get
            Return CUI_Voucher._FPrefix
        End Get
        Set(ByVal value As String)
            ' Prefix, suffix, the two find/replace pairs and the remove-character text are each
            ' stored as a separate string; this class does not combine or apply them.
            CUI_Voucher._FPrefix = value
        End Set
    End Property

    <System.ComponentModel.Category("10.Text Info")> _
    Public Property F26_Suffix() As String
        Get
            Return CUI_Voucher._FSuffix
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FSuffix = value
        End Set
    End Property

    <System.ComponentModel.Category("10.Text Info")> _
    Public Property F27_Find_I() As String
        Get
            ' F27 with F28 and F29 with F30 form pairs only by name and order; each setter writes
            ' just its own member, so changing a find text leaves its replace text as it was.
            Return CUI_Voucher._FFindI
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFindI = value
        End Set
    End Property

    <System.ComponentModel.Category("10.Text Info")> _
    Public Property F28_Replace_I() As String
        Get
            Return CUI_Voucher._FReplaceI
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FReplaceI = value
        End Set
    End Property

    <System.ComponentModel.Category("10.Text Info")> _
    Public Property F29_Find_II() As String
        Get
            Return CUI_Voucher._FFindII
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFindII = value
        End Set
    End Property

    <System.ComponentModel.Category("10.Text Info")> _
    Public Property F30_Replace_II() As String
        Get
            Return CUI_Voucher._FReplaceII
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FReplaceII = value
        End Set
    End Property

    <System.ComponentModel.Category("10.Text Info")> _
    Public Property F32_RemoveChar() As String
        Get
            Return CUI_Voucher._FRemoveChar
        End Get
        Set(ByVal value As String)
            ' The text is stored as entered, including an empty string; nothing here splits it or
            ' checks it.
            CUI_Voucher._FRemoveChar = value
        End Set
    End Property

    <System.ComponentModel.Category("12.Formula")> _
    Public Property F35_Formula() As Boolean
        Get
            Return CUI_Voucher._FFormula
        End Get
        Set(ByVal value As Boolean)
            ' Turning F35_Formula off does not clear F36_FormulaType or F37_FormulaExpression;
            ' each of the three members keeps its value until it is set directly.
            CUI_Voucher._FFormula = value
        End Set
    End Property

    <System.ComponentModel.Category("12.Formula"), _
    System.ComponentModel.TypeConverter(GetType(ClsFormula))> _
    Public Property F36_FormulaType() As String
        Get
            Return CUI_Voucher._FFormulaType
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFormulaType = value
        End Set
    End Property

    <System.ComponentModel.Category("12.Formula")> _
    Public Property F37_FormulaExpression() As String
        Get
            Return CUI_Voucher._FFormulaExpression
        End Get
        Set(ByVal value As String)
            ' The expression is stored as raw text, with no parsing or check in this setter.
            CUI_Voucher._FFormulaExpression = value
        End Set
    End Property

    <System.ComponentModel.Category("13.Sort"), _
    System.ComponentModel.TypeConverter(GetType(ClsSort))> _
    Public Property F38_Sort() As String
        Get
            Return CUI_Voucher._FSort
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FSort = value
        End Set
    End Property

    <System.ComponentModel.Category("14.Summary"), _
    System.ComponentModel.TypeConverter(GetType(ClsFunction))> _
    Public Property F39_Function() As String
        Get
            ' The grid label is F39_Function while the member is _FFunctions; both refer to the
            ' same single string value.
            Return CUI_Voucher._FFunctions
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFunctions = value
        End Set
    End Property

    <System.ComponentModel.Category("14.Summary")> _
    Public Property F40_PageTotal() As Boolean
        Get
            Return CUI_Voucher._FPageTotal
        End Get
        Set(ByVal value As Boolean)
            ' The page-total flag is independent of F39_Function; setting one does not change the
            ' other.
            CUI_Voucher._FPageTotal = value
        End Set
    End Property

    <System.ComponentModel.Category("15.Condition")> _
    Public Property F41_Condition() As String
        Get
            ' This category and 15.PrintOnPage both start with "15."; the grid sorts by the full
            ' name, so "15.Condition" comes before "15.PrintOnPage" because C sorts before P.
            Return CUI_Voucher._FCondition
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FCondition = value
        End Set
    End Property

    <System.ComponentModel.Category("15.PrintOnPage"), _
    System.ComponentModel.TypeConverter(GetType(ClsPrintOnPage))> _
   Public Property F42_OnPage() As String
        Get
            Return CUI_Voucher._FOnPage
        End Get
        Set(ByVal value As String)
            ' Whatever text the grid commits through ClsPrintOnPage is stored unchanged in
            ' _FOnPage.
            CUI_Voucher._FOnPage = value
        End Set
    End Property

    ''' <summary>
    ''' For a BODY line the base table always follows the voucher's base table in _PBaseTable. Other
    ''' line heads keep their own choice.
    ''' </summary>
    <System.ComponentModel.Category("16.Base Table"), _
    System.ComponentModel.TypeConverter(GetType(ClassTable)), _
    System.ComponentModel.Description("Good")> _
   Public Property F43_Table() As String
        Get
            ' Reading this property changes state: for a BODY line it copies _PBaseTable into
            ' _FBaseTable before returning it.
            If CUI_Voucher._LLineHead = "BODY" Then
                ' Copying first keeps _FBaseTable in step for code that reads it directly after
                ' the grid has shown this property. Example: on a BODY line with _PBaseTable "A"
                ' and _FBaseTable "B", one read returns "A" and leaves _FBaseTable as "A".
                CUI_Voucher._FBaseTable = CUI_Voucher._PBaseTable
                Return CUI_Voucher._FBaseTable
            Else
                ' For any other line head, including an empty one, the field's own base table is
                ' returned and nothing is copied.
                Return CUI_Voucher._FBaseTable
            End If
        End Get
        Set(ByVal value As String)
            ' For a BODY line the grid's value is dropped and _FBaseTable is reset to _PBaseTable.
            If CUI_Voucher._LLineHead = "BODY" Then
                ' If a user picks table "C" on a BODY line, _FBaseTable becomes _PBaseTable again,
                ' so the grid redisplays the voucher's table and the pick is lost.
                CUI_Voucher._FBaseTable = CUI_Voucher._PBaseTable
            Else
                ' _LLineHead is tested only at the moment of the write, so changing F03_LineHead
                ' to or from "BODY" later does not rewrite an already stored _FBaseTable until F43
                ' is read or set again.
                CUI_Voucher._FBaseTable = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The field list for the base table comes from ClsTable, not from ClassTable, which lists the
    ''' tables.
    ''' </summary>
    <System.ComponentModel.Category("16.Base Table"), _
    System.ComponentModel.TypeConverter(GetType(ClsTable)), _
    System.ComponentModel.Description("Good")> _
   Public Property F44_Field() As String
        Get
            ' The base field is kept apart from the base table; changing F43 neither clears nor
            ' checks the field stored here.
            Return CUI_Voucher._FBaseField
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FBaseField = value
        End Set
    End Property

    <System.ComponentModel.Category("17.Table I"), _
    System.ComponentModel.TypeConverter(GetType(ClassTable)), _
    System.ComponentModel.Description("Good")> _
   Public Property F45_Table_I() As String
        Get
            ' Each numbered table group repeats the base-table layout: the table choice uses
            ' ClassTable like F43, the field and show items use the group's own converter, and the
            ' grid shows "Good" as the help text for each. Unlike F43 there is no BODY rule here,
            ' so the value written is always the value stored.
            Return CUI_Voucher._FTable1
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FTable1 = value
        End Set
    End Property

    <System.ComponentModel.Category("17.Table I"), _
    System.ComponentModel.TypeConverter(GetType(ClsTable1)), _
    System.ComponentModel.Description("Good")> _
   Public Property F46_Field_I() As String
        Get
            ' Changing F45_Table_I does not reset this field; a field chosen for one table stays
            ' stored if the table changes.
            Return CUI_Voucher._FField1
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FField1 = value
        End Set
    End Property

    <System.ComponentModel.Category("17.Table I"), _
    System.ComponentModel.TypeConverter(GetType(ClsTable1)), _
    System.ComponentModel.Description("Good")> _
   Public Property F47_Show_I() As String
        Get
            ' F47_Show_I shares ClsTable1 with F46, so both are converted the same way, yet each
            ' writes its own member.
            Return CUI_Voucher._FShow1
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FShow1 = value
        End Set
    End Property

    <System.ComponentModel.Category("18.Table II"), _
    System.ComponentModel.TypeConverter(GetType(ClassTable)), _
    System.ComponentModel.Description("Good")> _
   Public Property F48_Table_II() As String
        Get
            ' Table II follows the same pattern as Table I, with ClsTable2 for its field and show
            ' items and its own three members.
            Return CUI_Voucher._FTable2
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FTable2 = value
        End Set
    End Property

    <System.ComponentModel.Category("18.Table II"), _
    System.ComponentModel.TypeConverter(GetType(ClsTable2)), _
    System.ComponentModel.Description("Good")> _
   Public Property F49_Field_II() As String
        Get
            Return CUI_Voucher._FField2
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FField2 = value
        End Set
    End Property

    <System.ComponentModel.Category("18.Table II"), _
    System.ComponentModel.TypeConverter(GetType(ClsTable2)), _
    System.ComponentModel.Description("Good")> _
   Public Property F50_Show_II() As String
        Get
            Return CUI_Voucher._FShow2
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FShow2 = value
        End Set
    End Property

    <System.ComponentModel.Category("19.Table III"), _
    System.ComponentModel.TypeConverter(GetType(ClassTable)), _
    System.ComponentModel.Description("Good")> _
   Public Property F51_Table_III() As String
        Get
            ' Table III follows the same pattern, with ClsTable3 for its field and show items.
            Return CUI_Voucher._FTable3
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FTable3 = value
        End Set
    End Property

    <System.ComponentModel.Category("19.Table III"), _
    System.ComponentModel.TypeConverter(GetType(ClsTable3)), _
    System.ComponentModel.Description("Good")> _
   Public Property F52_Field_III() As String
        Get
            Return CUI_Voucher._FField3
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FField3 = value
        End Set
    End Property

    <System.ComponentModel.Category("19.Table III"), _
    System.ComponentModel.TypeConverter(GetType(ClsTable3)), _
    System.ComponentModel.Description("Good")> _
   Public Property F53__Show_III() As String
        Get
            ' The double underscore in F53__Show_III does not move it: "F53" still sorts after
            ' "F52", so it stays last in 19.Table III.
            Return CUI_Voucher._FShow3
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FShow3 = value
        End Set
    End Property

    <System.ComponentModel.Category("20.Table IV"), _
    System.ComponentModel.TypeConverter(GetType(ClassTable)), _
    System.ComponentModel.Description("Good")> _
    Public Property F54_Table_IV() As String
        Get
            ' Table IV is the last group, and "20.Table IV" sorts after "19.Table III", so it
            ' appears at the bottom of the grid.
            Return CUI_Voucher._FTable4
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FTable4 = value
        End Set
    End Property

    <System.ComponentModel.Category("20.Table IV"), _
    System.ComponentModel.TypeConverter(GetType(ClsTable4)), _
    System.ComponentModel.Description("Good")> _
    Public Property F55_Field_IV() As String
        Get
            Return CUI_Voucher._FField4
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FField4 = value
        End Set
    End Property

    <System.ComponentModel.Category("20.Table IV"), _
    System.ComponentModel.TypeConverter(GetType(ClsTable4)), _
    System.ComponentModel.Description("Good")> _
   Public Property F56_Show_IV() As String
        Get
            Return CUI_Voucher._FShow4
        End Get
        Set(ByVal value As String)
            ' As in the other groups, this setter writes only _FShow4 and leaves the table and
            ' field members of Table IV unchanged.
            CUI_Voucher._FShow4 = value
        End Set
    End Property

End Class
