Public Class MASTER_SUB_TRANS_ANALYSIS
    Dim DateValue As String = ""
    Public DateIn As Date
    Public SubString As String = ""

    Sub Loaddata()
        Dim Ssql As String
        ' DateValue stays empty until the Load handler sets it, so a call before Load would
        ' replace #VALUE# with nothing.
        Ssql = SubString.Replace("#VALUE#", DateValue)

        PGrid.DataSource = General_Class.Get_Datatable(Ssql)
        ' The result needs at least two columns, or Item(0) or Item(1) throws.
        PGrid.Columns.Item(0).FillWeight = 20
        PGrid.Columns.Item(1).FillWeight = 30
        For J As Integer = 2 To PGrid.Columns.Count - 1
            PGrid.Columns.Item(J).FillWeight = 10
        Next

        For I As Integer = 0 To PGrid.Rows.Count - 1
            ' Convert.ToString turns a null or DBNull cell into an empty string, so such cells
            ' compare without throwing.
            If Convert.ToString(PGrid.Rows(I).Cells(1).Value) = "zzz@@@zzz" Then
                PGrid.Rows(I).Cells(0).Value = ""
                PGrid.Rows(I).Cells(1).Value = ""
            End If
        Next


    End Sub


    Private Sub MASTER_TRANS_ANALYSIS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DateValue = Format(DateIn, "MM/dd/yyyy")
        TDate.Text = Format(DateIn, "dddd dd,MMMM,yyyy")
        Loaddata()
    End Sub

    Private Sub BTN_REFRESH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_REFRESH.Click
        Loaddata()
    End Sub
End Class
