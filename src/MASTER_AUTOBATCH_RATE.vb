''' <summary>
''' Automatic batch rate entry, opened by MAINFORM menu M2_5_5 as a tab.
''' For now it only says what it is and can be closed.
''' </summary>
Public Class MASTER_AUTOBATCH_RATE
    Inherits PLAIN_TAB

    Public Sub New()
        MyBase.New("Auto batch rate", "Auto batch rate")
    End Sub
End Class
