''' <summary>
''' Drop-down lists of the CUI property sheets, each a StringConverter like
''' CUI_Line_Propery.ClsMergeLine: the fixed choices given to New, or those of Choices, which the
''' table and field lists read from the database (through General_Class) and the printer lists from
''' the installed printers.
''' </summary>
Public Class CUI_Choices
    Inherits System.ComponentModel.StringConverter
    ''' <summary>
    ''' This holds the values passed to New. It is an empty array when a subclass passes none, and
    ''' subclasses that override Choices ignore it.
    ''' </summary>
    Private ReadOnly Fixed() As String

    Public Sub New(ByVal ParamArray Values() As String)
        Fixed = Values
    End Sub

    ''' <summary>
    ''' GetStandardValues calls this each time the list is built. The database and printer lists are
    ''' therefore read again every time a drop-down opens.
    ''' </summary>
    Protected Overridable Function Choices() As IEnumerable(Of String)
        Return Fixed
    End Function

    Public Overrides Function GetStandardValues(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Return New System.ComponentModel.TypeConverter.StandardValuesCollection(Choices().ToArray)
    End Function

    ''' <summary>
    ''' Returning True makes the property grid show a drop-down. GetStandardValuesExclusive is not
    ''' overridden, so a value outside the list can still be typed.
    ''' </summary>
    Public Overrides Function GetStandardValuesSupported(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function

    ''' <summary>The tables and views of the database.</summary>
    Public Shared Function Tables() As IEnumerable(Of String)
        ' DISTINCT is needed because INFORMATION_SCHEMA.COLUMNS has one row per column. This gives
        ' each table or view once. If DT comes back Nothing, the result is an empty list.
        Dim DT As DataTable = General_Class.Get_Datatable("SELECT DISTINCT TABLE_NAME FROM INFORMATION_SCHEMA.COLUMNS ORDER BY TABLE_NAME")
        Return If(DT, New DataTable).Rows.Cast(Of DataRow).Select(Function(R) R(0).ToString).ToList
    End Function

    ''' <summary>The columns of the table, in order; none when no table is chosen.</summary>
    Public Shared Function Fields(ByVal Table As String) As IEnumerable(Of String)
        Dim DT As New DataTable
        Using DA As New SqlDataAdapter("SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME=@Table ORDER BY ORDINAL_POSITION", General_Class.Con_Open)
            ' A Nothing table name is sent as an empty string. No table has that name, so the list
            ' comes back empty.
            DA.SelectCommand.Parameters.AddWithValue("@Table", If(Table, ""))
            DA.Fill(DT)
        End Using
        Return DT.Rows.Cast(Of DataRow).Select(Function(R) R(0).ToString).ToList
    End Function
End Class

Public Class ClsBilltype
    Inherits CUI_Choices
    Public Sub New()
        ' The order of the values here is the order shown in the drop-down, and the same holds for
        ' the other fixed lists below.
        MyBase.New("SALES", "SALESRETURN", "PURCHASE", "PURCHASERETURN", "OPENINGSTOCK", "CASH", "BANK", "REPORT")
    End Sub
End Class

Public Class ClsFieldType
    Inherits CUI_Choices
    Public Sub New()
        MyBase.New("FIELD", "TEXT", "SERIALNO", "FORMULA", "PAGENO")
    End Sub
End Class

Public Class Cls_CUS_BorderStyle
    Inherits CUI_Choices
    Public Sub New()
        MyBase.New("None", "Single", "Double", "Dash")
    End Sub
End Class

Public Class ClsHorizantal
    Inherits CUI_Choices
    Public Sub New()
        MyBase.New("Left", "Center", "Right")
    End Sub
End Class

Public Class ClsDataType
    Inherits CUI_Choices
    Public Sub New()
        MyBase.New("TEXT", "NUMBER", "DATE")
    End Sub
End Class

Public Class ClsDateFormat
    Inherits CUI_Choices
    Public Sub New()
        ' These are .NET date and time format strings. In them, "hh" is a 12-hour clock and "tt"
        ' adds AM or PM.
        MyBase.New("dd/MM/yyyy", "dd/MM/yy", "MM/dd/yyyy", "dd-MM-yyyy", "dd-MMM-yyyy", "yyyy-MM-dd", "hh:mm tt", "dd/MM/yyyy hh:mm tt")
    End Sub
End Class

Public Class ClsPrefix
    Inherits CUI_Choices
    Public Sub New()
        MyBase.New("", "Rs.", "No.", "#", "(", "-")
    End Sub
End Class

Public Class ClsFormula
    Inherits CUI_Choices
    Public Sub New()
        MyBase.New("TEXT", "NUMBER")
    End Sub
End Class

Public Class ClsSort
    Inherits CUI_Choices
    Public Sub New()
        MyBase.New("None", "Ascending", "Descending")
    End Sub
End Class

Public Class ClsFunction
    Inherits CUI_Choices
    Public Sub New()
        MyBase.New("None", "SUM", "COUNT", "MIN", "MAX", "AVG")
    End Sub
End Class

Public Class ClsPrintOnPage
    Inherits CUI_Choices
    Public Sub New()
        MyBase.New("All", "First", "Middle", "Last", "None")
    End Sub
End Class

Public Class ClsPageType
    Inherits CUI_Choices
    Public Sub New()
        MyBase.New("Continuous", "Single Sheet")
    End Sub
End Class

''' <summary>The database's tables (a field's own table and its lookup tables I-IV).</summary>
Public Class ClassTable
    Inherits CUI_Choices
    Protected Overrides Function Choices() As IEnumerable(Of String)
        Return Tables()
    End Function
End Class

''' <summary>
''' This class and ClsBaseTable add nothing to ClassTable. They exist only as separate type names
''' that offer the same table list.
''' </summary>
Public Class ClsTableList
    Inherits ClassTable
End Class

Public Class ClsBaseTable
    Inherits ClassTable
End Class

''' <summary>The columns of the page's base table.</summary>
Public Class ClsBaseField
    Inherits CUI_Choices
    Protected Overrides Function Choices() As IEnumerable(Of String)
        ' CUI_Voucher._PBaseTable is read when the list opens. If no base table has been chosen
        ' yet, Fields returns an empty list.
        Return Fields(CUI_Voucher._PBaseTable)
    End Function
End Class

''' <summary>The columns of the field's base table.</summary>
Public Class ClsTable
    Inherits CUI_Choices
    Protected Overrides Function Choices() As IEnumerable(Of String)
        ' This works like ClsBaseField but reads the field's own table. ClsTable1 to ClsTable4
        ' below do the same for _FTable1 to _FTable4.
        Return Fields(CUI_Voucher._FBaseTable)
    End Function
End Class

Public Class ClsTable1
    Inherits CUI_Choices
    Protected Overrides Function Choices() As IEnumerable(Of String)
        Return Fields(CUI_Voucher._FTable1)
    End Function
End Class

Public Class ClsTable2
    Inherits CUI_Choices
    Protected Overrides Function Choices() As IEnumerable(Of String)
        Return Fields(CUI_Voucher._FTable2)
    End Function
End Class

Public Class ClsTable3
    Inherits CUI_Choices
    Protected Overrides Function Choices() As IEnumerable(Of String)
        Return Fields(CUI_Voucher._FTable3)
    End Function
End Class

Public Class ClsTable4
    Inherits CUI_Choices
    Protected Overrides Function Choices() As IEnumerable(Of String)
        Return Fields(CUI_Voucher._FTable4)
    End Function
End Class

''' <summary>The installed printers.</summary>
Public Class ClsPrinterName
    Inherits CUI_Choices
    Protected Overrides Function Choices() As IEnumerable(Of String)
        ' InstalledPrinters is an untyped collection of names, so Cast turns it into strings.
        Return Printing.PrinterSettings.InstalledPrinters.Cast(Of String)()
    End Function
End Class

''' <summary>The paper names of the chosen printer (or of the default printer).</summary>
Public Class ClsPaperName
    Inherits CUI_Choices
    Protected Overrides Function Choices() As IEnumerable(Of String)
        ' A new PrinterSettings refers to the default printer until PrinterName is set. The list
        ' therefore shows the default printer's papers when no printer name is chosen.
        Dim Printer As New Printing.PrinterSettings
        If CUI_Voucher._PPrinterName <> "" Then Printer.PrinterName = CUI_Voucher._PPrinterName
        Return Printer.PaperSizes.Cast(Of Printing.PaperSize).Select(Function(P) P.PaperName)
    End Function
End Class
