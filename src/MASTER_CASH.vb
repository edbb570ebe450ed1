''' <summary>
''' Cash, bank and journal voucher (CASHRECEIPT, CASHPAYMENT, BANKRECEIPT, BANKPAYMENT, DEBITBALANCE, CREDITBALANCE,
''' JOURNALENTRY), opened by MAINFORM menus M2_3_1 and M2_3_3..M2_3_8 as a tab and kept in MAINFORM.CashList.
''' MAINFORM sets BTN_Type.Text (the voucher type) and .Tag, TSType.Tag (the id of the MASTER_ACCOUNT row of that type)
''' and .Text ("<type>_<id>"), and TAccount.AccessibleName (the ACCOUNTTYPE of the cash/bank/journal account:
''' 1, 5, 408, 409 or 410). For now it shows them as a plain voucher header and can be closed.
''' </summary>
Public Class MASTER_CASH
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Text = "Cash / bank voucher", .Dock = DockStyle.Top, .Height = 40, .Padding = New Padding(12, 0, 0, 0), .TextAlign = ContentAlignment.MiddleLeft}
    Friend WithEvents BTN_Type As New Button With {.Location = New Point(12, 52), .Size = New Size(160, 26)}
    Friend WithEvents TSType As New Label With {.AutoSize = True, .Location = New Point(180, 58)}
    Friend WithEvents Label2 As New Label With {.Text = "Account", .AutoSize = True, .Location = New Point(12, 92)}
    Friend WithEvents TAccount As New Label With {.AutoSize = True, .Location = New Point(110, 92)}
    Friend WithEvents BTN_Close As New Button With {.Text = "Close", .Location = New Point(12, 122), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "voucher"
        ClientSize = New Size(600, 400)
        Label1.Font = New Font(Font, FontStyle.Bold)
        Controls.AddRange(New Control() {BTN_Type, TSType, Label2, TAccount, BTN_Close})
        Controls.Add(Label1)
    End Sub

    Private Sub MASTER_CASH_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        TAccount.Text = "account type " & TAccount.AccessibleName
    End Sub

    Private Sub BTN_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_Close.Click
        Close()
    End Sub
End Class
