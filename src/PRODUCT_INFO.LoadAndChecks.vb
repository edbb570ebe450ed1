' Prepares the product form and guards its save. On load, the tax, benefit and location lists are
' filled from master tables, and a group name passed in through GroupNameTxt.Tag is applied once.
' The form then either starts a new product or opens an existing one, depending on IDTxt.
' AssignBatchPrefix proposes the next barcode, short name and three-letter batch prefix from the
' current maximums in Master_Product. SpecialConditions runs before saving: it rejects duplicates,
' then turns the chosen list names into IDs kept in each control's Tag.
Partial Public Class PRODUCT_INFO
    Inherits System.Windows.Forms.Form

    Private Sub Master_Purchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TEMPLATE()
        LoadCombo()
        ' The Tag is cleared right after use, so a later load does not reapply a stale group name.
        If GroupNameTxt.Tag <> "" Then
            GroupNameTxt.Text = GroupNameTxt.Tag
        End If
        GroupNameTxt.Tag = ""
        GoToEdit()
        ' This is checked after GoToEdit, so a passed-in NameData overrides whatever name that
        ' step left in NameTxt.
        If NameData <> "" Then
            NameTxt.Text = NameData
        End If


    End Sub
    Public Sub GoToEdit()
        ' Val gives 0 for blank or non-numeric text, so an empty ID is treated as a new product.
        If Val(IDTxt.Text) = 0 Then
            NEWPRODUCT_Click(Nothing, Nothing)
        Else
            SupplierView(Val(IDTxt.Text))
        End If
    End Sub
    Public Sub LoadCombo()
        Dim dt As New DataTable
        dt = Get_Datatable("Select Name From Master_Account Where AccountType=50")
        ' Each list is cleared before it is refilled, so calling this again does not duplicate
        ' entries.
        TaxTxt.Items.Clear()
        For I As Integer = 0 To dt.Rows.Count - 1
            TaxTxt.Items.Add(dt.Rows(I).Item(0))
        Next I

        dt = Get_Datatable("Select Name From Master_Benefit")
        BenefitNametxt.Items.Clear()
        For I As Integer = 0 To dt.Rows.Count - 1
            BenefitNametxt.Items.Add(dt.Rows(I).Item(0))
        Next I
        dt = Get_Datatable("Select Name From Master_Location")
        LocationTxt.Items.Clear()
        For I As Integer = 0 To dt.Rows.Count - 1
            LocationTxt.Items.Add(dt.Rows(I).Item(0))
        Next I
    End Sub
    Public Sub AssignBatchPrefix(ByVal INT As Integer)
        Try
            If MAINFORM.GENERAL_OPTIONS_1.Item("AUTOPRODUCTBARCODE") = 1 Then
                ' Only numeric barcodes of up to six characters that fall between 1 and 100000
                ' count; for example, a maximum of 41 yields 42.
                Dim STR As String = SingleInteger("Select MAX(Barcode) from (SELECT Replace(Barcode,' ','') as Barcode FROM Master_Product  WHERE ISNUMERIC (Barcode)=1 And LEN(Barcode)<=6) as T Where Convert(BigInt,Barcode) Between 1 And 100000") + 1
                ' Pads to four digits, so 42 becomes "0042"; four or more digits are left as they
                ' are.
                If STR.Length = 1 Then
                    STR = "000" & STR
                ElseIf STR.Length = 2 Then
                    STR = "00" & STR
                ElseIf STR.Length = 3 Then
                    STR = "0" & STR
                End If
                BarcodeTxt.Text = STR
                BarcodeTxt.ReadOnly = True
            End If
        Catch ex As Exception

        End Try
        ' With INT = 1, an existing short name and a non-zero batch prefix are kept; any other
        ' value always regenerates the short name.
        If INT = 1 Then
            If ShortNameTxt.Text = "" Or ShortNameTxt.Text = "0" Then
                ' Takes the next number after the highest numeric short name, so 120 gives 121.
                Dim SHORTNAME As Int64 = SingleInteger("Select MAX(Convert(BigInt,ShortName)) From Master_Product Where Isnumeric(ShortName )=1")
                ShortNameTxt.Text = SHORTNAME + 1
            End If
            If BatchPrefixTxt.Text <> "" Then
                If BatchPrefixTxt.Text <> "0" Then
                    Exit Sub

                End If
            End If
        Else
            Dim SHORTNAME As Int64 = SingleInteger("Select MAX(Convert(BigInt,ShortName)) From Master_Product Where Isnumeric(ShortName )=1")
            ShortNameTxt.Text = SHORTNAME + 1
        End If


        ' Reads the highest three-letter prefix, upper-cased; an empty result is treated as no
        ' prefix and restarts at "AAA".
        Dim STR1 As String = SingleString("Select Upper(Max(BatchPrefix))  from Master_Product Where LEN(BatchPrefix)=3")
        If STR1 = "" Then STR1 = Nothing
        Dim I1, I2, I3 As Integer
        If STR1 Is Nothing Then
            STR1 = "AAA"
            I1 = 65
            I2 = 65
            I3 = 65
        Else

            If Not IsDBNull(STR1.Chars(2)) Then I3 = Asc(STR1.Chars(2))

            If Not IsDBNull(STR1.Chars(1)) Then I2 = Asc(STR1.Chars(1))

            If Not IsDBNull(STR1.Chars(0)) Then I1 = Asc(STR1.Chars(0))
            If IsDBNull(STR1.Chars(2)) Then I3 = 65
            If IsDBNull(STR1.Chars(1)) Then I2 = 65
            ' Increments like an odometer over A to Z: "ABC" gives "ABD", "ABZ" gives "ACA", and
            ' "AZZ" gives "BAA".
            If Asc(STR1.Chars(2)) = 90 And Asc(STR1.Chars(1)) = 90 Then
                I3 = 65
                I2 = 65
                I1 = Asc(STR1.Chars(0)) + 1
            ElseIf Asc(STR1.Chars(2)) = 90 Then
                I3 = 65
                I2 = Asc(STR1.Chars(1)) + 1
            Else
                I3 = Asc(STR1.Chars(2)) + 1
            End If

        End If
        BatchPrefixTxt.Text = Chr(I1) & Chr(I2) & Chr(I3)
        ' On a clash with another auto-batch product, this only warns; the new prefix stays in the
        ' box.
        If SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & Replace(IDTxt.Text, "'", "''") & "' AND AUTOBATCH='TRUE' AND BATCHPREFIX='" & Replace(BatchPrefixTxt.Text, "'", "''") & "'") > 0 Then
            MsgBox("ALREADY EXIST,CHANGE BATCHPREFIX")
            Exit Sub
        Else
        End If
    End Sub
    Public Function SpecialConditions() As Boolean
        'LOGICAL CONDITIONS


        If SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & Replace(IDTxt.Text, "'", "''") & "' AND Name='" & Replace(NameTxt.Text, "'", "''") & "'") > 0 Then
            MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation)
            Me.NameTxt.Focus()
            Return False
        End If
        If MAINFORM.GENERAL_OPTIONS_1.Item("NOTDUPLICATESHORTNAME") = 1 Then
            If SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & Replace(IDTxt.Text, "'", "''") & "' AND ShortName='" & Replace(ShortNameTxt.Text, "'", "''") & "'") > 0 Then
                MsgBox("Already Exist,Change ShortName", MsgBoxStyle.Exclamation)
                Return False
            End If
        End If

        If MAINFORM.GENERAL_OPTIONS_1.Item("NOTDUPLICATEBARCODE") = 1 Then
            If BarcodeTxt.Text <> "" Then
                If SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & Replace(IDTxt.Text, "'", "''") & "' AND BarCode='" & Replace(BarcodeTxt.Text, "'", "''") & "'") > 0 Then
                    MsgBox("Already Exist,Change BarCode", MsgBoxStyle.Exclamation)
                    Return False
                End If
            End If
        End If

        ' The check runs before the "PRODUCT" default, so a blank name with a blank group is also
        ' rejected.
        If NameTxt.Text = GroupNameTxt.Text Then MsgBox("Name,Group Not Allowed To Equal!", MsgBoxStyle.Exclamation) : Return False
        If GroupNameTxt.Text = "" Then GroupNameTxt.Text = "PRODUCT"

        TaxTxt.Tag = SingleInteger("Select ID From Master_Account Where Name='" & Replace(TaxTxt.Text, "'", "''") & "'")
        BenefitNametxt.Tag = SingleInteger("Select ID From Master_Benefit Where Name='" & Replace(BenefitNametxt.Text, "'", "''") & "'")
        LocationTxt.Tag = SingleInteger("Select ID From Master_Location Where Name='" & Replace(LocationTxt.Text, "'", "''") & "'")
        ' The default unit resolves to the price-list row for this product's ID and the chosen
        ' unit name, not to the unit's own ID.
        Defaultunittxt.Tag = SingleInteger("Select ID From  Master_Pricelist Where Unit=(Select ID From Master_Unit Where Name='" & Replace(Defaultunittxt.Text, "'", "''") & "') And ProductName='" & Replace(IDTxt.Text, "'", "''") & "'")
        Return True
    End Function
End Class
