''' <summary>
''' The grid of the master and report forms (MASTER_ACCOUNT_II, MASTER_BILLCLEAR, MASTER_OP_STOCK, MASTER_PRICELIST,
''' PRODUCT_INFO, GENERATE_REPORT, ...). Callers use only ordinary DataGridView members and events, so for now it is
''' a plain DataGridView.
''' </summary>
Public Class MyDataGridView
    Inherits System.Windows.Forms.DataGridView
End Class
