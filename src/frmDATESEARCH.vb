''' <summary>
''' Date-range picker of the product analysis: the caller puts what the range is for in Linfo and
''' reads Tfromdate.Value and Ttodate.Value after OK. Both start at today; a From date after the To
''' date is refused. Enter = OK, Esc = Cancel.
''' </summary>
Public Class frmDATESEARCH
    Inherits System.Windows.Forms.Form

    Friend WithEvents Linfo As New Label With {.AutoSize = False, .Location = New Point(12, 12), .Size = New Size(256, 20), .Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Bold)}
    Friend WithEvents LFrom As New Label With {.Text = "From", .AutoSize = True, .Location = New Point(12, 45)}
    Friend WithEvents Tfromdate As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd/MM/yyyy", .Location = New Point(70, 41), .Width = 198}
    Friend WithEvents LTo As New Label With {.Text = "To", .AutoSize = True, .Location = New Point(12, 77)}
    Friend WithEvents Ttodate As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd/MM/yyyy", .Location = New Point(70, 73), .Width = 198}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .Location = New Point(112, 110), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(193, 110), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "DATE RANGE"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(280, 148)
        Tfromdate.Value = Now.Date
        Ttodate.Value = Now.Date
        Controls.AddRange(New Control() {Linfo, LFrom, Tfromdate, LTo, Ttodate, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        ActiveControl = Tfromdate
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        If Tfromdate.Value.Date > Ttodate.Value.Date Then
            MsgBox("The From date is after the To date")
            Exit Sub
        End If
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
