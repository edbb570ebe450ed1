''' <summary>
''' Account-type picker opened before the account master (MAINFORM M1_1). CAccountType lists the
''' party types the company's accounts hold (PartyType of the non-group accounts whose AccountType
''' is below 100, i.e. not a voucher type); after OK, CAccountType.Text is the chosen type's name
''' and LAccountID.Text its AccountType code. The caller sets TITLELabel.Text.
''' </summary>
Public Class MASTER_ACCOUNT_TYPES
    Inherits System.Windows.Forms.Form

    Friend WithEvents TITLELabel As New Label With {.Dock = DockStyle.Top, .Height = 32, .TextAlign = ContentAlignment.MiddleCenter,
        .Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Bold)}
    Friend WithEvents LType As New Label With {.Text = "Account Type", .AutoSize = True, .Location = New Point(12, 50)}
    Friend WithEvents CAccountType As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(100, 46), .Width = 168}
    Friend WithEvents LAccountID As New Label With {.AutoSize = True, .Location = New Point(100, 74)}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .Location = New Point(112, 100), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(193, 100), .Size = New Size(75, 26)}
    ''' <summary>The AccountType code of each item of CAccountType, by index.</summary>
    Private ReadOnly Codes As New List(Of String)

    Public Sub New()
        Text = "ACCOUNT TYPE"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(280, 138)
        Controls.AddRange(New Control() {TITLELabel, LType, CAccountType, LAccountID, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        ActiveControl = CAccountType
    End Sub

    Private Sub MASTER_ACCOUNT_TYPES_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim DT As DataTable = General_Class.Get_Datatable("SELECT DISTINCT PartyType, AccountType FROM Master_Account WHERE IsGroup=0 AND AccountType BETWEEN 1 AND 99 AND PartyType<>'' ORDER BY AccountType, PartyType")
        If DT Is Nothing Then Exit Sub
        For Each Row As DataRow In DT.Rows
            CAccountType.Items.Add(Convert.ToString(Row("PartyType")))
            Codes.Add(Convert.ToString(Row("AccountType")))
        Next
        If CAccountType.Items.Count > 0 Then CAccountType.SelectedIndex = 0
    End Sub

    Private Sub CAccountType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CAccountType.SelectedIndexChanged
        LAccountID.Text = If(CAccountType.SelectedIndex < 0, "", Codes(CAccountType.SelectedIndex))
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        If CAccountType.SelectedIndex < 0 Then Exit Sub
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
