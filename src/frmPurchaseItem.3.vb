' Handles saving one purchased item on the purchase form, first resolving which product the item
' belongs to and then writing the bill header, the product master, the price list, the purchase
' line and the per-unit serial rows. A new entry (blnEdit False) may create a product and always
' inserts a new purchase line, while an edit (blnEdit True) rewrites the line picked in dgvDetails
' and adjusts stock by the difference from that row's old quantity. Both paths then refresh the
' bill grid and totals, clear the item fields and return focus to the barcode box for the next
' item. Text values placed into SQL conditions pass through SqlLiteral first.
Partial Public Class frmPurchaseItem
    Inherits System.Windows.Forms.Form

    Private Sub btnSavePart_Click(sender As System.Object, e As System.EventArgs) Handles btnSavePart.Click
        Dim cmdUpdate As New OleDb.OleDbCommand
        Dim cmdQty As New OleDb.OleDbCommand
        Dim x As Integer
        Dim cmdStock As New OleDb.OleDbCommand

        ' The save stops before anything is written when CheckField reports True for the bill
        ' number or no category is chosen, so a bill is never created without them.
        If CheckField(cboBillNo, "") = True Then Exit Sub
        If cboCategory.Text = "" Then
            MsgBox("Please select product.", , "Message")
            Exit Sub
        End If

        Dim ProductID As String

        ' A ProductID label that matches no row in ProductMaster means the item is not a known
        ' product, so an existing product is searched for by its descriptive fields; if the label
        ' matches, that ID is used as it stands.
        If GetColumnData("COUNT(*)", "ProductMaster", "ProductID='" & SqlLiteral(lblProductID.Text) & "'") = 0 Then
            'New Product
            'Assign new id
            If blnBatchwise = True Then
                ' In batch-wise mode the batch number is part of the match, so two purchases with
                ' identical attributes but different batch numbers resolve to different products;
                ' text fields are compared trimmed on both sides and InnerQty and Warranty as
                ' numbers.
                ProductID = GetColumnData("ProductID", "ProductMaster", "TRIM(MainCategory)='" & SqlLiteral(cboMain.Text.Trim) & "' AND TRIM(Category)='" & SqlLiteral(cboCategory.Text.Trim) & "' AND TRIM(Brand)='" & SqlLiteral(cboBrand.Text.Trim) & "' AND TRIM([Description])='" & SqlLiteral(cboDescription.Text.Trim) & "' AND TRIM(StyleCode)='" & SqlLiteral(cboStyleCode.Text.Trim) & "' AND TRIM(Shade)='" & SqlLiteral(cboColor.Text.Trim) & "' AND TRIM(sSize)='" & SqlLiteral(cboSize.Text.Trim) & "' AND InnerQty=" & Val(txtInnerQty.Text.Trim) & " AND Warranty=" & Val(txtWarranty.Text.Trim) & " AND Batch='" & SqlLiteral(txtBatchNo.Text) & "'")
            Else
                ProductID = GetColumnData("ProductID", "ProductMaster", "TRIM(MainCategory)='" & SqlLiteral(cboMain.Text.Trim) & "' AND TRIM(Category)='" & SqlLiteral(cboCategory.Text.Trim) & "' AND TRIM(Brand)='" & SqlLiteral(cboBrand.Text.Trim) & "' AND TRIM([Description])='" & SqlLiteral(cboDescription.Text.Trim) & "' AND TRIM(StyleCode)='" & SqlLiteral(cboStyleCode.Text.Trim) & "' AND TRIM(Shade)='" & SqlLiteral(cboColor.Text.Trim) & "' AND TRIM(sSize)='" & SqlLiteral(cboSize.Text.Trim) & "' AND InnerQty=" & Val(txtInnerQty.Text.Trim) & " AND Warranty=" & Val(txtWarranty.Text.Trim) & "")
            End If
        Else
            ProductID = lblProductID.Text.Trim
        End If
        ' The new-entry path writes a fresh purchase line, while the edit path rewrites the line
        ' currently selected in dgvDetails.
        If blnEdit = False Then
            'Save Entries 
            If Not (dgvDetails.Rows.Count > 1) Then
                ' The ID is padded to six digits, e.g. 42 becomes "000042", and shown in
                ' cboTransaction, which every later write uses as the transaction key.
                cboTransaction.Text = Format(GetID("PurchaseInformation", "Transaction", ""), "000000")

                ' The "~"-separated values line up one for one, in order, with the comma-separated
                ' column list, so adding or moving a column means changing both strings together.
                SaveDetails("PurchaseInformation", "iTransaction,wName,dDate,wBillNo,wAddress,cTotal,cGrandtotal,cDiscountPercent,cDiscount,cPaid,cBalance,iCompanyID,cOthers,wDueDate,wUser", cboTransaction.Text & "~" & txtName.Text & "~" & FormatDateTime(dtpDate.Text, DateFormat.ShortDate) & "~" & cboBillNo.Text & "~" & txtAddress.Text & "~" & lblTotal.Text & "~" & lblGrandtotal.Text & "~" & txtDiscountPercent.Text & "~" & txtDiscount.Text & "~" & txtPaid.Text & "~" & lblBalance.Text & "~" & strCompanyID & "~" & txtOther.Text & "~" & txtDueDate.Text & "~" & strUName)
            Else
                UpdateDetails("PurchaseInformation", "iTransaction,wName,dDate,wBillNo,wAddress,cTotal,cGrandtotal,cDiscountPercent,cDiscount,cPaid,cBalance,iCompanyID,cOthers,wDueDate,wUser", cboTransaction.Text & "~" & txtName.Text & "~" & FormatDateTime(dtpDate.Text, DateFormat.ShortDate) & "~" & cboBillNo.Text & "~" & txtAddress.Text & "~" & lblTotal.Text & "~" & lblGrandtotal.Text & "~" & txtDiscountPercent.Text & "~" & txtDiscount.Text & "~" & txtPaid.Text & "~" & lblBalance.Text & "~" & strCompanyID & "~" & txtOther.Text & "~" & txtDueDate.Text & "~" & strUName, "Transaction=" & Val(cboTransaction.Text))
            End If

            ' "0" here means the attribute search found no matching product, so a new product and
            ' its first price row are created.
            If ProductID = "0" Then
                Dim strStartNo As String = GetColumnData("DifferSerial", "CompanySetup", "CompanyID=" & strCompanyID)
                ' With no serial prefix configured for the company, IDs are plain six-digit
                ' numbers.
                If strStartNo = "0" Or strStartNo = "" Then

                    ProductID = Format(GetID("ProductMaster", "ProductID", ""), "000000")
                Else
                    ' With a prefix, the number part comes from GetID over the text after the
                    ' first character, limited to IDs starting with that prefix; e.g. prefix "A"
                    ' and 7 gives "A00007".
                    ProductID = strStartNo & Format(GetID("ProductMaster", "MID(ProductID,2)", "MID(ProductID,1,1)='" & strStartNo & "'"), "00000")
                End If

                ' Opening stock of the new product is purchased quantity plus free quantity, e.g.
                ' 10 bought and 2 free store 12.
                SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wDescription,wStyleCode,wShade,wsSize,cQuantity,iInnerQty,wBarcode,iCutOff,iLoose,iWarranty,iServiceAfter", ProductID & "~" & cboMain.Text & "~" & cboCategory.Text & "~" & cboBrand.Text & "~" & cboDescription.Text & "~" & cboStyleCode.Text & "~" & cboColor.Text & "~" & cboSize.Text & "~" & Val(txtQuantity.Text) + Val(txtFreeQty.Text) & "~" & Val(txtInnerQty.Text) & "~" & txtBarcode.Text & "~" & Val(txtCutOff.Text) & "~" & 0 & "~" & Val(txtWarranty.Text) & "~" & Val(txtServiceAfter.Text))
                SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wBarcode,wSGST", GetID("ProductPriceList", "PNo", "") & "~" & ProductID & "~" & Val(txtPrice.Text) & "~" & Val(txtMRP.Text) & "~" & Val(txtShopSale.Text) & "~" & cboTransaction.Text & "~" & dtpDate.Value & "~" & cboTaxPer.Text & "~" & txtBarcode.Text.Trim & "~" & cboSGST.Text)

            Else
                ' OleDb binds parameters by position rather than by name, so the Add calls must
                ' stay in the same order as the placeholders in the SQL text.
                cmdStock.CommandText = "UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID"
                cmdStock.Parameters.Clear()
                cmdStock.Parameters.Add("@Quantity", OleDb.OleDbType.Currency).Value = Val(txtQuantity.Text) + Val(txtFreeQty.Text)
                cmdStock.Parameters.Add("@ProductID", OleDb.OleDbType.VarWChar).Value = ProductID
                cmdStock.Connection = con
                cmdStock.ExecuteNonQuery()
                cmdStock.Dispose()

                ' A price row is looked up by product, barcode and shop sale rate; a new rate for
                ' the same barcode adds a new row rather than changing an old one.
                If GetColumnData("COUNT(*)", "ProductPriceList", "ProductID='" & SqlLiteral(ProductID) & "' AND Barcode='" & SqlLiteral(txtBarcode.Text.Trim) & "' AND ShopSale=" & Val(txtShopSale.Text) & "") = 0 Then
                    SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wBarcode,wSGST", GetID("ProductPriceList", "PNo", "") & "~" & ProductID & "~" & Val(txtPrice.Text) & "~" & Val(txtMRP.Text) & "~" & Val(txtShopSale.Text) & "~" & cboTransaction.Text & "~" & dtpDate.Value & "~" & cboTaxPer.Text & "~" & txtBarcode.Text.Trim & "~" & cboSGST.Text)
                Else
                    ' lblPID receives the PNo of the row that also matches purchase rate and MRP.
                    lblPID.Text = GetColumnData("PNo", "ProductPriceList", "ProductID='" & SqlLiteral(ProductID) & "' AND Barcode='" & SqlLiteral(txtBarcode.Text.Trim) & "' AND PurRate=" & Val(txtPrice.Text) & " AND MRP=" & Val(txtMRP.Text) & " AND ShopSale=" & Val(txtShopSale.Text) & "")
                    ' This update matches product, barcode and shop sale rate, so only this
                    ' barcode's row at that rate is rewritten.
                    UpdateDetails("ProductPriceList", "cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wSGST", txtPrice.Text & "~" & txtMRP.Text & "~" & txtShopSale.Text & "~" & cboTransaction.Text & "~" & dtpDate.Value & "~" & cboTaxPer.Text & "~" & cboSGST.Text, "ProductID='" & SqlLiteral(ProductID) & "' AND Barcode='" & SqlLiteral(txtBarcode.Text.Trim) & "' AND ShopSale=" & Val(txtShopSale.Text) & "")
                End If

            End If
            ' tmp is the SrNo GetID gives within this transaction; it numbers the purchase line
            ' and is also stored as iJobSrNo on every serial row written below.
            Dim tmp As String = GetID("PurchaseDetail", "SrNo", "Transaction =" & Val(cboTransaction.Text) & "")

            ' Quantity is stored without the free quantity, which goes to its own column, unlike
            ' the stock figure that adds the two.
            SaveDetails("PurchaseDetail", "iTransaction,iSrNo,wName,wBillNo,wProductID,wParticulars,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iCompanyID,wExpDate,cDiscPer,cDisc,wTaxPer,cTax,iFreeQty,wBatchNo,wSGSTPer,cSGST,wBarcode", Val(cboTransaction.Text) & "~" & tmp & "~" & txtName.Text & "~" & cboBillNo.Text & "~" & ProductID & "~" & DescriptionProduct(ProductID, 0) & "~" & Val(txtQuantity.Text) & "~" & Val(txtPrice.Text) & "~" & Val(txtMRP.Text) & "~" & Val(txtShopSalePer.Text) & "~" & Val(txtShopSale.Text) & "~" & Val(lblAmount.Text) & "~" & strCompanyID & "~" & txtExpDate.Text & "~" & txtDiscPer.Text & "~" & txtDisc.Text & "~" & cboTaxPer.Text & "~" & txtTax.Text & "~" & txtFreeQty.Text & "~" & txtBatchNo.Text & "~" & cboSGST.Text & "~" & txtSGST.Text & "~" & txtBarcode.Text)


            ' When the serial button is shown and IMEI rows were entered, one serial row is
            ' written per IMEI grid row; otherwise one row per unit received.
            If btnSerial.Visible = True And dgvSrNo.RowCount > 0 Then

                For i As Integer = 0 To (dgvSrNo.RowCount - 1)
                    ' GetID is called again on each pass, scoped to this ProductID, and formatted
                    ' to four digits; the supplier's ContactBook SrNo is looked up by exact name
                    ' on every pass.
                    SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wJobNo,wOfficeID,iJobSrNo,wIMEI1,wIMEI2", ProductID & "~" & Format(GetID("StockSerialNo", "SerialNo", "ProductID='" & SqlLiteral(ProductID) & "'"), "0000") & "~" & 0 & "~" & cboTransaction.Text & "~" & GetColumnData("SrNo", "ContactBook", "ClientName='" & SqlLiteral(txtName.Text) & "'") & "~" & tmp & "~" & dgvSrNo.Item("IMEI1", i).Value & "~" & dgvSrNo.Item("IMEI2", i).Value)
                Next

            Else
                ' The count includes free units, e.g. 3 bought and 1 free writes 4 rows; a total
                ' below 1 writes none.
                For i As Double = 1 To Val(Val(txtQuantity.Text) + Val(txtFreeQty.Text))
                    SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wJobNo,wOfficeID,iJobSrNo", ProductID & "~" & Format(GetID("StockSerialNo", "SerialNo", "ProductID='" & SqlLiteral(ProductID) & "'"), "0000") & "~" & 0 & "~" & cboTransaction.Text & "~" & GetColumnData("SrNo", "ContactBook", "ClientName='" & SqlLiteral(txtName.Text) & "'") & "~" & tmp)
                Next
            End If
        Else
            ' In edit mode the product is taken from the selected grid row, replacing whatever the
            ' lookup above resolved.
            ProductID = dgvDetails.Rows(dgvDetails.CurrentRow.Index).Cells("ProductID").Value
            UpdateDetails("PurchaseInformation", "iTransaction,wName,dDate,wBillNo,wAddress,cTotal,cGrandtotal,cDiscountPercent,cDiscount,cPaid,cBalance,iCompanyID,cOthers,wDueDate,wUser", cboTransaction.Text & "~" & txtName.Text & "~" & FormatDateTime(dtpDate.Text, DateFormat.ShortDate) & "~" & cboBillNo.Text & "~" & txtAddress.Text & "~" & lblTotal.Text & "~" & lblGrandtotal.Text & "~" & txtDiscountPercent.Text & "~" & txtDiscount.Text & "~" & txtPaid.Text & "~" & lblBalance.Text & "~" & strCompanyID & "~" & txtOther.Text & "~" & txtDueDate.Text & "~" & strUName, "Transaction=" & Val(cboTransaction.Text))

            ' The purchase line is found by product, transaction and the line number in cboSrNo,
            ' so that combo must hold the edited row's SrNo.
            UpdateDetails("PurchaseDetail", "iTransaction,wName,wBillNo,wProductID,wParticulars,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iCompanyID,wExpDate,cDiscPer,cDisc,wTaxPer,wTax,iFreeQty,wBatchNo,wSGSTPer,cSGST,wBarcode", Val(cboTransaction.Text) & "~" & txtName.Text & "~" & cboBillNo.Text & "~" & ProductID & "~" & DescriptionProduct(ProductID, 0) & "~" & Val(txtQuantity.Text) & "~" & Val(txtPrice.Text) & "~" & Val(txtMRP.Text) & "~" & Val(txtShopSalePer.Text) & "~" & Val(txtShopSale.Text) & "~" & Val(lblAmount.Text) & "~" & strCompanyID & "~" & txtExpDate.Text & "~" & txtDiscPer.Text & "~" & txtDisc.Text & "~" & cboTaxPer.Text & "~" & txtTax.Text & "~" & txtFreeQty.Text & "~" & txtBatchNo.Text & "~" & cboSGST.Text & "~" & txtSGST.Text & "~" & txtBarcode.Text, "ProductID='" & SqlLiteral(ProductID) & "' AND Transaction=" & Val(cboTransaction.Text) & " AND [SrNo]=" & Val(cboSrNo.Text))

            If GetColumnData("COUNT(*)", "ProductPriceList", "ProductID='" & SqlLiteral(ProductID) & "' AND Barcode='" & SqlLiteral(txtBarcode.Text.Trim) & "' AND ShopSale=" & Val(txtShopSale.Text) & "") = 0 Then
                SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wBarcode,wSGST", GetID("ProductPriceList", "PNo", "") & "~" & ProductID & "~" & Val(txtPrice.Text) & "~" & Val(txtMRP.Text) & "~" & Val(txtShopSale.Text) & "~" & cboTransaction.Text & "~" & dtpDate.Value & "~" & cboTaxPer.Text & "~" & txtBarcode.Text.Trim & "~" & cboSGST.Text)
            Else
                ' Here an existing price row is matched on product, barcode and transaction
                ' number, not on the shop sale rate used in the count check above it.
                UpdateDetails("ProductPriceList", "cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wSGST", txtPrice.Text & "~" & txtMRP.Text & "~" & txtShopSale.Text & "~" & cboTransaction.Text & "~" & dtpDate.Value & "~" & cboTaxPer.Text & "~" & cboSGST.Text, "ProductID='" & SqlLiteral(ProductID) & "' AND Barcode='" & SqlLiteral(txtBarcode.Text.Trim) & "' AND [Transaction]=" & Val(cboTransaction.Text) & "")
            End If

            'Update Stock Quantity
            x = dgvDetails.CurrentCell.RowIndex

            'Update stock qty
            If Val(txtQuantity.Text) + Val(txtFreeQty.Text) > Val(dgvDetails.Rows(x).Cells("Quantity").Value) Then 'Purchase Increase

                ' Stock moves only by the difference from the grid's old quantity; e.g. old 10,
                ' now 8 bought plus 4 free = 12, so 2 is added.
                cmdQty.CommandText = "UPDATE ProductMaster SET Quantity= Quantity + @Qty WHERE ProductID=@ProductID"
                Dim para As Decimal = Val(txtQuantity.Text) + Val(txtFreeQty.Text) - Val(dgvDetails.Rows(x).Cells("Quantity").Value)
                cmdQty.Parameters.Add("@Qty", OleDb.OleDbType.Currency).Value = para
                cmdQty.Parameters.Add("@ProductID", OleDb.OleDbType.VarWChar).Value = ProductID
                cmdQty.Connection = con
                cmdQty.ExecuteNonQuery()
                cmdQty.Dispose()
            ElseIf Val(txtQuantity.Text) + Val(txtFreeQty.Text) < Val(dgvDetails.Rows(x).Cells("Quantity").Value) Then

                ' Reverse case: old 12, now 9 bought plus 0 free, so 3 is subtracted; equal totals
                ' leave stock unchanged.
                cmdQty.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Qty WHERE ProductID=@ProductID"
                Dim para As Decimal = Val(dgvDetails.Rows(x).Cells("Quantity").Value) - (Val(txtQuantity.Text) + Val(txtFreeQty.Text))
                cmdQty.Parameters.Add("@Qty", OleDb.OleDbType.Currency).Value = para
                cmdQty.Parameters.Add("@ProductID", OleDb.OleDbType.VarWChar).Value = ProductID
                cmdQty.Connection = con
                cmdQty.ExecuteNonQuery()
                cmdQty.Dispose()

            End If


            'update serial no

            'Delete Serial No
            DeleteDetails("StockSerialNo", "ProductID='" & SqlLiteral(ProductID) & "' AND JobNo=" & Val(cboTransaction.Text) & "")
            'Save Serial No
            If btnSerial.Visible = True And dgvSrNo.RowCount > 0 Then

                ' Serial rows for this product and transaction were deleted just before, so they
                ' are rebuilt from scratch using the grid row's SrNo as iJobSrNo.
                For i As Integer = 0 To (dgvSrNo.RowCount - 1)
                    SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wJobNo,wOfficeID,iJobSrNo,wIMEI1,wIMEI2", ProductID & "~" & Format(GetID("StockSerialNo", "SerialNo", "ProductID='" & SqlLiteral(ProductID) & "'"), "0000") & "~" & 0 & "~" & cboTransaction.Text & "~" & GetColumnData("SrNo", "ContactBook", "ClientName='" & SqlLiteral(txtName.Text) & "'") & "~" & Val(dgvDetails.Rows(x).Cells("SrNo").Value) & "~" & dgvSrNo.Item("IMEI1", i).Value & "~" & dgvSrNo.Item("IMEI2", i).Value)

                Next

            Else
                For i As Double = 1 To Val(txtQuantity.Text) + Val(txtFreeQty.Text)

                    SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wJobNo,wOfficeID,iJobSrNo", ProductID & "~" & Format(GetID("StockSerialNo", "SerialNo", "ProductID='" & SqlLiteral(ProductID) & "'"), "0000") & "~" & 0 & "~" & cboTransaction.Text & "~" & GetColumnData("SrNo", "ContactBook", "ClientName='" & SqlLiteral(txtName.Text) & "'") & "~" & Val(dgvDetails.Rows(x).Cells("SrNo").Value))
                Next
            End If

            ' The "Before" values are read from the grid row before DisplayBillDetails reloads it,
            ' so this log call has to stay ahead of that refresh.
            SaveEntries(cboTransaction.Text, "ProductID: " & ProductID & "Before:" & dgvDetails.Rows(x).Cells("Quantity").Value & "/" & dgvDetails.Rows(x).Cells("MRP").Value & "/" & dgvDetails.Rows(x).Cells("SalePer").Value & "/" & dgvDetails.Rows(x).Cells("Sale").Value & "/" & dgvDetails.Rows(x).Cells("Price").Value & "/" & dgvDetails.Rows(x).Cells("Amount").Value & " After: " & txtQuantity.Text & "/" & txtMRP.Text & "/" & txtShopSalePer.Text & "/" & txtShopSale.Text & "/" & txtPrice.Text, "PurchaseDetail,ProductMaster")
        End If

        ' blnEdit is still the mode of the save just done, which picks the message; it is reset
        ' afterwards so the next save defaults to a new entry.
        btnAdd.Enabled = False

        If blnEdit = False Then
            MsgBox("Transaction Added.")
        Else
            MsgBox("Transaction has been Updated successfully.")
            btnDeletePart.Enabled = False
            cmdExit.Enabled = True
        End If
        blnEdit = False

        ' The grid is reloaded before totals are recalculated, so the totals reflect the line just
        ' saved.
        DisplayBillDetails()

        'Calculate Grand Total
        CalculateAmount()
        ' vbCr splits the caption onto two lines, and the caption returns to add mode after an
        ' edit.
        btnSavePart.Text = "&Add" & vbCr & "Product"
        ' Clearing the IMEI grid keeps the next item from reusing this item's serial entries.
        dgvSrNo.RowCount = 0
        ClearPartFields()
        ' The bill number is locked once an item is saved, so later items go to the same bill.
        cboBillNo.Enabled = False

        txtBarcode.Focus()



    End Sub

    ''' <summary>
    ''' The Down arrow moves focus from the barcode box into the item list so a match can be picked
    ''' with the keyboard.
    ''' </summary>
    Private Sub txtBarcode_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyUp
        If e.KeyCode = Keys.Down Then lstItem.Focus()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so text sits inside a quoted SQL literal, e.g. O'Neil becomes O''Neil;
    ''' Nothing gives an empty string.
    ''' </summary>
    Private Shared Function SqlLiteral(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function



End Class
