Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.IO.File
Imports System.Data.SqlClient
Partial Public Class PRODUCT_INFO_II
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the product and its price-list units. When IDTxt holds a non-zero ID, it updates that
    ''' Master_Product row; otherwise it inserts a new one and reads the new ID back by name.
    ''' Saveunit then runs with that ID, but only if the product command succeeded. When no default
    ''' unit tag is set, the product's lowest Master_Pricelist ID becomes the default unit. On
    ''' success, the image in TImage.Tag is written and the form returns OK. LoadMode, EditMode and
    ''' NewMode decide which buttons show, so saving is possible only in edit and new modes.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSave.Click
        ' A hidden Save button, as set by LoadMode, makes this handler do nothing.
        If BTNSave.Visible = False Then Exit Sub
        If CHECK_ERROR_GRID() = False Then Exit Sub
        AssignBatchPrefix(1)

        If SpecialConditions() = False Then Exit Sub

        Dim Dupno As Integer
        Dim Flag As Boolean
        Flag = False
        ' Dupno starts as the current ID. An insert replaces it with the new ID, and the image
        ' write below is keyed on it.
        Dupno = IDTxt.Text
        ' An empty default quantity is saved as 1.
        If DefaultqtyTxt.Text = "" Then DefaultqtyTxt.Text = 1
        ' A non-zero ID marks an existing product, so it is updated rather than inserted.
        If Val(IDTxt.Text) <> 0 Then
            Flag = Cmd_Execute("Update Master_Product Set Name=N'" & NameTxt.Text.Replace("'", "''") & "',Root=N'PRODUCT',Child=N'" & NameTxt.Text.Replace("'", "''") & "',Parent=N'" & GroupNameTxt.Text.Replace("'", "''") & "',ISGroup=N'0',Supplier=" & SupplierTxt.Tag & ",BenefitName='" & BenefitNametxt.Tag & "',Location='" & LocationTxt.Tag & "',DefaultUnit='" & Defaultunittxt.Tag & "',Batch='" & BatchChk.CheckState & "',InclRate='" & inclratechk.CheckState & "' ,Weightscale='" & weightscalechk.CheckState & "',ExpiryDate='" & ExpiryDateCHK.CheckState & "',DefaultQty='" & DefaultqtyTxt.Text.Replace("'", "''") & "',Shortname=N'" & ShortNameTxt.Text.ToUpper.Replace("'", "''") & "',BarCode=N'" & BarcodeTxt.Text.ToUpper.Replace("'", "''") & "',BatchPrefix=N'" & BatchPrefixTxt.Text.ToUpper.Replace("'", "''") & "',Tax='" & TaxTxt.Tag & "',Package='" & PackageTxt.Text.Replace("'", "''") & "',Description=N'" & DescriptionTxt.Text.Replace("'", "''") & "',AutoBatch='" & AutoBatchCHK.Checked & "' Where ID='" & IDTxt.Text & "'")
            If Flag = True Then
                Saveunit(Val(IDTxt.Text))
            End If
        Else
            Flag = Cmd_Execute("INSERT INTO Master_Product(Name,Root,Parent,Child,IsGroup,Supplier,Batch,ExpiryDate,InclRate ,Weightscale,DefaultUnit,DefaultQty,Shortname,BarCode,BenefitName,Location,BatchPrefix,Tax,Package,Description,AutoBatch) VALUES(N'" & NameTxt.Text.Replace("'", "''") & "',N'PRODUCT',N'" & GroupNameTxt.Text.Replace("'", "''") & "',N'" & NameTxt.Text.Replace("'", "''") & "',N'0'," & SupplierTxt.Tag & ",'" & BatchChk.CheckState & "','" & ExpiryDateCHK.CheckState & "','" & inclratechk.CheckState & "','" & weightscalechk.CheckState & "','" & Defaultunittxt.Tag & "','" & DefaultqtyTxt.Text.Replace("'", "''") & "',N'" & ShortNameTxt.Text.Replace("'", "''") & "',N'" & BarcodeTxt.Text.Replace("'", "''") & "',N'" & BenefitNametxt.Tag & "',N'" & LocationTxt.Tag & "',N'" & BatchPrefixTxt.Text.Replace("'", "''") & "','" & TaxTxt.Tag & "','" & PackageTxt.Text.Replace("'", "''") & "',N'" & DescriptionTxt.Text.Replace("'", "''") & "','" & AutoBatchCHK.Checked & "')")
            If Flag = True Then
                ' The highest ID with this name is taken, so if names repeat, the newest row is
                ' the one picked.
                Dupno = SingleInteger("Select Max(ID) From Master_Product Where Name='" & NameTxt.Text.Replace("'", "''") & "'", False)
                IDTxt.Text = Dupno
                Saveunit(Dupno)
            End If
        End If
        Dim pid As Integer
        pid = 0
            ' Val of an empty or non-numeric Tag is 0, which equals Nothing for a number, so an
            ' unset default unit falls back to the first price-list row.
            If Val(Defaultunittxt.Tag) = Nothing Then
                pid = SingleInteger("select Min(ID) from Master_Pricelist where ProductName ='" & Val(IDTxt.Text) & "'", False)
                Cmd_Execute("Update Master_Product Set DefaultUnit='" & pid & "' Where ID='" & Val(IDTxt.Text) & "'")
            End If
        If Flag = True Then
            If TImage.Tag <> "" Then WriteImage(TImage.Tag, "Image", "ID=" & Dupno, "Master_Product", False, 512000)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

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
    ''' <summary>
    ''' Delete and Edit stay hidden until a product exists.
    ''' </summary>
    Public Sub NewMode()
        BTNSave.Visible = True
        BTNDELETE.Visible = False
        BTNCANCEL.Visible = True
        BTNNEW.Visible = False
        BTNEDIT.Visible = False
    End Sub
End Class
