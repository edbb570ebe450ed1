''' <summary>
''' Day cash summary, opened by MAINFORM menu M2_3_10 as a modal dialog.
''' For now it only says what it is and can be closed.
''' </summary>
Public Class DAYCASH
    Inherits PLAIN_DIALOG

    Public Sub New()
        MyBase.New("Day cash summary", "DAY CASH")
    End Sub
End Class
