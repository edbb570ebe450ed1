''' <summary>
''' Single-date picker of the bill clearing, daily cash summary and discount settings windows:
''' the caller reads MCalender.SelectionStart.Date after OK. The date can also be typed into TDate,
''' which follows the calendar (Mono's calendar may draw no day numbers). Enter = OK, Esc = Cancel.
''' </summary>
Public Class DATESEARCH
    Inherits System.Windows.Forms.Form

    Friend WithEvents TDate As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd/MM/yyyy", .Location = New Point(12, 12)}
    Friend WithEvents MCalender As New MonthCalendar With {.MaxSelectionCount = 1, .Location = New Point(12, 42)}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .DialogResult = Windows.Forms.DialogResult.OK, .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Size = New Size(75, 26)}

    Public Sub New()
        Text = "DATE"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        MCalender.SetDate(Now.Date)
        TDate.Value = Now.Date
        TDate.Width = MCalender.Width
        Controls.AddRange(New Control() {TDate, MCalender, OK_Button, Cancel_Button})
        Dim Bottom As Integer = MCalender.Bottom + 10
        Cancel_Button.Location = New Point(MCalender.Right - Cancel_Button.Width, Bottom)
        OK_Button.Location = New Point(Cancel_Button.Left - OK_Button.Width - 6, Bottom)
        ClientSize = New Size(MCalender.Right + 12, Cancel_Button.Bottom + 12)
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        ActiveControl = TDate
    End Sub

    Private Sub TDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TDate.ValueChanged
        If MCalender.SelectionStart.Date <> TDate.Value.Date Then MCalender.SetDate(TDate.Value.Date)
    End Sub

    Private Sub MCalender_DateChanged(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles MCalender.DateChanged
        If TDate.Value.Date <> e.Start.Date Then TDate.Value = e.Start.Date
    End Sub

    ''' <summary>Enter = OK wherever the focus is (the calendar would otherwise keep the key).</summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            DialogResult = Windows.Forms.DialogResult.OK
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
