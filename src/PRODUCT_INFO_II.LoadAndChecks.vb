' Product master form: loading fills the tax, benefit and location lists, applies any group name
' preset in GroupNameTxt.Tag, then either starts a new product or shows the one whose ID is in
' IDTxt. AssignBatchPrefix produces the next numeric short name and the next three-letter batch
' prefix from the highest values already in Master_Product. SpecialConditions checks the entered
' name, short name and barcode against every other product row, rejecting on the first clash. When
' all checks pass, it stores looked-up database IDs in the Tag of the tax, benefit, location and
' default unit fields.
Partial Public Class PRODUCT_INFO_II
    Inherits System.Windows.Forms.Form

    Public WithEvents SearchTXT As System.Windows.Forms.TextBox
    Public WithEvents dgvsearch As System.Windows.Forms.DataGridView

    Private Sub Master_Purchase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.TEMPLATE()
        Call LoadCombo()
        Call GridLoad()
        ' A caller can preset the group in the Tag before the form loads; it is copied into the
        ' text once and the Tag is cleared.
        If GroupNameTxt.Tag <> "" Then GroupNameTxt.Text = GroupNameTxt.Tag
        GroupNameTxt.Tag = ""
        Call GoToEdit()
        dgvsearch.DefaultCellStyle.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Val gives 0 for empty or non-numeric text, so those cases also start a new product; any
    ''' other value loads that record.
    ''' </summary>
    Public Sub GoToEdit()
        If Val(IDTxt.Text) = 0 Then
            NEWPRODUCT_Click(Nothing, Nothing)
        Else
            SupplierView(Val(IDTxt.Text))
        End If
    End Sub
    ''' <summary>
    ''' Each list is cleared before filling, so calling this again does not duplicate entries; only
    ''' the first column of each row is added.
    ''' </summary>
    Sub LoadCombo()
        Dim DT As New DataTable
        DT = Get_Datatable("Select Name From Master_Account Where AccountType=50")
        TaxTxt.Items.Clear()
        For cnt As Integer = 0 To DT.Rows.Count - 1
            TaxTxt.Items.Add(DT.Rows(cnt).Item(0))
        Next

        DT = Get_Datatable("Select Name From Master_Benefit")
        BenefitNametxt.Items.Clear()
        For cnt As Integer = 0 To DT.Rows.Count - 1
            BenefitNametxt.Items.Add(DT.Rows(cnt).Item(0))
        Next

        DT = Get_Datatable("Select Name From Master_Location")
        LocationTxt.Items.Clear()
        For cnt As Integer = 0 To DT.Rows.Count - 1
            LocationTxt.Items.Add(DT.Rows(cnt).Item(0))
        Next
    End Sub
    Sub AssignBatchPrefix(ByVal INT As Integer)

        Dim FIRSTSTR As Integer
        Dim SECONDSTR As Integer
        Dim THIRDSTR As Integer
        Dim Str As String
        Dim SHORTNAME As Long
        Dim shortcode As Long
        ' With INT = 1 a short name is generated only if the field is empty or "0", and a nonzero
        ' batch prefix already entered is kept; any other INT value always replaces both.
        If INT = 1 Then
            If ShortNameTxt.Text = "" Or ShortNameTxt.Text = "0" Then
                SHORTNAME = SingleInteger("Select MAX(Convert(BigInt,ShortName)) From Master_Product Where Isnumeric(ShortName )=1", False)
                ShortNameTxt.Text = SHORTNAME + 1
            End If
            If BatchPrefixTxt.Text <> "" Then
                If BatchPrefixTxt.Text <> "0" Then Exit Sub
            End If
        Else
            shortcode = SingleInteger("Select MAX(Convert(BigInt,ShortName)) From Master_Product Where Isnumeric(ShortName )=1", False)
            ShortNameTxt.Text = shortcode + 1
        End If


        ' The new prefix steps the highest existing three-letter prefix by one letter; with none
        ' found it falls back to "AAA".
        Str = SingleString("Select Upper(Max(BatchPrefix))  from Master_Product Where LEN(BatchPrefix)=3")
        If Str = "" Then Str = Nothing
        If Str Is Nothing Then
            Str = "AAA"
            FIRSTSTR = 65
            SECONDSTR = 65
            THIRDSTR = 65
        Else
            If Not IsDBNull(Str(2)) Then THIRDSTR = Asc(Str(2))
            If Not IsDBNull(Str(1)) Then SECONDSTR = Asc(Str(1))
            If Not IsDBNull(Str(0)) Then FIRSTSTR = Asc(Str(0))
            If IsDBNull(Str(2)) Then THIRDSTR = 65
            If IsDBNull(Str(1)) Then SECONDSTR = 65
            ' "Z" (90) rolls back to "A" (65) and carries left. For example, "ABC" becomes "ABD",
            ' "ABZ" becomes "ACA", and "AZZ" becomes "BAA".
            If Asc(Str(2)) = 90 And Asc(Str(1)) = 90 Then
                THIRDSTR = 65
                SECONDSTR = 65
                FIRSTSTR = Asc(Str(0)) + 1
            ElseIf Asc(Str(2)) = 90 Then
                THIRDSTR = 65
                SECONDSTR = Asc(Str(1)) + 1
            Else
                THIRDSTR = Asc(Str(2)) + 1
            End If
        End If
        BatchPrefixTxt.Text = Chr(FIRSTSTR) + Chr(SECONDSTR) + Chr(THIRDSTR)
        ' This clash check only shows a message; the generated prefix stays in the box.
        If SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & Replace(IDTxt.Text, "'", "''") & "' AND AUTOBATCH='TRUE' AND BATCHPREFIX='" & Replace(BatchPrefixTxt.Text, "'", "''") & "'", False) > 0 Then
            MsgBox("ALREADY EXIST,CHANGE BATCHPREFIX")
        End If
    End Sub
    ''' <summary>
    ''' Every duplicate query excludes the current ID, so saving an existing product does not match
    ''' its own row.
    ''' </summary>
    Function SpecialConditions() As Boolean
        If SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & Replace(IDTxt.Text, "'", "''") & "' AND Name='" & Replace(NameTxt.Text, "'", "''") & "'", False) > 0 Then
            MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation)
            NameTxt.Focus()
            Return False
        End If
        ' The short name and barcode checks run only when their general option equals 1, and a
        ' blank barcode is never checked.
        If MAINFORM.GENERAL_OPTIONS_1("NOTDUPLICATESHORTNAME") = 1 Then
            If SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & Replace(IDTxt.Text, "'", "''") & "' AND ShortName='" & Replace(ShortNameTxt.Text, "'", "''") & "'", False) > 0 Then
                MsgBox("Already Exist,Change ShortName", MsgBoxStyle.Exclamation)
                Return False
            End If
        End If
        If MAINFORM.GENERAL_OPTIONS_1("NOTDUPLICATEBARCODE") = 1 Then

            If BarcodeTxt.Text <> "" Then

                If SingleInteger("SELECT COUNT(*) FROM MASTER_PRODUCT WHERE ID<>'" & Replace(IDTxt.Text, "'", "''") & "' AND BarCode='" & Replace(BarcodeTxt.Text, "'", "''") & "'", False) > 0 Then
                    MsgBox("Already Exist,Change BarCode", MsgBoxStyle.Exclamation)
                    Return False
                End If
            End If
        End If

        If NameTxt.Text = GroupNameTxt.Text Then MsgBox("Name,Group Not Allowed To Equal!", MsgBoxStyle.Exclamation) : Return False
        ' The equality check against the name runs before the empty group defaults to "PRODUCT".
        If GroupNameTxt.Text = "" Then GroupNameTxt.Text = "PRODUCT"
        ' Each Tag receives the ID that matches the text chosen in its box.
        TaxTxt.Tag = SingleInteger("Select ID From Master_Account Where Name='" & Replace(TaxTxt.Text, "'", "''") & "'", False)
        BenefitNametxt.Tag = SingleInteger("Select ID From Master_Benefit Where Name='" & Replace(BenefitNametxt.Text, "'", "''") & "'", False)
        LocationTxt.Tag = SingleInteger("Select ID From Master_Location Where Name='" & Replace(LocationTxt.Text, "'", "''") & "'", False)
        ' The default unit's ID is taken from the price list row that matches both the named unit
        ' and this product's ID.
        Defaultunittxt.Tag = SingleInteger("Select ID From  Master_Pricelist Where Unit=(Select ID From Master_Unit Where Name='" & Replace(Defaultunittxt.Text, "'", "''") & "') And ProductName='" & Replace(IDTxt.Text, "'", "''") & "'", False)
        Return True
    End Function
End Class
