''' <summary>
''' Staff attendance entry, opened by MAINFORM menu M2_3_16 as a tab (Text "Attendance").
''' For now it only says what it is and can be closed.
''' </summary>
Public Class frmStaffattendance
    Inherits PLAIN_TAB

    Public Sub New()
        MyBase.New("Staff attendance", "Attendance")
    End Sub
End Class
