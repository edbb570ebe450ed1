''' <summary>
''' Shift payment entry, opened by MAINFORM menu M2_3_13 as a tab (Text "PAYMENT").
''' For now it only says what it is and can be closed.
''' </summary>
Public Class frmSHIFTPAYMENTS
    Inherits PLAIN_TAB

    Public Sub New()
        MyBase.New("Shift payment", "PAYMENT")
    End Sub
End Class
