' Saves and edits product lines on a packing entry and fills the entry form from barcode or text
' searches. The save handler writes a pack header, a detail row, price-list rows, a stock change
' and one serial row per unit, all keyed by the pack number in cboPackNo. The search handlers fill
' the product combos, the price fields and lstProduct, and picking an item in lstProduct sets
' lblFromProductID and lblProduct, which the save handler later writes into the header.
' blnEditPart chooses between adding a new line and rewriting the grid's current row, and it is
' reset to False after every save.
Imports System.Data.OleDb

Partial Public Class frmPacking
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both adding and editing a pack line, and blnEditPart picks the branch. Each
    ''' SaveDetails or UpdateDetails call pairs a comma-separated field list with a "~"-joined value
    ''' string, so the values must stay in the same order and count as the fields.
    ''' </summary>
    Private Sub btnSavePart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePart.Click
        Dim cmd As New OleDbCommand
        Dim cmdTransfer As New OleDbCommand
        Dim lngRow As Integer
        Dim cmdDetails As New OleDbCommand

        If cboCategory.Text = "" Then
            MsgBox("Please select product.", MsgBoxStyle.OkOnly, "Message")
            Exit Sub
        End If

        ' Finds the product by matching every attribute in the form, including InnerQty and
        ' Warranty as numbers. The result is compared with 0 below, and that case means no product
        ' matched these attributes.
        Dim strPID As String = GetColumnData("ProductID", "ProductMaster", "MainCategory='" & SqlText(cboMain.Text) & _
                                                    "' AND Category='" & SqlText(cboCategory.Text) & _
                                                    "' AND Brand='" & SqlText(cboBrand.Text) & _
                                                    "' AND [Description]='" & SqlText(cboDescription.Text) & _
                                                    "' AND StyleCode='" & SqlText(cboStyleCode.Text) & _
                                                    "' AND Shade='" & SqlText(cboColor.Text) & _
                                                    "' AND sSize='" & SqlText(cboSize.Text) & _
                                                    "' AND InnerQty=" & Val(txtInnerQty.Text) & _
                                                    " AND Warranty=" & Val(txtWarranty.Text) & "")
        ' The pack's product name comes from lblProduct, which lstProduct_KeyDown fills when a
        ' source product is picked.
        Dim lngPart As String = lblProduct.Text
        If blnEditPart = False Then
            ' When the grid holds more than one row, the header for this pack number is rewritten
            ' in place. Otherwise a number from GetID is put in cboPackNo, and every later row in
            ' this save is keyed by that number.
            If Me.dgvDetails.Rows.Count > 1 Then
                UpdateDetails("PackInformation", "iPackNo,dDate,wPackID,wProduct,wRemark,cPackQty,iCompanyID,wEditUser", _
                             cboPackNo.Text & "~" & FormatDateTime(dtpDate.Text, DateFormat.ShortDate) & "~" & lblFromProductID.Text & _
                             "~" & lngPart & "~" & txtRemark.Text & "~" & txtFromQty.Text & "~" & strCompanyID & "~" & strUName, "PackNo=" & Val(cboPackNo.Text))
            Else
                cboPackNo.Text = GetID("PackInformation", "PackNo", "")
                SaveDetails("PackInformation", "iPackNo,dDate,wPackID,wProduct,wRemark,cPackQty,iCompanyID,wUser", _
                           cboPackNo.Text & "~" & FormatDateTime(dtpDate.Text, DateFormat.ShortDate) & "~" & lblFromProductID.Text & _
                           "~" & lngPart & "~" & txtRemark.Text & "~" & txtFromQty.Text & "~" & strCompanyID & "~" & strUName)
            End If

            If strPID = 0 Then
                ' A new product ID is built from GetID padded to six digits, so 42 becomes
                ' "000042". The same ID then keys both the ProductMaster row and its first price
                ' row.
                strPID = Format(GetID("ProductMaster", "ProductID", ""), "000000")
                SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wDescription,wStyleCode,wShade,wsSize,cQuantity,iInnerQty,wBarcode,iCutOff,iLoose,iWarranty,iServiceAfter", _
                                           strPID & "~" & cboMain.Text & "~" & cboCategory.Text & "~" & cboBrand.Text & "~" & cboDescription.Text & "~" & _
                                           cboStyleCode.Text & "~" & cboColor.Text & "~" & cboSize.Text & "~" & Val(txtQuantity.Text) & "~" & Val(txtInnerQty.Text) & "~" & _
                                           txtBarcode.Text & "~" & Val(txtCutOff.Text) & "~" & 0 & "~" & Val(txtWarranty.Text) & "~" & Val(txtServiceAfter.Text))

                SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wSGST", _
                    GetID("ProductPriceList", "PNo", "") & "~" & strPID & "~" & Val(txtPrice.Text) & "~" & Val(txtMRP.Text) & "~" & _
                    Val(txtShopSale.Text) & "~" & cboPackNo.Text & "~" & dtpDate.Value & "~" & cboTaxPer.Text & "~" & cboSGST.Text)

            Else
                ' For a known product, stock is raised by the entered quantity through a
                ' parameterised command on the shared connection.
                With cmd
                    .CommandText = "UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID"
                    .Parameters.Clear()
                    .Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(txtQuantity.Text)
                    .Parameters.Add("@ProductID", OleDbType.VarWChar).Value = strPID
                    .Connection = con
                    .ExecuteNonQuery()
                    .Dispose()
                End With
                ' A price row counts as the same when product, trimmed barcode and shop-sale rate
                ' all match. A count of 0 inserts a new row, and otherwise the row is updated,
                ' matched by product and shop-sale rate only.
                If GetColumnData("COUNT(*)", "ProductPriceList", "ProductID='" & SqlText(strPID) & "' AND Barcode='" & SqlText(txtBarcode.Text.Trim) & "' AND ShopSale=" & Val(txtShopSale.Text) & "") = 0 Then
                    SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wBarcode,wSGST", _
                        GetID("ProductPriceList", "PNo", "") & "~" & strPID & "~" & Val(txtPrice.Text) & "~" & Val(txtMRP.Text) & "~" & _
                        Val(txtShopSale.Text) & "~" & cboPackNo.Text & "~" & dtpDate.Value & "~" & cboTaxPer.Text & "~" & txtBarcode.Text.Trim & "~" & cboSGST.Text)
                Else
                    UpdateDetails("ProductPriceList", "cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wSGST", _
                        txtPrice.Text & "~" & txtMRP.Text & "~" & txtShopSale.Text & "~" & cboPackNo.Text & "~" & dtpDate.Value & "~" & cboTaxPer.Text & "~" & cboSGST.Text, "ProductID='" & SqlText(strPID) & "' AND ShopSale=" & Val(txtShopSale.Text) & "")
                End If
            End If

            ' The serial number is scoped to this pack, so each pack's detail rows are numbered on
            ' their own.
            Dim lngSrNo As String = GetID("PackDetail", "SrNo", "PackNo =" & Val(cboPackNo.Text))
            SaveDetails("PackDetail", "iPackNo,iSrNo,wProductID,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iCompanyID,wExpDate,cTaxPer,cTax,wBatchNo,wSGSTPer,cSGST", _
                                  Val(cboPackNo.Text) & "~" & lngSrNo & "~" & strPID & "~" & Val(txtQuantity.Text) & "~" & Val(txtPrice.Text) & "~" & _
                                  Val(txtMRP.Text) & "~" & Val(txtShopSalePer.Text) & "~" & Val(txtShopSale.Text) & "~" & Val(lblAmount.Text) & "~" & strCompanyID & _
                          "~" & txtExpDate.Text & "~" & cboTaxPer.Text & "~" & txtTax.Text & "~" & cboBatchNo.Text & "~" & cboSGST.Text & "~" & txtSGST.Text)

            ' Writes one StockSerialNo row per unit, each with a serial from GetID for this
            ' product padded to four digits. A quantity of 3 gives three rows. "2.5" gives two
            ' rows (i = 1, 2), and 0 or a negative value gives none.
            Dim iCount1 As Double = Val(Val(txtQuantity.Text))
            For i As Double = 1 To iCount1
                SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,iPackNo,iJobSrNo", _
                            strPID & "~" & Format(GetID("StockSerialNo", "SerialNo", "ProductID='" & SqlText(strPID) & "'"), "0000") & "~" & 0 & "~" & cboPackNo.Text & "~" & lngSrNo)
            Next
        Else
            ' In edit mode the product is taken from the grid's current row, not from the lookup
            ' above, so the combos don't decide which product is edited.
            strPID = dgvDetails.Rows(dgvDetails.CurrentRow.Index).Cells("ProductID").Value
            UpdateDetails("PackInformation", "iPackNo,dDate,wPackID,wProduct,wRemark,cPackQty,iCompanyID,wEditUser", _
                              cboPackNo.Text & "~" & FormatDateTime(dtpDate.Text, DateFormat.ShortDate) & "~" & lblFromProductID.Text & _
                              "~" & lngPart & "~" & txtRemark.Text & "~" & txtFromQty.Text & "~" & strCompanyID & "~" & strUName, "PackNo=" & Val(cboPackNo.Text))
            ' The detail row is matched by product and pack number, and it keeps the serial number
            ' shown in cboSrNo.
            UpdateDetails("PackDetail", "iPackNo,iSrNo,wProductID,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iCompanyID,wExpDate,cTaxPer,cTax,wBatchNo,wSGSTPer,cSGST", _
                          Val(cboPackNo.Text) & "~" & cboSrNo.Text & "~" & strPID & "~" & Val(txtQuantity.Text) & "~" & Val(txtPrice.Text) & "~" & _
                          Val(txtMRP.Text) & "~" & Val(txtShopSalePer.Text) & "~" & Val(txtShopSale.Text) & "~" & Val(lblAmount.Text) & "~" & strCompanyID & "~" & txtExpDate.Text & "~" & cboTaxPer.Text & "~" & txtTax.Text & "~" & cboBatchNo.Text & "~" & cboSGST.Text & "~" & txtSGST.Text, _
                          "ProductID='" & SqlText(strPID) & "' AND PackNo=" & Val(cboPackNo.Text) & "")
            ' This update matches price rows whose rates already equal the values now in the text
            ' boxes.
            UpdateDetails("ProductPriceList", "wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wSGST", _
                       strPID & "~" & txtPrice.Text & "~" & txtMRP.Text & "~" & txtShopSale.Text & "~" & cboPackNo.Text & "~" & dtpDate.Value & "~" & cboTaxPer.Text & "~" & cboSGST.Text, "ProductID='" & SqlText(strPID) & "' AND PurRate=" & Val(txtPrice.Text) & " AND MRP=" & Val(txtMRP.Text) & " AND ShopSale=" & Val(txtShopSale.Text))
            If GetColumnData("COUNT(*)", "ProductPriceList", "ProductID='" & SqlText(strPID) & "' AND Barcode='" & SqlText(txtBarcode.Text.Trim) & "' AND ShopSale=" & Val(txtShopSale.Text) & "") = 0 Then
                SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wBarcode,wSGST", _
                    GetID("ProductPriceList", "PNo", "") & "~" & strPID & "~" & Val(txtPrice.Text) & "~" & Val(txtMRP.Text) & "~" & _
                    Val(txtShopSale.Text) & "~" & cboPackNo.Text & "~" & dtpDate.Value & "~" & cboTaxPer.Text & "~" & txtBarcode.Text.Trim & "~" & cboSGST.Text)
            Else
                UpdateDetails("ProductPriceList", "cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wSGST", _
                    txtPrice.Text & "~" & txtMRP.Text & "~" & txtShopSale.Text & "~" & cboPackNo.Text & "~" & dtpDate.Value & "~" & cboTaxPer.Text & "~" & cboSGST.Text, "ProductID='" & SqlText(strPID) & "' AND ShopSale=" & Val(txtShopSale.Text) & "")
            End If
            ' The grid row still holds the quantity from before this edit, so it is the baseline
            ' for the stock change and for the "Before" log text.
            lngRow = Me.dgvDetails.CurrentCell.RowIndex

            ' Only the difference is applied to stock. With a grid value of 10, entering 14 adds 4
            ' and entering 7 subtracts 3. Equal values leave stock unchanged.
            If Val(txtQuantity.Text) > Val(Me.dgvDetails.Rows(lngRow).Cells("Quantity").Value) Then
                With cmdTransfer
                    .CommandText = "UPDATE ProductMaster SET Quantity= Quantity + @Qty WHERE ProductID=@ProductID"
                    ' The increase is the new quantity minus the old grid quantity.
                    Dim iQty As Decimal = Val(txtQuantity.Text) - Val(Me.dgvDetails.Rows(lngRow).Cells("Quantity").Value)
                    .Parameters.Add("@Qty", OleDbType.Currency).Value = iQty
                    .Parameters.Add("@ProductID", OleDbType.VarWChar).Value = strPID
                    .Connection = con
                    .ExecuteNonQuery()
                    .Dispose()
                End With
            ElseIf Val(txtQuantity.Text) < Val(Me.dgvDetails.Rows(lngRow).Cells("Quantity").Value) Then
                With cmdTransfer
                    .CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Qty WHERE ProductID=@ProductID"
                    ' The decrease is the old grid quantity minus the new quantity, so the value
                    ' passed is positive and the SQL subtracts it.
                    Dim iQty As Decimal = Val(Me.dgvDetails.Rows(lngRow).Cells("Quantity").Value) - Val(txtQuantity.Text)
                    .Parameters.Add("@Qty", OleDbType.Currency).Value = iQty
                    .Parameters.Add("@ProductID", OleDbType.VarWChar).Value = strPID
                    .Connection = con
                    .ExecuteNonQuery()
                    .Dispose()
                End With
            End If

            'replace deleted stockserialno
            DeleteDetails("StockSerialNo", "ProductID='" & SqlText(strPID) & "' AND PackNo=" & Val(cboPackNo.Text) & "")
            ' Serial rows are rebuilt to match the new quantity, using the same per-unit loop as
            ' the add path, and tagged with the grid row's SrNo.
            Dim iCount1 As Double = Val(txtQuantity.Text)
            For i As Double = 1 To iCount1
                SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wPackNo,iJobSrNo", _
                            strPID & "~" & Format(GetID("StockSerialNo", "SerialNo", "ProductID='" & SqlText(strPID) & "'"), "0000") & "~" & 0 & "~" & cboPackNo.Text & "~" & Val(Me.dgvDetails.Rows(lngRow).Cells("SrNo").Value))
            Next
            SaveEntries(cboPackNo.Text, "ProductID: " & strPID & "Before:" & Me.dgvDetails.Rows(lngRow).Cells("Quantity").Value & "/" & Me.dgvDetails.Rows(lngRow).Cells("MRP").Value & "/" & Me.dgvDetails.Rows(lngRow).Cells("SalePer").Value & "/" & Me.dgvDetails.Rows(lngRow).Cells("Sale").Value & "/" & Me.dgvDetails.Rows(lngRow).Cells("Price").Value & "/" & Me.dgvDetails.Rows(lngRow).Cells("Amount").Value & " After: " & txtQuantity.Text & "/" & txtMRP.Text & "/" & txtShopSalePer.Text & "/" & txtShopSale.Text & "/" & txtPrice.Text, "PackDetail,ProductMaster")
        End If

        ' After either branch the form goes back to add mode: the flag is cleared, the details are
        ' redisplayed and the product fields are emptied.
        btnAdd.Enabled = False
        If blnEditPart = False Then
            MsgBox("Packing Details Added.")

        Else
            MsgBox("Packing Details has been Updated successfully.")
            btnDeletePart.Enabled = False
            cmdExit.Enabled = True
        End If
        ' Resetting the flag here means the next click adds a line unless edit mode is entered
        ' again.
        blnEditPart = False
        DisplayBillDetails()
        ' vbCr splits the button caption over two lines.
        btnSavePart.Text = "&Add" & vbCr & "Product"
        ClearPartFields()
        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' The Down arrow moves focus into the search results, so a result can be chosen with the
    ''' arrows and Enter in lstProduct_KeyDown.
    ''' </summary>
    Private Sub txtFromBarcode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFromBarcode.KeyDown
        If e.KeyCode = Keys.Down Then
            lstProduct.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fills the product and price fields when the typed text matches a ProductID or a Barcode.
    ''' </summary>
    Private Sub txtBarcode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.TextChanged
        Dim str() As String
        ' Val reads only the leading digits, so empty text or text such as "abc" gives 0 and skips
        ' the lookup, while "0012" passes.
        If Val(txtBarcode.Text) = 0 Then
            Exit Sub
        End If
        ' The split fields follow the column list: index 9 (ProductID) is used only for the price
        ' queries below, and index 10 goes to InnerQty.
        str = Split(GetColumnDataMulti("MainCategory,Category,Brand,[Description],sSize,StyleCode,Shade,Quantity,CutOff,ProductID,InnerQty", "ProductMaster", "ProductID='" & SqlText(txtBarcode.Text) & "' OR Barcode='" & SqlText(txtBarcode.Text) & "'"), "~")
        ' Fewer than two fields means no product row was read, so the form is left as it is.
        If UBound(str) > 0 Then
            cboMain.Text = str(0)
            cboCategory.Text = str(1)
            cboBrand.Text = str(2)
            cboDescription.Text = str(3)
            cboSize.Text = str(4)
            cboStyleCode.Text = str(5)
            cboColor.Text = str(6)
            lblStock.Text = str(7)
            txtCutOff.Text = str(8)
            txtInnerQty.Text = str(10)
            ChangeName(txtPrice, "SELECT DISTINCT PurRate FROM ProductPriceList WHERE ProductID='" & SqlText(str(9)) & "'", "PurRate")
            ChangeName(txtMRP, "SELECT DISTINCT MRP FROM ProductPriceList WHERE ProductID='" & SqlText(str(9)) & "'", "MRP")
            ChangeName(txtShopSale, "SELECT DISTINCT ShopSale FROM ProductPriceList WHERE ProductID='" & SqlText(str(9)) & "'", "ShopSale")
            ' Values from a ProductPriceList row for this product set the price and tax fields,
            ' replacing what the ChangeName calls above put there.
            Dim str1() As String = Split(GetColumnDataMulti("PurRate,MRP,ShopSale,Tax,SGST", "ProductPriceList", "ProductID='" & SqlText(str(9)) & "'"), "~")
            If UBound(str1) > 0 Then
                txtPrice.Text = str1(0)
                txtMRP.Text = str1(1)
                txtShopSale.Text = str1(2)
                cboTaxPer.Text = str1(3)
                cboSGST.Text = str1(4)
            End If
        End If
    End Sub

    ''' <summary>
    ''' When chkProduct is checked, each keystroke rebuilds lstProduct from the in-memory dtProd
    ''' table. A row is listed when any of its seven attribute columns starts with the typed text.
    ''' </summary>
    Private Sub txtFromBarcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFromBarcode.TextChanged
        Dim dPcount As Integer
        If chkProduct.Checked = True Then
            Dim result() As DataRow
            Dim lstproduct_List As List(Of ListViewItem)
            lstProduct.Visible = True
            With lstProduct
                .Clear()
                .View = View.Details
                .FullRowSelect = True
                .GridLines = True
                ' The columns are added again after .Clear() because Clear removes columns as well
                ' as items.
                .Columns.Add("ProductID", 50, HorizontalAlignment.Center)
                .Columns.Add("Product", 300, HorizontalAlignment.Center)
                .Columns.Add("Quantity", 50, HorizontalAlignment.Center)
            End With
            ' Single quotes are doubled so the text can sit inside the quoted DataTable.Select
            ' filter.
            Dim strFind As String = txtFromBarcode.Text.Replace("'", "''")
            result = dtProd.Select("MainCategory Like '" & strFind & "%' OR Category Like '" & strFind & "%' OR Brand Like '" & strFind & "%' OR Description Like '" & strFind & "%' OR sSize Like '" & strFind & "%' OR Stylecode Like '" & strFind & "%' OR Shade Like '" & strFind & "%'")

            ' The progress bar's maximum is the match count, but it steps only for rows with a
            ' non-empty ProductID, so it may stop short of full.
            With mdiMain.PBLoad
                .Visible = True
                .Value = 0
                .Maximum = result.Count
            End With

            ' Items are collected first and added in one AddRange call, so the list is not updated
            ' once per row.
            lstproduct_List = New List(Of ListViewItem)
            For dPcount = 0 To result.Count - 1
                Dim str As New ListViewItem
                With str
                    If result(dPcount).Item("ProductID").ToString <> "" Then
                        .Text = result(dPcount).Item("ProductID").ToString
                        .SubItems.Add(result(dPcount).Item("MainCategory").ToString & " " & result(dPcount).Item("Category").ToString & " " & result(dPcount).Item("Brand").ToString & " " & result(dPcount).Item("Description").ToString & " " & result(dPcount).Item("sSize").ToString & " " & result(dPcount).Item("StyleCode").ToString & " " & result(dPcount).Item("Shade").ToString)
                        .SubItems.Add(result(dPcount).Item("Quantity").ToString)
                        lstproduct_List.Add(str)
                        mdiMain.PBLoad.PerformStep()
                    End If
                End With
            Next
            With mdiMain.PBLoad
                .Value = 0
                .Visible = False
            End With
            lstProduct.Items.AddRange(lstproduct_List.ToArray)
        End If

    End Sub

    ''' <summary>
    ''' Enter takes the selected item as the source product: it sets the ID, description and stock
    ''' labels and loads that product's batch numbers. Escape hides this whole form, not just the
    ''' list.
    ''' </summary>
    Private Sub lstProduct_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lstProduct.SelectedItems.Count = 0 Then Exit Sub
            lblFromProductID.Text = lstProduct.SelectedItems(0).SubItems(0).Text
            Dim str() As String = GetColumnDataMulti("MainCategory+' '+Category+' '+Brand+' '+Description+' '+StyleCode+' '+sSize+' '+Shade,Quantity", "ProductMaster", "ProductID='" & SqlText(lblFromProductID.Text) & "'").Split("~"c)
            ' The first field is the concatenated description and the second is the stock. A
            ' single field means no product row was read, so the labels keep their old text.
            If UBound(str) <> 0 Then
                lblProduct.Text = str(0)
                lblFromStock.Text = str(1)
            End If
            ' Batch choices come from earlier purchases of this product.
            FillCombo(cboBatchNo, "SELECT DISTINCT BatchNo FROM PurchaseDetail WHERE ProductID='" & SqlText(lblFromProductID.Text) & "'", "PurchaseDetail", 0)
            lstProduct.Visible = False

        ElseIf e.KeyData = Keys.Escape Then
            Me.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal. Nothing becomes an empty string, and each
    ''' quote is doubled, so "it's" becomes "it''s".
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function


End Class
