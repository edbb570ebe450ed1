''' <summary>
''' Damage-return clearing of a party, opened from the bill clearing window's "n Bills" link:
''' TITLELabel.Text is the party's name and TITLELabel.Tag its Master_Account ID. Lists the party's
''' damaged-goods bills not yet cleared (Damaged_Header.TowardsVNo other than 'Cleared', as the
''' link counts them); Clear marks the ticked ones 'Cleared' and returns OK. Close cancels.
''' </summary>
Public Class frmDAMAGECLEAR
    Inherits System.Windows.Forms.Form

    Friend WithEvents TITLELabel As New Label With {.Dock = DockStyle.Top, .Height = 32, .TextAlign = ContentAlignment.MiddleCenter,
        .Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Bold)}
    ''' <summary>
    ''' The grid itself is not read-only, so the tick column can be edited; the constructor makes
    ''' the other columns read-only.
    ''' </summary>
    Friend WithEvents DGV As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
        .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .BackgroundColor = Color.White}
    Friend WithEvents ButtonPanel As New Panel With {.Dock = DockStyle.Bottom, .Height = 40}
    ''' <summary>
    ''' This button has no DialogResult; its Click handler returns OK only after running the
    ''' updates.
    ''' </summary>
    Friend WithEvents OK_Button As New Button With {.Text = "Clear", .Location = New Point(232, 7), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Close", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(313, 7), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "DAMAGE RETURNS"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(400, 260)
        ' Load adds the cells in this order (tick, VNo, date, amount), and the Clear handler reads
        ' the "Clear" and "VNo" cells by name.
        DGV.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "Clear", .HeaderText = "Clear", .FillWeight = 15})
        For Each Name As String In {"VNo", "Date", "Amount"}
            DGV.Columns.Add(Name, Name)
            DGV.Columns(Name).ReadOnly = True
        Next
        ButtonPanel.Controls.AddRange(New Control() {OK_Button, Cancel_Button})
        ' Docking follows the reverse of this order, so TITLELabel takes the top, ButtonPanel the
        ' bottom, and DGV fills the space left between them.
        Controls.AddRange(New Control() {DGV, ButtonPanel, TITLELabel})
        CancelButton = Cancel_Button
    End Sub

    Private Sub frmDAMAGECLEAR_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim DT As New DataTable
        ' Style 103 shows the date as dd/mm/yyyy. In SQL, a NULL TowardsVNo does not pass the <>
        ' test, so such bills are not listed.
        Using Cmd As New SqlCommand("SELECT VNo, CONVERT(NVARCHAR(20), Date, 103) AS BillDate, NetAmount FROM Damaged_Header WHERE Account=@Account AND TowardsVNo<>'Cleared' ORDER BY Date", General_Class.Con_Open)
            ' The caller must set TITLELabel.Tag before the form loads; a Tag of "42", for
            ' example, gives account 42.
            Cmd.Parameters.AddWithValue("@Account", CInt(Val(TITLELabel.Tag)))
            Using DA As New SqlDataAdapter(Cmd)
                DA.Fill(DT)
            End Using
        End Using
        For Each Row As DataRow In DT.Rows
            ' The amount is shown as text with two decimals, so 1234.5 appears as 1234.50.
            DGV.Rows.Add(False, Row("VNo"), Row("BillDate"), Format(Val(Row("NetAmount")), "0.00"))
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' Commits a tick that is still being edited; without this, the last box clicked would
        ' still read as unticked.
        DGV.EndEdit()
        For Each Row As DataGridViewRow In DGV.Rows
            If Not CBool(Row.Cells("Clear").Value) Then Continue For
            ' Each ticked bill gets its own UPDATE, and the Account condition keeps the change
            ' within this party.
            Using Cmd As New SqlCommand("UPDATE Damaged_Header SET TowardsVNo='Cleared' WHERE VNo=@VNo AND Account=@Account", General_Class.Con_Open)
                Cmd.Parameters.AddWithValue("@VNo", Row.Cells("VNo").Value)
                Cmd.Parameters.AddWithValue("@Account", CInt(Val(TITLELabel.Tag)))
                Cmd.ExecuteNonQuery()
            End Using
        Next
        ' Returns OK even when no bill was ticked.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
