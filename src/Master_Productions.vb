''' <summary>
''' Production entry, opened by MAINFORM menu M2_4_8 as a tab (Text "production"); MAINFORM sets Salestype to
''' "PRODUCTION_" and the id of the production account (ACCOUNTTYPE 308). For now it only says what it is and can be closed.
''' </summary>
Public Class Master_Productions
    Inherits PLAIN_TAB

    ''' <summary>The bill type of the production: "PRODUCTION_" and the production account id.</summary>
    Public Salestype As String = ""

    Public Sub New()
        MyBase.New("Production entry", "production")
    End Sub
End Class
