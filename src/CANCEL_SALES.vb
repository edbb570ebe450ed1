''' <summary>
''' Cancel a sales bill, opened by MAINFORM menu M2_5_3 as a modal dialog after the ADMIN/MANAGER password
''' (OK would mean a bill was cancelled). For now it only says what it is and can be closed (Cancel).
''' </summary>
Public Class CANCEL_SALES
    Inherits PLAIN_DIALOG

    Public Sub New()
        MyBase.New("Cancel sales bill", "CANCEL SALES")
    End Sub
End Class
