Partial Public Class MAINFORM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispatches on the upper-cased Name of the sender, late-bound, so MAINFORM_KeyDown can pass a
    ''' bare ToolStripMenuItem carrying only a Name; an unknown name falls through and does nothing.
    ''' </summary>
    Public Sub MAIN_MENU_CLICK(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Select Case sender.Name.ToUpper
            Case "M1_1"
                ' Account-master cases build the same MASTER_ACCOUNT_II tab, each clearing
                ' AccessibleName and AccessibleDescription and giving PartyTypeTxt a type name
                ' (Text) and type id (Tag); this case asks the user for the type first.
                Dim ACT As New MASTER_ACCOUNT_II()
                ACT.AccessibleName = ""
                ACT.AccessibleDescription = ""
                Dim FRM As New MASTER_ACCOUNT_TYPES
                FRM.TITLELabel.Text = "ACCOUNT INFO"
                ' On OK the dialog's type name and its LAccountID text become PartyTypeTxt's Text
                ' and Tag; on cancel the dialog is disposed and the account form, never added as a
                ' tab, is closed.
                If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ACT.PartyTypeTxt.Text = FRM.CAccountType.Text
                    ACT.PartyTypeTxt.Tag = FRM.LAccountID.Text
                Else
                    FRM.Dispose()
                    ACT.Close()
                    Exit Sub
                End If
                FRM.Dispose()
                ' The tab title is the lower-cased type name, here whatever the dialog returned,
                ' e.g. "customer" for CUSTOMER.
                ACT.Text = ACT.PartyTypeTxt.Text.ToLower
                MDITAB.TabPages.Add(ACT)
            Case "M1_2"
                Dim ACT As New MASTER_PRODUCT_II
                ACT.Text = "product"
                MDITAB.TabPages.Add(ACT)
            Case "M1_3"
                Dim ACT As New MASTER_ACCOUNT_II()
                ACT.AccessibleName = ""
                ACT.AccessibleDescription = ""
                ACT.PartyTypeTxt.Text = "CUSTOMER"
                ACT.PartyTypeTxt.Tag = 3
                ACT.Text = ACT.PartyTypeTxt.Text.ToLower
                MDITAB.TabPages.Add(ACT)
            Case "M1_4"
                Dim ACT As New MASTER_ACCOUNT_II()
                ACT.AccessibleName = ""
                ACT.AccessibleDescription = ""
                ACT.PartyTypeTxt.Text = "SUPPLIER"
                ACT.PartyTypeTxt.Tag = 4
                ACT.Text = ACT.PartyTypeTxt.Text.ToLower
                MDITAB.TabPages.Add(ACT)
            Case "M1_5"
                Dim ACT As New MASTER_ACCOUNT_II()
                ACT.AccessibleName = ""
                ACT.AccessibleDescription = ""
                ACT.PartyTypeTxt.Text = "INCOME"
                ' INCOME and EXPENSES (M1_8) both get Tag 9, so only PartyTypeTxt.Text tells those
                ' two tabs apart.
                ACT.PartyTypeTxt.Tag = 9
                ACT.Text = ACT.PartyTypeTxt.Text.ToLower
                MDITAB.TabPages.Add(ACT)
            Case "M1_6"
                Dim ACT As New MASTER_ACCOUNT_II()
                ACT.AccessibleName = ""
                ACT.AccessibleDescription = ""
                ACT.PartyTypeTxt.Text = "BANK"
                ACT.PartyTypeTxt.Tag = 5
                ACT.Text = ACT.PartyTypeTxt.Text.ToLower
                MDITAB.TabPages.Add(ACT)
            Case "M1_7"
                Dim ACT As New MASTER_ACCOUNT_II()
                ACT.AccessibleName = ""
                ACT.AccessibleDescription = ""
                ACT.PartyTypeTxt.Text = "CASH"
                ACT.PartyTypeTxt.Tag = 1
                ACT.Text = ACT.PartyTypeTxt.Text.ToLower
                MDITAB.TabPages.Add(ACT)
            Case "M1_8"
                Dim ACT As New MASTER_ACCOUNT_II()
                ACT.AccessibleName = ""
                ACT.AccessibleDescription = ""
                ACT.PartyTypeTxt.Text = "EXPENSES"
                ACT.PartyTypeTxt.Tag = 9
                ACT.Text = ACT.PartyTypeTxt.Text.ToLower
                MDITAB.TabPages.Add(ACT)
            Case "M1_9"
                Dim ACT As New MASTER_ACCOUNT_II()
                ACT.AccessibleName = ""
                ACT.AccessibleDescription = ""
                ACT.PartyTypeTxt.Text = "ASSERT"
                ACT.PartyTypeTxt.Tag = 17
                ACT.Text = ACT.PartyTypeTxt.Text.ToLower
                MDITAB.TabPages.Add(ACT)
            Case "M1_10"
                Dim ACT As New MASTER_ACCOUNT_II()
                ACT.AccessibleName = ""
                ACT.AccessibleDescription = ""
                ACT.PartyTypeTxt.Text = "LIABLITIES"
                ACT.PartyTypeTxt.Tag = 12
                ACT.Text = ACT.PartyTypeTxt.Text.ToLower
                MDITAB.TabPages.Add(ACT)

            Case "M1_11"
                Dim ACT As New MASTER_ACCOUNT_II()
                ACT.AccessibleName = ""
                ACT.AccessibleDescription = ""
                ACT.PartyTypeTxt.Text = "STAFF"
                ACT.PartyTypeTxt.Tag = 6
                ACT.Text = ACT.PartyTypeTxt.Text.ToLower
                MDITAB.TabPages.Add(ACT)
            Case "M1_12"
                Dim ACT As New MASTER_ACCOUNT_II()
                ACT.AccessibleName = ""
                ACT.AccessibleDescription = ""
                ACT.PartyTypeTxt.Text = "POINTSCUSTOMER"
                ACT.PartyTypeTxt.Tag = 14
                ACT.Text = ACT.PartyTypeTxt.Text.ToLower
                MDITAB.TabPages.Add(ACT)
            Case "M1_13"
                Dim ACT As New frmDiscountsettings
                ACT.Text = "Discount"
                MDITAB.TabPages.Add(ACT)

            Case "M2_1_1"
                ' Purchase vouchers go through PurchaseGroup to OPEN_VOUCHER, which looks up the
                ' Master_Account ID of the account type and names TSType "type_id"; e.g. PURCHASE
                ' with account type 201 and ID 7 gives TSType "purchase_7", a tab titled
                ' "purchase" and the next P_NO as its Tag in PurchaseList.
                PurchaseGroup("PURCHASE", 201, "", "")
            Case "M2_1_2"
                PurchaseGroup("PURCHASERETURN", 202, "", "")
            Case "M2_1_3"
                PurchaseGroup("PURCHASEPERFORMA", 203, "", "")
            Case "M2_1_4"
                PurchaseGroup("PURCHASEORDER", 204, "", "")
            Case "M2_1_5"
                PurchaseGroup("MATERIALRECEIPT", 205, "", "")
            Case "M2_1_6"
                PurchaseGroup("INDENTENTRY", 206, "", "")
            Case "M2_2_1"
                ' Sales vouchers do the same through SalesGroup, counting with s_NO in SalesList.
                SalesGroup("SALES", 101, "", "")
            Case "M2_2_2"
                SalesGroup("SALESRETURN", 102, "", "")
            Case "M2_2_3"
                SalesGroup("SALESPERFORMA", 103, "", "")
            Case "M2_2_4"
                SalesGroup("SALESORDER", 104, "", "")
            Case "M2_2_5"
                SalesGroup("DELIVERYNOTE", 105, "", "")

            Case "M2_4_1"
                ' OPENINGSTOCK, and DAMAGED below, go through PurchaseGroup, so they join
                ' PurchaseList and take P_NO, while the other 30x stock vouchers use PhysicalGroup
                ' with InventoryList and I_NO.
                PurchaseGroup("OPENINGSTOCK", 301, "", "")

            Case "M2_4_2"
                PhysicalGroup("SHORTAGES", 302)
            Case "M2_4_3"
                PhysicalGroup("EXCESS", 303)
            Case "M2_4_4"
                PhysicalGroup("PHYSICALSTOCK", 304)
            Case "M2_4_5"
                PurchaseGroup("DAMAGED", 305, "", "")
            Case "M2_4_6"
                PhysicalGroup("EXPIREDSTOCK", 306)
            Case "M2_4_7"
                PhysicalGroup("INTERNALCONSUMPTION", 307)
            Case "M2_4_8"
                Dim ACT As New Master_Productions
                ACT.Text = "production"
                ' Salestype takes the same "TYPE_id" form as the other vouchers; with no
                ' Master_Account row of type 308, SingleInteger gives 0 and the text is
                ' "PRODUCTION_0".
                ACT.Salestype = "PRODUCTION_" & General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & 308, False)
                MDITAB.TabPages.Add(ACT)
            Case "M2_4_9"
                ' Only one stock-entry tab is opened: a tab page already named "Stock Entry" ends
                ' the click without opening another.
                For i As Integer = 0 To MDITAB.TabPages.Count - 1
                    Dim TagName As String = MDITAB.TabPages.Item(i).Name
                    If MDITAB.TabPages.Item(i).Name = "Stock Entry" Then
                        Exit Sub
                    End If
                Next
                Dim ACT As New MASTER_OP_STOCK
                ACT.Text = "Stock Entry"
                ' The Name set here on what Add returns is what the loop above looks for on the
                ' next click.
                MDITAB.TabPages.Add(ACT).Name = "Stock Entry"

            Case "M2_4_10"
                ' Salesgroup is the same method as SalesGroup, since Visual Basic names ignore
                ' case, so RAWMATERIAL vouchers join SalesList with s_NO.
                Salesgroup("RAWMATERIAL", 310, "", "")

            Case "M2_3_1"
                ' Cash and bank vouchers find their type row by PARTYTYPE equal to the button
                ' text; a missing row or failed query gives 0, e.g. "cashreceipt_0".
                Dim ACT As New MASTER_CASH
                ACT.BTN_Type.Text = "CASHRECEIPT"
                ACT.TSType.Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE PARTYTYPE='" & ACT.BTN_Type.Text & "'", False)
                ' TAccount.AccessibleName carries an account-type number per voucher: "1" for cash
                ' and "5" for bank, the same values M1_7 and M1_6 give CASH and BANK, and 408 to
                ' 410 for the debit, credit and journal cases.
                ACT.TAccount.AccessibleName = "1"
                ACT.TSType.Text = ACT.BTN_Type.Text.ToLower & "_" & ACT.TSType.Tag
                ACT.BTN_Type.Tag = ACT.TSType.Tag
                ACT.Text = ACT.BTN_Type.Text.ToLower
                ' Every MASTER_CASH and MASTER_VOUCHER tab shares CashList and the C_NO counter:
                ' with C_NO at 3 this tab gets Tag 3 and the next cash window opened gets 4.
                ACT.Tag = C_NO
                CashList.Add(ACT)
                C_NO += 1
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_3"
                Dim ACT As New MASTER_CASH
                ACT.BTN_Type.Text = "CASHPAYMENT"
                ACT.TSType.Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE PARTYTYPE='" & ACT.BTN_Type.Text & "'", False)
                ACT.TAccount.AccessibleName = "1"
                ACT.TSType.Text = ACT.BTN_Type.Text.ToLower & "_" & ACT.TSType.Tag
                ACT.BTN_Type.Tag = ACT.TSType.Tag
                ACT.Text = ACT.BTN_Type.Text.ToLower
                ACT.Tag = C_NO
                CashList.Add(ACT)
                C_NO += 1
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_4"
                Dim ACT As New MASTER_CASH
                ACT.BTN_Type.Text = "BANKRECEIPT"
                ACT.TSType.Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE PARTYTYPE='" & ACT.BTN_Type.Text & "'", False)
                ACT.TAccount.AccessibleName = "5"
                ACT.TSType.Text = ACT.BTN_Type.Text.ToLower & "_" & ACT.TSType.Tag
                ACT.BTN_Type.Tag = ACT.TSType.Tag
                ACT.Text = ACT.BTN_Type.Text.ToLower
                ACT.Tag = C_NO
                CashList.Add(ACT)
                C_NO += 1
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_5"
                Dim ACT As New MASTER_CASH
                ACT.BTN_Type.Text = "BANKPAYMENT"
                ACT.TSType.Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE PARTYTYPE='" & ACT.BTN_Type.Text & "'", False)
                ACT.TAccount.AccessibleName = "5"
                ACT.TSType.Text = ACT.BTN_Type.Text.ToLower & "_" & ACT.TSType.Tag
                ACT.BTN_Type.Tag = ACT.TSType.Tag
                ACT.Text = ACT.BTN_Type.Text.ToLower
                ACT.Tag = C_NO
                CashList.Add(ACT)
                C_NO += 1
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_6"
                Dim ACT As New MASTER_CASH
                ACT.BTN_Type.Text = "DEBITBALANCE"
                ACT.TSType.Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE PARTYTYPE='" & ACT.BTN_Type.Text & "'", False)
                ACT.TAccount.AccessibleName = "408"
                ACT.TSType.Text = ACT.BTN_Type.Text.ToLower & "_" & ACT.TSType.Tag
                ACT.BTN_Type.Tag = ACT.TSType.Tag
                ACT.Text = ACT.BTN_Type.Text.ToLower
                ACT.Tag = C_NO
                CashList.Add(ACT)
                C_NO += 1
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_7"
                Dim ACT As New MASTER_CASH
                ACT.BTN_Type.Text = "CREDITBALANCE"
                ACT.TSType.Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE PARTYTYPE='" & ACT.BTN_Type.Text & "'", False)
                ACT.TAccount.AccessibleName = "409"
                ACT.TSType.Text = ACT.BTN_Type.Text.ToLower & "_" & ACT.TSType.Tag
                ACT.BTN_Type.Tag = ACT.TSType.Tag
                ACT.Text = ACT.BTN_Type.Text.ToLower
                ACT.Tag = C_NO
                CashList.Add(ACT)
                C_NO += 1
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_8"
                Dim ACT As New MASTER_CASH
                ACT.BTN_Type.Text = "JOURNALENTRY"
                ACT.TSType.Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE PARTYTYPE='" & ACT.BTN_Type.Text & "'", False)
                ACT.TAccount.AccessibleName = "410"
                ACT.TSType.Text = ACT.BTN_Type.Text.ToLower & "_" & ACT.TSType.Tag
                ACT.BTN_Type.Tag = ACT.TSType.Tag
                ACT.Text = ACT.BTN_Type.Text.ToLower
                ACT.Tag = C_NO
                CashList.Add(ACT)
                C_NO += 1
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_9"
                Dim ACT As New MASTER_BILLCLEAR
                ' Bill clearing for bank: SalesType carries the title and the type id as the
                ' string "5"; the cash case below uses "1", and the debit and credit note cases
                ' "411" and "412".
                ACT.SalesType.Text = "BANK"
                ACT.Text = ACT.SalesType.Text
                ACT.SalesType.Tag = "5"
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_2"
                Dim ACT As New MASTER_BILLCLEAR
                ACT.SalesType.Text = "CASH"
                ACT.SalesType.Tag = "1"
                ACT.Text = ACT.SalesType.Text
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_10"
                ' The day-cash windows are modal, and Using disposes each one after it closes.
                Using frm As New DAYCASH
                    frm.ShowDialog()
                End Using
            Case "M2_3_11"
                Using frm As New UserDayCash
                    frm.ShowDialog()
                End Using
            Case "M2_3_12"
                Dim ACT As New frmSHIFTRECEIPT
                ACT.Text = "RECEIPT"
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_13"
                Dim ACT As New frmSHIFTPAYMENTS
                ACT.Text = "PAYMENT"
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_14"
                Dim ACT As New MASTER_VOUCHER
                ACT.BTN_Type.Text = "RECEIPTVOUCHER"
                ' Receipt and payment vouchers find their type row by ACCOUNTTYPE 405 or 406, not
                ' by PARTYTYPE as the cash cases do, yet they join the same CashList and C_NO
                ' count.
                ACT.TSType.Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE='405'", False)
                ACT.TAccount.AccessibleName = "405"
                ACT.TSType.Text = ACT.BTN_Type.Text.ToLower & "_" & ACT.TSType.Tag
                ACT.BTN_Type.Tag = ACT.TSType.Tag
                ACT.Text = ACT.BTN_Type.Text.ToLower
                ACT.Tag = C_NO
                CashList.Add(ACT)
                C_NO += 1
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_15"
                Dim ACT As New MASTER_VOUCHER
                ACT.BTN_Type.Text = "PAYMENTVOUCHER"
                ACT.TSType.Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE='406'", False)
                ACT.TAccount.AccessibleName = "406"
                ACT.TSType.Text = ACT.BTN_Type.Text.ToLower & "_" & ACT.TSType.Tag
                ACT.BTN_Type.Tag = ACT.TSType.Tag
                ACT.Text = ACT.BTN_Type.Text.ToLower
                ACT.Tag = C_NO
                CashList.Add(ACT)
                C_NO += 1
                MDITAB.TabPages.Add(ACT)
            Case "M2_5_1"
                Dim ACT As New MASTER_DAYBOOK_ENTRY
                ' The tab title "daybook" is the same text that Set_PrintInfo takes as the
                ' day-book BillType.
                ACT.Text = "daybook"
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_16"
                Dim ACT As New frmStaffattendance
                ACT.Text = "Attendance"
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_17"
                Dim ACT As New MASTER_AGENCY_ORDER
                MDITAB.TabPages.Add(ACT)

            Case "M2_3_18"
                Dim OBJ As New MASTER_TRANS_ANALYSIS
                MDITAB.TabPages.Add(OBJ)
            Case "M2_3_21"
                Dim ACT As New MASTER_BILLCLEAR
                ACT.SalesType.Text = "DEBITNOTE_BILLS"
                ACT.SalesType.Tag = "411"
                ACT.Text = ACT.SalesType.Text
                MDITAB.TabPages.Add(ACT)
            Case "M2_3_22"
                Dim ACT As New MASTER_BILLCLEAR
                ACT.SalesType.Text = "CREDITNOTE_BILLS"
                ACT.SalesType.Tag = "412"
                ACT.Text = ACT.SalesType.Text
                MDITAB.TabPages.Add(ACT)
            Case "M2_5_2"
                ' The password gate opens the next window only when the entered password matches
                ' at least one ADMIN or MANAGER user; quotes are doubled so "ab'c" is sent as
                ' 'ab''c', and a failed query counts as 0 and exits like a wrong password or a
                ' cancel.
                If PASSWORDFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If 0 <> General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & PASSWORDFORM.TextBox1.Text.Replace("'", "''") & "'", False) Then

                    Else
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
                ' The adjustment window is modal and disposed right after it closes.
                Dim obj As New SALES_ADJUSTMENT
                obj.ShowDialog()
                obj.Dispose()
            Case "M2_5_3"
                If PASSWORDFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If 0 <> General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & PASSWORDFORM.TextBox1.Text.Replace("'", "''") & "'", False) Then

                    Else
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
                Dim obj As New CANCEL_SALES
                If obj.ShowDialog = Windows.Forms.DialogResult.OK Then

                End If
                ' CANCEL_SALES gets the same password gate, and its result does not change what
                ' follows: the dialog is disposed either way.
                obj.Dispose()
            Case "M2_5_4"
                Dim obj As New MASTER_INCREMENT
                obj.Text = "Staffincrement"
                MDITAB.TabPages.Add(obj)
            Case "M2_5_5"
                Dim obj As New MASTER_AUTOBATCH_RATE
                MDITAB.TabPages.Add(obj)
            Case "M2_5_6"
                Dim obj As New MASTER_PRODUCT_ANALYSIS
                MDITAB.TabPages.Add(obj)
            Case "M2_5_7"
                Dim ACT As New MANAGE_REPORT
                MDITAB.TabPages.Add(ACT)
            Case "M3_1"
                ' Backup uses a new BACKUP_DB in Save mode, fixed to the current server and
                ' database with the second file location disabled; Using disposes it afterwards.
                Using frm As New BACKUP_DB
                    frm.SERVER_NAME.Text = SERVERNAME.Text
                    frm.ProcessMode = "Save"
                    frm.Text = "BACKUP"
                    frm.COMPANY_NAME.Text = Databasename.Text
                    frm.COMPANY_NAME.Enabled = False
                    frm.SERVER_NAME.Enabled = False
                    frm.FILELOCATION2.Enabled = False
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

                    End If
                End Using

            Case "M3_2"
                ' Restore uses BACKUP_DB's default instance in Open mode with the second file
                ' location enabled; a modal form is not disposed when it closes, so this instance
                ' and its field values are reused on the next restore.
                BACKUP_DB.SERVER_NAME.Text = SERVERNAME.Text
                BACKUP_DB.COMPANY_NAME.Text = Databasename.Text
                BACKUP_DB.ProcessMode = "Open"
                BACKUP_DB.Text = "RESTORE"
                BACKUP_DB.COMPANY_NAME.Enabled = False
                BACKUP_DB.SERVER_NAME.Enabled = False
                BACKUP_DB.FILELOCATION2.Enabled = True
                If BACKUP_DB.ShowDialog = Windows.Forms.DialogResult.OK Then

                End If
        End Select
    End Sub

End Class
