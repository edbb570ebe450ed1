' Keeps a grid (DGV) of per-unit price rows for one product in step with the Master_Pricelist
' table: it loads them, pads the grid with placeholder units, recalculates sales and MRP rates,
' saves and deletes rows. LoadUnit stores the price-list ID in each row's Tag, the unit ID in the
' UNIT cell's Tag and the free-product ID in the FREEPRODUCT cell's Tag. Saveunit later reads
' those tags back, inserting rows whose Tag is zero and updating the rest by ID. DEFAULT_UNIT_SET
' tops the grid up to one row per Master_Unit record. EditUnit locks unit cells of rows already
' referenced in StockLedger.
Partial Public Class PRODUCT_INFO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Treats the purchase rate as a floor. Example: purchase 100, margin 20, sales 90, MRP 95
    ''' gives sales 120, then MRP 120. With Type "Margin", both rates are forced to purchase plus
    ''' margin whatever they held.
    ''' </summary>
    Sub FINDDGVTOTAL(ByVal I As Integer, ByVal Type As String)

        Dim Ploss As Decimal = DGV.Rows(I).Cells("PURCHASERATE").Value
        Dim ISDBNullSalesrate As Boolean

        ISDBNullSalesrate = IsDBNull(DGV.Rows(I).Cells("MARGINAMOUNT").Value)

        ' A DBNull margin is written back as 0 so the Decimal conversion below, and any later
        ' save, sees a number.
        If ISDBNullSalesrate = True Then DGV.Rows(I).Cells("MARGINAMOUNT").Value = 0

        Dim Margin As Decimal = DGV.Rows(I).Cells("MARGINAMOUNT").Value


        ' Val turns empty or non-numeric text into 0, so any positive purchase rate resets an
        ' unset sales rate.
        If Ploss > Val(DGV.Rows(I).Cells("SALESRATE").Value) Then DGV.Rows(I).Cells("SALESRATE").Value = Ploss + Margin

        If Val(DGV.Rows(I).Cells("SALESRATE").Value) > Val(DGV.Rows(I).Cells("MRPRATE").Value) Then DGV.Rows(I).Cells("MRPRATE").Value = Val(DGV.Rows(I).Cells("SALESRATE").Value)

        ' In a single-line If, both colon-separated assignments run only when Type is "Margin".
        If Type = "Margin" Then DGV.Rows(I).Cells("SALESRATE").Value = Ploss + Margin : DGV.Rows(I).Cells("MRPRATE").Value = Ploss + Margin



    End Sub
    ''' <summary>
    ''' Rows whose unit still shows "NONE" are skipped, so placeholder rows from DEFAULT_UNIT_SET
    ''' are never stored. The grid is cleared afterwards, so the caller must call LoadUnit again to
    ''' see saved rows and their new IDs.
    ''' </summary>
    Sub Saveunit(ByVal ProductID As Integer)
        Dim Bol_Checkrecord As Boolean = False
        For I As Integer = 0 To DGV.Rows.Count - 1
            If DGV.Rows(I).Cells("UNIT").Value <> "NONE" Then
                ' Turns an empty or zero free-product tag into "Null" so the SQL below gets an
                ' unquoted Null rather than 0.
                GRID_ASSINGNULLVALUE(I, "FREEPRODUCT")
                ' Free-product quantity is concatenated without quotes, so Nothing and DBNull both
                ' become 0 first.
                If DGV.Rows(I).Cells("Freeproductqty").Value Is Nothing Then DGV.Rows(I).Cells("Freeproductqty").Value = 0
                If IsDBNull(DGV.Rows(I).Cells("Freeproductqty").Value) = True Then DGV.Rows(I).Cells("Freeproductqty").Value = 0
                ' Tag 0 marks a row never saved, such as a padded placeholder the user filled in;
                ' any other Tag is its Master_Pricelist ID.
                If Val(DGV.Rows(I).Tag) = 0 Then
                    ' Text fields have single quotes doubled and numbers pass through Val, so
                    ' non-numeric input is stored as 0. The ProductName column receives the
                    ' product ID.
                    Bol_Checkrecord = General_Class.Cmd_Execute("INSERT INTO Master_Pricelist(Type,ProductName,Unit,Qty,PurchaseRate,MarginRate,MarginAmount,DiscountRate,DiscountAmount,Salesrate,MRPRate,Salesrate1,Salesrate2,Salesrate3,Freeproduct,Freeproductqty,Comments)Values('" & Replace(DGV.Rows(I).Cells("UNITTYPE").Value & "", "'", "''") & "','" & ProductID & "','" & Val(DGV.Rows(I).Cells("Unit").Tag) & "','" & Val(DGV.Rows(I).Cells("Qty").Value) & "','" & Val(DGV.Rows(I).Cells("PurchaseRate").Value) & "','" & Val(DGV.Rows(I).Cells("MarginRate").Value) & "','" & Val(DGV.Rows(I).Cells("MarginAmount").Value) & "','" & Val(DGV.Rows(I).Cells("DiscountRate").Value) & "','" & Val(DGV.Rows(I).Cells("DiscountAmount").Value) & "','" & Val(DGV.Rows(I).Cells("Salesrate").Value) & "','" & Val(DGV.Rows(I).Cells("MRPRate").Value) & "','" & Val(DGV.Rows(I).Cells("Salesrate1").Value) & "','" & Val(DGV.Rows(I).Cells("Salesrate2").Value) & "','" & Val(DGV.Rows(I).Cells("Salesrate3").Value) & "'," & TXT_ASSINGNULLVALUE(DGV.Rows(I).Cells("Freeproduct")) & "," & Val(DGV.Rows(I).Cells("Freeproductqty").Value) & ",'" & Replace(DGV.Rows(I).Cells("COMMENTS").Value & "", "'", "''") & "')")
                Else
                    Dim UpdateStr As String
                    UpdateStr = "UPDATE Master_Pricelist SET ProductName='" & ProductID & "',Type='" & Replace(DGV.Rows(I).Cells("UnitType").Value & "", "'", "''") & "',Unit='" & Val(DGV.Rows(I).Cells("Unit").Tag) & "',Qty='" & Val(DGV.Rows(I).Cells("Qty").Value) & "',PurchaseRate='" & Val(DGV.Rows(I).Cells("PurchaseRate").Value) & "',MarginRate='" & Val(DGV.Rows(I).Cells("MarginRate").Value) & "',MarginAmount='" & Val(DGV.Rows(I).Cells("MarginAmount").Value) & "',DiscountRate='" & Val(DGV.Rows(I).Cells("DiscountRate").Value) & "',DiscountAmount='" & Val(DGV.Rows(I).Cells("DiscountAmount").Value) & "',Salesrate='" & Val(DGV.Rows(I).Cells("Salesrate").Value) & "',Salesrate1='" & Val(DGV.Rows(I).Cells("Salesrate1").Value) & "',Salesrate2='" & Val(DGV.Rows(I).Cells("Salesrate2").Value) & "',Salesrate3='" & Val(DGV.Rows(I).Cells("Salesrate3").Value) & "',MRPRate='" & Val(DGV.Rows(I).Cells("MRPRate").Value) & "',Freeproduct=" & TXT_ASSINGNULLVALUE(DGV.Rows(I).Cells("Freeproduct")) & ",Freeproductqty=" & Val(DGV.Rows(I).Cells("Freeproductqty").Value) & ",Comments='" & Replace(DGV.Rows(I).Cells("COMMENTS").Value & "", "'", "''") & "' WHERE ID='" & Val(DGV.Rows(I).Tag) & "'"
                    Bol_Checkrecord = General_Class.Cmd_Execute(UpdateStr)
                End If
            End If
        Next
        DGV.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Marks a cell's Tag as the string "Null" when it is Nothing, DBNull or numerically zero.
    ''' Example: a tag of "0" becomes "Null", while a tag of 7 is left alone.
    ''' </summary>
    Sub GRID_ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)

        Dim ISDBNullSalesrate As Boolean = False
        If DGV.Rows(I).Cells(COLNAME).Tag Is Nothing Then ISDBNullSalesrate = True
        If ISDBNullSalesrate = False Then ISDBNullSalesrate = IsDBNull(DGV.Rows(I).Cells(COLNAME).Tag)
        If ISDBNullSalesrate = False Then If Val(DGV.Rows(I).Cells(COLNAME).Tag) = 0 Then ISDBNullSalesrate = True
        If ISDBNullSalesrate = True Then
            DGV.Rows(I).Cells(COLNAME).Tag = "Null"
        End If

    End Sub
    ''' <summary>
    ''' The parameter is untyped, so Tag is resolved late-bound on whatever cell is passed. It
    ''' returns "Null" or the tag's numeric value as text, for example "12". Because Val("Null") is
    ''' 0, a tag already set by GRID_ASSINGNULLVALUE also yields "Null".
    ''' </summary>
    Function TXT_ASSINGNULLVALUE(ByVal COLNAME) As String

        Dim ISDBNullSalesrate As Boolean = False
        If COLNAME.Tag Is Nothing Then ISDBNullSalesrate = True
        If ISDBNullSalesrate = False Then ISDBNullSalesrate = IsDBNull(COLNAME.Tag)
        If ISDBNullSalesrate = False Then If Val(COLNAME.Tag) = 0 Then ISDBNullSalesrate = True
        If ISDBNullSalesrate = True Then
            Return ("Null")
        Else
            Return (Val(COLNAME.TAG))
        End If

    End Function
    ''' <summary>
    ''' Any exception ends the loop silently, which leaves the remaining rows editable.
    ''' </summary>
    Sub EditUnit()
        Try
            For I As Integer = 0 To DGV.Rows.Count - 1
                ' Rows without a unit, such as "NONE" placeholders, are never locked.
                If Val(DGV.Rows(I).Cells("UNIT").Tag) = 0 Then Continue For
                ' Matches StockLedger.UNIT against the row's price-list ID, not the unit ID. Once
                ' stock refers to a price row, its unit can no longer be changed.
                If General_Class.SingleInteger("Select Count(*) From StockLedger Where UNIT='" & Val(DGV.Rows(I).Tag) & "'", False) = 0 Then Continue For
                DGV.Rows(I).Cells("UNIT").Style.BackColor = Color.LightGray
                DGV.Rows(I).Cells("UNIT").ReadOnly = True
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The parameter holds a product ID, matched against the ProductName column.
    ''' </summary>
    Sub LoadUnit(ByVal ProductName As Integer)

        Dim DtUnitType As DataTable = New DataTable
        ' IsNull makes the rate columns 0 when absent, but FreeProduct, FreeProductQty and
        ' Comments can still arrive as DBNull. Saveunit's null checks handle those.
        DtUnitType = General_Class.Get_Datatable("Select Id,type,(Select Name From Master_Unit Where ID=UP.Unit ) As UnitName,Unit,iSnULL(Qty,0) AS Qty,iSnULL(PurchaseRate,0) AS PurchaseRate,iSnULL(MarginRate,0) as MarginRate,iSnULL(MarginAmount,0) aS MarginAmount ,iSnULL(DiscountRate,0) AS DiscountRate,iSnULL(DiscountAmount,0) AS DiscountAmount,iSnULL(Salesrate,0) as Salesrate,iSnULL(SalesRate1,0) AS SalesRate1,iSnULL(SalesRate2,0) AS SalesRate2,iSnULL(SalesRate3,0) as SalesRate3,iSnULL(MRPRate,0) aS MRPRate,FreeProduct,(Select Name From Master_Product Where ID=UP.FreeProduct ) As FreeProductName,FreeProductQty,Comments From Master_Pricelist UP Where  ProductName='" & ProductName & "'  Order By TYPE ")
        DGV.Rows.Clear()
        For I As Integer = 0 To DtUnitType.Rows.Count - 1
            DGV.Rows.Add()
            ' Row indexes line up with table indexes because the grid was just cleared.
            DGV.Rows(I).Tag = DtUnitType.Rows(I)("ID")
            DGV.Rows(I).Cells("UNITTYPE").Value = DtUnitType.Rows(I)("TYPE")
            DGV.Rows(I).Cells("UNIT").Tag = DtUnitType.Rows(I)("UNIT")
            DGV.Rows(I).Cells("UNIT").Value = DtUnitType.Rows(I)("UNITNAME")
            DGV.Rows(I).Cells("QTY").Value = DtUnitType.Rows(I)("QTY")
            DGV.Rows(I).Cells("PURCHASERATE").Value = Val(DtUnitType.Rows(I)("PURCHASERATE"))
            DGV.Rows(I).Cells("MARGINRATE").Value = Val(DtUnitType.Rows(I)("MARGINRATE"))
            DGV.Rows(I).Cells("MARGINAMOUNT").Value = Val(DtUnitType.Rows(I)("MARGINAMOUNT"))
            DGV.Rows(I).Cells("DISCOUNTRATE").Value = Val(DtUnitType.Rows(I)("DISCOUNTRATE"))
            DGV.Rows(I).Cells("DISCOUNTAMOUNT").Value = Val(DtUnitType.Rows(I)("DISCOUNTAMOUNT"))
            DGV.Rows(I).Cells("SALESRATE").Value = Val(DtUnitType.Rows(I)("SALESRATE"))
            DGV.Rows(I).Cells("SALESRATE1").Value = Val(DtUnitType.Rows(I)("SALESRATE1"))
            DGV.Rows(I).Cells("SALESRATE2").Value = Val(DtUnitType.Rows(I)("SALESRATE2"))
            DGV.Rows(I).Cells("SALESRATE3").Value = Val(DtUnitType.Rows(I)("SALESRATE3"))
            DGV.Rows(I).Cells("MRPRATE").Value = Val(DtUnitType.Rows(I)("MRPRATE"))
            DGV.Rows(I).Cells("COMMENTS").Value = (DtUnitType.Rows(I)("COMMENTS"))
            DGV.Rows(I).Cells("FREEPRODUCT").Value = (DtUnitType.Rows(I)("FREEPRODUCTNAME"))
            DGV.Rows(I).Cells("FREEPRODUCT").Tag = (DtUnitType.Rows(I)("FREEPRODUCT"))
            DGV.Rows(I).Cells("FREEPRODUCTQTY").Value = DtUnitType.Rows(I)("FREEPRODUCTQTY")
        Next
        DEFAULT_UNIT_SET(0)
    End Sub
    ''' <summary>
    ''' Adds rows from the current row count up to the number of Master_Unit records. Example: with
    ''' 3 units and 1 loaded row, it adds "UNIT1" and "UNIT2" set to "NONE". When the grid already
    ''' has enough rows, nothing is added.
    ''' </summary>
    Sub DEFAULT_UNIT_SET(ByVal PL_ELEMENT As Integer, Optional ByVal NEWITEM As Boolean = False)
        Dim REC_COUNT As Integer = General_Class.SingleInteger("Select Count(*) From Master_Unit", False)
        Dim I_RECORDCOUNT As Integer
        ' The message appears only when PL_ELEMENT is 0. For any other PL_ELEMENT with no units,
        ' the loop simply runs zero times.
        If REC_COUNT = 0 And PL_ELEMENT = 0 Then MsgBox("PLEASE CREATE ATLEAST ONE UNIT") : Exit Sub
        I_RECORDCOUNT = DGV.Rows.Count
        For I As Integer = I_RECORDCOUNT To REC_COUNT - 1
            DGV.Rows.Add()
            ' A "BASE" row is created only when the grid started empty. It takes the default unit
            ' from the main form's options.
            If I = 0 Then
                ' Writes to the first column by position, not by name.
                DGV.Rows(I).Cells(0).Value = "BASE"
                DGV.Rows(I).Cells("UNIT").Tag = Val(MAINFORM.GENERAL_OPTIONS_1("DEFAULT_UNIT"))
                DGV.Rows(I).Cells("UNIT").Value = General_Class.SingleString("SELECT Name FROM Master_Unit WHERE ID=" & DGV.Rows(I).Cells("UNIT").Tag & "")
                DGV.Rows(I).Cells("qty").Value = 1
            Else
                DGV.Rows(I).Cells(0).Value = "UNIT" & I
                DGV.Rows(I).Cells("UNIT").Tag = 0
                DGV.Rows(I).Cells("UNIT").Value = "NONE"
                DGV.Rows(I).Cells("qty").Value = 1
            End If
        Next
    End Sub

    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Only saved rows (nonzero Tag) can be deleted. The database row is removed first,
            ' then the grid row.
            If Val(DGV.CurrentRow.Tag) <> 0 Then
                Dim IRes As Object
                IRes = MsgBox("Confirm To Delete IT?", vbYesNo)
                If IRes = vbYes Then
                    Call General_Class.Cmd_Execute("DELETE FROM Master_Pricelist WHERE ID='" & Val(DGV.CurrentRow.Tag) & "'")
                    DGV.Rows.RemoveAt(DGV.CurrentRow.Index)
                End If
            End If
        End If
    End Sub
End Class
