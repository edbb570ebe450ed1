''' <summary>
''' Product master tab page (MAINFORM M1_2, which sets only Text). Only the shape for now.
''' </summary>
Public Class MASTER_PRODUCT_II
    Inherits System.Windows.Forms.Form
End Class
