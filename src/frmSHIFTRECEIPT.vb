''' <summary>
''' Shift receipt entry, opened by MAINFORM menu M2_3_12 as a tab (Text "RECEIPT").
''' For now it only says what it is and can be closed.
''' </summary>
Public Class frmSHIFTRECEIPT
    Inherits PLAIN_TAB

    Public Sub New()
        MyBase.New("Shift receipt", "RECEIPT")
    End Sub
End Class
