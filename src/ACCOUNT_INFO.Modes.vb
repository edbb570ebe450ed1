' Sets which of the form's five action buttons are visible for browsing, editing or creating a
' record; each mode assigns all five, so calling any one fully replaces the previous state.
Partial Public Class ACCOUNT_INFO
    Inherits System.Windows.Forms.Form

    Public Sub LoadMode()
        BTNSave.Visible = False
        BTNDELETE.Visible = False
        BTNCANCEL.Visible = False
        BTNNEW.Visible = True
        BTNEDIT.Visible = True
    End Sub

    Public Sub EditMode()
        BTNSave.Visible = True
        BTNDELETE.Visible = True
        BTNCANCEL.Visible = True
        BTNNEW.Visible = True
        BTNEDIT.Visible = False
    End Sub

    Public Sub NewMode()
        BTNSave.Visible = True
        BTNDELETE.Visible = False
        BTNCANCEL.Visible = True
        BTNNEW.Visible = False
        BTNEDIT.Visible = False
    End Sub

End Class
