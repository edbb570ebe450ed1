''' <summary>
''' Text box of the account and product name/address fields (ACCOUNT_INFO, PRODUCT_INFO, PRODUCT_INFO_II),
''' meant for typing Tamil. Callers use only ordinary TextBox members and events, so for now it is a plain TextBox.
''' </summary>
Public Class Tamiltxt
    Inherits System.Windows.Forms.TextBox
End Class
