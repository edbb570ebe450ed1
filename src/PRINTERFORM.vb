''' <summary>
''' Printer setup window, opened from AGSForm's Printer button and MAINFORM's printers label: chooses
''' printers 1 to 5 of the program among the printers installed. OK stores them in My.Settings.PRINTER1..5
''' and, through MAINFORM.STORE_PRINTERS, in MAINFORM.PrinterArrayList and its printer file
''' (AGSForm then shows "Stored Successfully", otherwise "Stored Failed").
''' </summary>
Public Class PRINTERFORM
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Text = "Printers the program prints on", .AutoSize = False, .Location = New Point(12, 12), .Size = New Size(296, 20)}
    Friend Printers(4) As ComboBox
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .Location = New Point(152, 212), .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Location = New Point(233, 212), .Size = New Size(75, 26)}

    Public Sub New()
        Text = "PRINTER"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(320, 250)
        Controls.AddRange(New Control() {Label1, OK_Button, Cancel_Button})
        For I As Integer = 0 To 4
            Controls.Add(New Label With {.Text = "Printer " & (I + 1), .AutoSize = True, .Location = New Point(12, 44 + I * 32)})
            ' Rows sit 32 pixels apart, with each label 4 pixels below its box; for example,
            ' printer 3 (I = 2) has its box at y 104 and its label at y 108.
            Printers(I) = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(90, 40 + I * 32), .Width = 218}
            Controls.Add(Printers(I))
        Next
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
    End Sub

    Private Sub PRINTERFORM_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        For I As Integer = 0 To 4
            ' The blank first entry lets a slot be left with no printer.
            Printers(I).Items.Add("")
            For Each Name As String In Printing.PrinterSettings.InstalledPrinters
                Printers(I).Items.Add(Name)
            Next
            Printers(I).SelectedItem = CStr(My.Settings("PRINTER" & (I + 1)))
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        For I As Integer = 0 To 4
            ' In a DropDownList, Text is the selected entry, so a slot left blank is stored as an
            ' empty string.
            My.Settings("PRINTER" & (I + 1)) = Printers(I).Text
        Next
        My.Settings.Save()
        MAINFORM.STORE_PRINTERS()
        ' OK_Button has no DialogResult of its own, so the form closes only here, after the
        ' printers are saved and stored.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
