Partial Public Class MAINFORM

    ''' <summary>Reads the printers stored by PRINTERFORM (one a line in PRINTER_PATH) into PrinterArrayList.</summary>
    Sub LOAD_PRINTERS() Handles MyBase.Load
        PrinterArrayList.Clear()
        If IO.File.Exists(PRINTER_PATH) Then PrinterArrayList.AddRange(IO.File.ReadAllLines(PRINTER_PATH))
    End Sub

    ''' <summary>Takes printers 1 to 5 from My.Settings.PRINTER1..5 into PrinterArrayList and PRINTER_PATH.</summary>
    Public Sub STORE_PRINTERS()
        PrinterArrayList.Clear()
        PrinterArrayList.AddRange({My.Settings.PRINTER1, My.Settings.PRINTER2, My.Settings.PRINTER3, My.Settings.PRINTER4, My.Settings.PRINTER5})
        IO.File.WriteAllLines(PRINTER_PATH, PrinterArrayList.Cast(Of String))
    End Sub

    Private Sub BTNPrinters_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNPrinters.Click
        Using Prn As New PRINTERFORM
            If Prn.ShowDialog() = Windows.Forms.DialogResult.OK Then MsgBox("Stored Successfully")
        End Using
    End Sub

    ''' <summary>Deletes the program's temporary file: torrera.temp, the last login that Login keeps.</summary>
    Private Sub BTN_cleartemp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_cleartemp.Click
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "torrera.temp"))
    End Sub

    ''' <summary>The quick window: while logged in, the launcher with the menu items of every group.</summary>
    Private Sub BTN_Quickwindow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_Quickwindow.Click
        If Login_Menu.Text <> "Logout" Then Exit Sub
        Using Launcher As New Dialog2 With {.Tag = "*"}
            Launcher.ShowDialog()
        End Using
    End Sub
End Class
