''' <summary>
''' The entry grid of MASTER_DAYBOOK_ENTRY and PRODUCT_INFO_II, whose hosts show a search list (dgvsearch,
''' SearchTXT) next to it. Callers use only ordinary DataGridView members and events, so for now it is a plain DataGridView.
''' </summary>
Public Class MyDGVSearch
    Inherits System.Windows.Forms.DataGridView
End Class
