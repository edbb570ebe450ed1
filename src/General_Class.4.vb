Partial Public Module General_Class
    ''' <summary>
    ''' Exports rows of report-configuration tables (GENERATE_REPORT's Export button) to an XML file
    ''' the user picks, in the form MANAGE_REPORT's Import reads back: DataSet.WriteXml without a
    ''' schema, one table per name. Each entry of list is "Table/KeyField/Condition///": the rows of
    ''' Table that match Condition (a Where clause), without the KeyField column (the identity, which
    ''' the database gives again on import); an empty KeyField keeps every column.
    ''' </summary>
    Public Sub exportto(ByVal list As ArrayList)
        Dim SaveDialog As New SaveFileDialog With {.Filter = "XML files (*.xml)|*.xml|All files (*.*)|*.*", .DefaultExt = "xml"}
        If SaveDialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            MsgBox("Export Aborted", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim DS As New DataSet
        For Each Entry As Object In list
            Dim Parts() As String = Entry.ToString.Split(New Char() {"/"c}, 3)
            Dim Table As String = Parts(0)
            Dim KeyField As String = If(Parts.Length > 1, Parts(1), "")
            Dim Condition As String = If(Parts.Length > 2, Parts(2), "")
            If Condition.EndsWith("///") Then Condition = Condition.Substring(0, Condition.Length - 3)
            Dim DT As DataTable = Get_Datatable("SELECT * FROM [" & Table.Replace("]", "]]") & "]" & If(Condition.Trim = "", "", " WHERE " & Condition))
            If DT Is Nothing Then
                MsgBox("Export Failed: " & Table, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If KeyField <> "" AndAlso DT.Columns.Contains(KeyField) Then DT.Columns.Remove(KeyField)
            DT.TableName = Table
            DS.Merge(DT)
        Next
        DS.WriteXml(SaveDialog.FileName)
        MsgBox("Export Successfully", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Prints a GUI report (MAINFORM.MENUCLICK): Query is its Report_ConfigQuery.MANUALQUERY, Text
    ''' the report dialog's first text. Only the shape for now: printing comes with a later issue.
    ''' </summary>
    Public Sub Set_Print_GUIReportInfo(ByVal Query As Object, ByVal Text As Object, ByVal Flag As Boolean, ByVal ReportId As String, ByVal ReportName As String)
    End Sub
End Module
