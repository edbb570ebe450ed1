''' <summary>
''' Receipt and payment voucher (RECEIPTVOUCHER, PAYMENTVOUCHER), opened by MAINFORM menus M2_3_14 and M2_3_15 as a
''' tab and kept in MAINFORM.CashList. MAINFORM sets BTN_Type.Text (the voucher type) and .Tag, TSType.Tag (the id of the
''' MASTER_ACCOUNT row of ACCOUNTTYPE 405/406) and .Text ("<type>_<id>"), and TAccount.AccessibleName ("405" or "406").
''' For now it shows them as a plain voucher header and can be closed.
''' </summary>
Public Class MASTER_VOUCHER
    Inherits MASTER_CASH

    Public Sub New()
        Label1.Text = "Receipt / payment voucher"
    End Sub
End Class
