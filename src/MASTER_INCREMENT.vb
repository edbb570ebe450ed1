''' <summary>
''' Staff salary increment entry, opened by MAINFORM menu M2_5_4 as a tab (Text "Staffincrement").
''' For now it only says what it is and can be closed.
''' </summary>
Public Class MASTER_INCREMENT
    Inherits PLAIN_TAB

    Public Sub New()
        MyBase.New("Staff increment", "Staffincrement")
    End Sub
End Class
