''' <summary>
''' Agency order entry, opened by MAINFORM menu M2_3_17 as a tab.
''' For now it only says what it is and can be closed.
''' </summary>
Public Class MASTER_AGENCY_ORDER
    Inherits PLAIN_TAB

    Public Sub New()
        MyBase.New("Agency order", "Agency order")
    End Sub
End Class
