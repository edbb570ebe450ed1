' Fills the product form with one Master_Product row, looked up by its ID. The supplier, tax,
' benefit, location and default-unit IDs are each turned into a display name by a separate
' single-value query. The ID usually goes in the control's Tag and the name in its Text. Once the
' row is shown, the form is switched to viewing and the product's units are loaded. If any step
' throws, the form is cleared.
Partial Public Class PRODUCT_INFO
    Inherits System.Windows.Forms.Form


#Region "View"
    Public Sub SupplierView(
  ByVal ProductName As String)
        ' Clearing first means no field from a previously shown product survives, because only the
        ' row's columns refill the controls.
        Call Clear()
        Try
            Call LoadMode()
            Dim str As String = ""
            ' The parameter is matched against the ID column, not a name, with single quotes
            ' doubled. If no row matches, Rows(0) throws and the catch below clears the form.
            Using dt As Data.DataTable = Get_Datatable("Select * From Master_Product Where ID=N'" & Replace(ProductName, "'", "''") & "'")
                ' IdStatus is False only while IDTxt.Text is assigned. The catch block also sets
                ' it back to True, so a failure part-way does not leave it False.
                IdStatus = False
                IDTxt.Text = dt.Rows(0).Item("ID").ToString
                IdStatus = True
                ' Parent is written only when GroupNameTxt is still empty after Clear and
                ' LoadMode, so a group already shown there is kept.
                If GroupNameTxt.Text = "" Then
                    GroupNameTxt.Text = dt.Rows(0).Item("Parent")
                End If
                NameTxt.Text = dt.Rows(0).Item("Name")
                ShortNameTxt.Text = dt.Rows(0).Item("Shortname").ToString
                BarcodeTxt.Text = dt.Rows(0).Item("Barcode").ToString
                BatchPrefixTxt.Text = dt.Rows(0).Item("BatchPrefix").ToString
                TaxTxt.Tag = dt.Rows(0).Item("Tax")
                PackageTxt.Text = dt.Rows(0).Item("Package")
                SupplierTxt.Tag = dt.Rows(0).Item("Supplier")
                ' The supplier's name comes from Master_Account, while Tag keeps the raw supplier
                ' ID for later use.
                SupplierTxt.Text = SingleString("Select Name From Master_Account Where ID='" & Replace(dt.Rows(0).Item("Supplier").ToString, "'", "''") & "'")
                TaxTxt.Tag = dt.Rows(0).Item("TAX")
                TaxTxt.Text = SingleString("Select Name From Master_Account Where ID='" & Replace(dt.Rows(0).Item("TAX").ToString, "'", "''") & "'")
                DescriptionTxt.Text = dt.Rows(0).Item("Description").ToString
                Try
                    ' Val reads only the leading number, so "12kg" shows 12, and if reading fails
                    ' the box shows 0.
                    MinQtytxt.Text = Val(dt.Rows(0).Item("MinQty"))
                Catch ex As Exception
                    MinQtytxt.Text = 0
                End Try
                Try
                    MaxQtytxt.Text = Val(dt.Rows(0).Item("MaxQty"))
                Catch ex As Exception
                    MaxQtytxt.Text = 0
                End Try
                ' The column text is converted to Boolean, so it needs a value such as "True" or
                ' "False".
                BatchChk.Checked = dt.Rows(0).Item("Batch").ToString
                BenefitNametxt.Text = SingleString("Select Name From Master_Benefit Where ID='" & Replace(dt.Rows(0).Item("BenefitName").ToString, "'", "''") & "'")
                LocationTxt.Text = SingleString("Select Name From Master_Location Where ID='" & Replace(dt.Rows(0).Item("Location").ToString, "'", "''") & "'")

                Dim dt1 As New Data.DataTable

                ' This lists the unit name of every price-list row for this product, which gives
                ' the choices for the default unit.
                dt1 = Get_Datatable("Select (Select Name From Master_Unit Where ID=P.Unit) From  Master_Pricelist p Where ProductName='" & Replace(IDTxt.Text, "'", "''") & "'")
                Defaultunittxt.Items.Clear()
                If dt1 IsNot Nothing Then
                    For i As Integer = 0 To dt1.Rows.Count - 1
                        Defaultunittxt.Items.Add(dt1.Rows(i).Item(0))
                    Next
                End If
                ' DefaultUnit holds a Master_Pricelist ID, not a unit ID. The name is therefore
                ' found through that price-list row, and Tag keeps the price-list ID.
                Defaultunittxt.Text = SingleString("SELECT (Select Name From Master_Unit Where ID=P.Unit) FROM  Master_Pricelist P WHERE ID='" & Replace(dt.Rows(0).Item("DefaultUnit").ToString, "'", "''") & "'")
                Defaultunittxt.Tag = dt.Rows(0).Item("DefaultUnit").ToString
                DefaultqtyTxt.Text = dt.Rows(0).Item("DefaultQty").ToString

                ' A string is never DBNull, so the inner check decides: a null column leaves the
                ' box unchecked, and any other value is converted to Boolean.
                If IsDBNull(dt.Rows(0).Item("AutoBatch").ToString) Then
                    AutoBatchCHK.Checked = False
                Else
                    If IsDBNull(dt.Rows(0).Item("AutoBatch")) Then : AutoBatchCHK.Checked = False : Else : AutoBatchCHK.Checked = dt.Rows(0).Item("AutoBatch") : End If
                End If
                If IsDBNull(dt.Rows(0).Item("ExpiryDate").ToString) Then
                    ExpiryDateCHK.Checked = False
                Else
                    If IsDBNull(dt.Rows(0).Item("ExpiryDate")) Then : ExpiryDateCHK.Checked = False : Else : ExpiryDateCHK.Checked = dt.Rows(0).Item("ExpiryDate") : End If
                End If
                If IsDBNull(dt.Rows(0).Item("InclRate").ToString) Then
                    inclratechk.Checked = False
                Else
                    If IsDBNull(dt.Rows(0).Item("InclRate")) Then : inclratechk.Checked = False : Else : inclratechk.Checked = dt.Rows(0).Item("InclRate") : End If
                End If
                If IsDBNull(dt.Rows(0).Item("Weightscale").ToString) Then
                    weightscalechk.Checked = False
                Else
                    If IsDBNull(dt.Rows(0).Item("Weightscale")) Then : weightscalechk.Checked = False : Else : weightscalechk.Checked = dt.Rows(0).Item("Weightscale") : End If
                End If
                If IsDBNull(dt.Rows(0).Item("Points").ToString) Then
                    Pointschk.Checked = False
                Else
                    If IsDBNull(dt.Rows(0).Item("Points")) Then : Pointschk.Checked = False : Else : Pointschk.Checked = dt.Rows(0).Item("Points") : End If
                End If
                If IsDBNull(dt.Rows(0).Item("Status").ToString) Then
                    Stopsales.Checked = False
                Else
                    If IsDBNull(dt.Rows(0).Item("Status")) Then : Stopsales.Checked = False : Else : Stopsales.Checked = dt.Rows(0).Item("Status") : End If
                End If
                ' When Image is null, TImage keeps whatever Clear left there.
                If IsDBNull(dt.Rows(0).Item("Image")) = True Then

                Else
                    TImage.Image = Get_Image(dt.Rows(0).Item("Image"))
                End If
                Call DISABLE(False)
                ' LoadUnit runs last, with the ID just shown in IDTxt.
                Call LoadUnit(IDTxt.Text)
            End Using
        Catch ex As Exception
            ' Any failure while loading leaves an empty form and IdStatus set to True.
            Call Clear()
            IdStatus = True
        End Try
    End Sub
#End Region



End Class
