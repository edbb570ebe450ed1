''' <summary>
''' Sales adjustment, opened by MAINFORM menu M2_5_2 as a modal dialog after the ADMIN/MANAGER password.
''' For now it only says what it is and can be closed.
''' </summary>
Public Class SALES_ADJUSTMENT
    Inherits PLAIN_DIALOG

    Public Sub New()
        MyBase.New("Sales adjustment", "SALES ADJUSTMENT")
    End Sub
End Class
