''' <summary>
''' The voucher-entry window that MAINFORM.PurchaseGroup, SalesGroup and PhysicalGroup open as a tab.
''' The voucher screens themselves are not part of this code; it holds what those methods set:
''' its title, its counter (Tag) and the voucher type with its account (TSType).
''' </summary>
Public Class VOUCHER_ENTRY
    Inherits System.Windows.Forms.Form

    Friend WithEvents TSType As New Label With {.Dock = DockStyle.Top, .Height = 30, .Font = New Font("Arial", 12, FontStyle.Bold)}

    Public Sub New()
        Controls.Add(TSType)
    End Sub
End Class
