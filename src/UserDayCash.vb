''' <summary>
''' Day cash summary per user, opened by MAINFORM menu M2_3_11 as a modal dialog.
''' For now it only says what it is and can be closed.
''' </summary>
Public Class UserDayCash
    Inherits PLAIN_DIALOG

    Public Sub New()
        MyBase.New("Day cash by user", "USER DAY CASH")
    End Sub
End Class
