' Loads the open bills of one account into PGrid and keeps the footer labels in step with the
' grid. Clear resets the grid, labels and date. For a retail cashier saving against an account of
' type 6, it keeps the account and reloads that account's bills through SetBalanceInfo.
' SetBalanceInfo calls Clear with no argument, so that inner call always resets instead of looping
' back. SetBalanceInfo fills one row per open voucher, copies each stored balance through
' Rowsummary and then totals everything with Summary.
Partial Public Class MASTER_BILLCLEAR
    Inherits System.Windows.Forms.Form

    Public WithEvents Label82 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label

    Sub Clear(Optional ByVal Str As String = "")
        Dim Rno As Integer
        Dim VnoH As Integer = 0
        TVNo.Text = InvoiceID("BILLAMOUNT_31", "CASH_HEADER", "", "", 0, "")
        If MAINFORM.Usertype.Text = "RETAILCASHIER" Then
            ' Only this case keeps the current account; in every other case the account is reset
            ' to the search prompt.
            If Str = "Save" And SingleInteger("Select AccountType From Master_Account Where ID='" & Replace(CStr(TAccount.Tag), "'", "''") & "'", False) = 6 Then
                VnoH = 1
            End If
        End If
        If VnoH = 0 Then
            TAccount.Tag = 0
            TAccount.Text = "Search Account"
        End If
        LDamagereturn.Text = ""
        PGrid.Rows.Clear()
        LPaid.Text = 0
        LCash.Text = 0
        LBank.Text = 0
        LBalance.Text = 0
        LDebit.Text = 0
        LCredit.Text = 0
        LNetAmount.Text = 0

        TDate.Text = Format(Now.Date, "dd/MM/yyyy")
        DateValue = Now.Date
        If VnoH = 1 Then
            SetBalanceInfo()
        Else
            ' When no account is set in Accountxt, it defaults to the lowest ID whose type appears
            ' in SalesType.Tag. That Tag is placed straight into the IN list, so it must hold a
            ' comma-separated list of type numbers.
            If Val(Accountxt.Tag) = 0 Then
                Rno = SingleInteger("Select Min(ID) From Master_Account Where  AccountType IN (" & SalesType.Tag & ") ", False)
                set_accounttxt(Rno)
            End If
        End If
    End Sub
    Public Sub set_accounttxt(ByVal id As Integer)
        Accountxt.Tag = id
        ' Three separate lookups build a three-line text of name, full name and city for the same
        ' ID.
        Accountxt.Text = SingleString("Select Name From Master_Account Where  ID= '" & id & "' ") & vbCrLf
        Accountxt.Text &= SingleString("Select Fullname From Master_Account Where  ID= '" & id & "' ") & vbCrLf
        Accountxt.Text &= SingleString("Select City From Master_Account Where  ID= '" & id & "' ")
    End Sub
    ''' <summary>
    ''' Gives BALANCE = AMOUNT − Netamount − PAID; for example, 1000 − 200 − 300 = 500. Passing "NO"
    ''' skips the arithmetic and copies the balance stored in the cell Tag.
    ''' </summary>
    Sub Rowsummary(ByVal Index As Integer, Optional ByVal VA As String = "")
        Dim D As Decimal
        If VA <> "NO" Then
            D = Val(PGrid.Rows(Index).Cells("AMOUNT").Value) - Val(PGrid.Rows(Index).Cells("Netamount").Value) - Val(PGrid.Rows(Index).Cells("PAID").Value)
            PGrid.Rows(Index).Cells("BALANCE").Value = D
        Else
            PGrid.Rows(Index).Cells("BALANCE").Value = PGrid.Rows(Index).Cells("BALANCE").Tag
        End If
    End Sub
    ''' <summary>
    ''' Totals every grid row into the footer labels. A row counts as credit when its MODE text
    ''' equals "credit" in any letter case; all other rows count as debit. Cash and bank are never
    ''' added to, so they always show 0.
    ''' </summary>
    Sub Summary()
        Dim I As Integer
        Dim PaywayCashamount As Decimal = 0
        Dim PaywayBankamount As Decimal = 0
        Dim NetDebit As Decimal = 0
        Dim NetCredit As Decimal = 0
        Dim NetBalance As Decimal = 0
        Dim TNetAmount As Decimal = 0
        Dim TPaid As Decimal = 0
        For I = 0 To PGrid.Rows.Count - 1
            TNetAmount += Val(PGrid.Rows(I).Cells("NETAMOUNT").Value)
            NetBalance += Val(PGrid.Rows(I).Cells("BALANCE").Value)
            TPaid += Val(PGrid.Rows(I).Cells("PAID").Value)
            If PGrid.Rows(I).Cells("MODE").Value.ToString.ToLower = "credit" Then
                NetCredit += Val(PGrid.Rows(I).Cells("NETAMOUNT").Value)
            Else
                NetDebit += Val(PGrid.Rows(I).Cells("NETAMOUNT").Value)
            End If
        Next
        LNetAmount.Text = TNetAmount
        LCash.Text = PaywayCashamount
        LBank.Text = PaywayBankamount
        LCredit.Text = NetCredit
        LDebit.Text = NetDebit
        LBalance.Text = NetBalance
        LPaid.Text = TPaid
    End Sub
    Sub SetBalanceInfo()
        Dim Temp As Object
        Dim TEMP1 As Object
        COMMENT2.ReadOnly = True
        ' The account is saved first and restored afterwards because the inner Clear call resets
        ' TAccount.
        Temp = TAccount.Tag
        TEMP1 = TAccount.Text
        Clear()
        TAccount.Tag = Temp
        TAccount.Text = TEMP1
        Dim dt As New DataTable
        Dim RowIndex As Integer
        Dim str As String
        PGrid.Rows.Clear()
        str = ""
        ' The form caption narrows the query to debit or credit vouchers; any other caption loads
        ' both modes.
        If Me.Text = "DEBITNOTE_BILLS" Then
            str = " and Mode='DEBIT'"
        ElseIf Me.Text = "CREDITNOTE_BILLS" Then
            str = " and Mode='CREDIT'"
        End If
        ' Vouchers are grouped per Mode and VNo, fully settled ones (balance sum zero) are
        ' dropped, and the rest are ordered by their earliest date.
        dt = Get_Datatable("Select Mode,VNo,Account,Convert(Nvarchar(20),Min(Date),103) as Date,Sum(InvoiceValue) as Invoicevalue,Sum(Paid) as Paid,Sum(Balance) As Balance " & _
                           "FROM Balancevoucher bv where account='" & Val(TAccount.Tag) & "' " & str & _
                           " Group by Mode,VNo,Account Having Sum(Balance)<>0  Order by MIN(Date) ")

        For RowIndex = 0 To dt.Rows.Count - 1
            PGrid.Rows.Add()
            PGrid.Rows(RowIndex).Cells("MODE").Value = dt.Rows(RowIndex)("MODE")
            PGrid.Rows(RowIndex).Cells("VNO").Value = dt.Rows(RowIndex)("VNo")
            PGrid.Rows(RowIndex).Cells("AMOUNT").Value = dt.Rows(RowIndex)("InvoiceValue")
            PGrid.Rows(RowIndex).Cells("PAID").Value = dt.Rows(RowIndex)("PAID")
            ' The balance goes into the cell Tag so that Rowsummary with "NO" can copy it into the
            ' visible value.
            PGrid.Rows(RowIndex).Cells("BALANCE").Tag = dt.Rows(RowIndex)("BALANCE")
            Try
                If COMMENT2.Visible Then
                    Dim x As String = PGrid.Rows(RowIndex).Cells("VNO").Value
                    ' Only vouchers starting with "PI-" get purchase reference text. A failed
                    ' lookup is ignored so the row is still filled.
                    If x.StartsWith("PI-") Then
                        PGrid.Rows(RowIndex).Cells(COMMENT2.Name).Value = SingleString("select 'Date:'+ refdate+', VNo:'++refvno+'Inv:'+Convert(NVarchar(20),ESTIMATEVALUE) from purchase_header Where VNo='" & Replace(x, "'", "''") & "'")
                    End If
                End If
            Catch ex As Exception
            End Try
            Rowsummary(RowIndex, "NO")
        Next
        Summary()
        Try
            ' When the grid is empty, Rows(0) throws, and that error is ignored.
            PGrid.CurrentCell = PGrid.Rows(0).Cells("Netamount")
        Catch ex As Exception

        End Try

    End Sub

End Class
