' Saves a purchase bill and its product rows from dgvPurchase, with blnEdit choosing between a
' first save and an edit. A first save numbers the transaction and writes the header. Then, for
' each row with a quantity and product, it adds stock in ProductMaster, inserts or updates the
' price list entry, writes a PurchaseDetail row and writes one StockSerialNo row per unit. An edit
' rewrites the header and handles only rows whose quantity plus free quantity changed. For those
' rows it moves stock by the difference, rebuilds their serial rows and logs the prior values.
' SaveDetails and UpdateDetails get a comma-separated column list and a "~"-joined value string
' that match by position.
Imports System.Data.OleDb
Partial Public Class frmPurchaseStockwise
    Inherits Form
#Region "Save Events"
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim Cmd As New OleDbCommand
        Dim ProductID, SrNo As String
        Dim Qty, FreeQty, I As Integer
        ' CalculateAmount runs before anything is read from the form, so the totals, discount and
        ' balance saved below are whatever it leaves in the controls.
        CalculateAmount()

        If blnEdit = False Then
            If dgvPurchase.Rows.Count >= 1 Then
                ' The next transaction number comes from GetID and is padded to six digits, e.g.
                ' 42 becomes "000042". cboTransaction then keys every detail, price, serial and
                ' log record. With an empty grid no header is written, and the loop below does
                ' nothing.
                cboTransaction.Text = Format(GetID("PurchaseInformation", "Transaction", ""), "000000")
                ' The fifteen "~"-separated values line up with the fifteen columns in the list,
                ' so adding or moving a column means changing both strings in the same place.
                SaveDetails("PurchaseInformation", "iTransaction,wName,dDate,wBillNo,wAddress,cTotal,cGrandtotal,cDiscountPercent,cDiscount,cPaid,cBalance,iCompanyID,cOthers,wDueDate,wUser", cboTransaction.Text & "~" & _
                        txtName.Text & "~" & _
                        FormatDateTime(dtpDate.Text, DateFormat.ShortDate) & "~" & _
                        cboBillNo.Text & "~" & _
                        txtAddress.Text & "~" & _
                        lblTotal.Text & "~" & _
                        lblGrandtotal.Text & "~" & _
                        txtDiscountPercent.Text & "~" & _
                        txtDiscount.Text & "~" & _
                        txtPaid.Text & "~" & _
                        lblBalance.Text & "~" & _
                        strCompanyID & "~" & _
                        txtOther.Text & "~" & _
                        txtDueDate.Text & "~" & _
                        strUName)
            End If
            With dgvPurchase
                For A As Integer = 0 To .RowCount - 1
                    ProductID = .Item("gPProductID", A).Value
                    Qty = Val(.Item("gPQty", A).Value)
                    FreeQty = Val(.Item("gPFreeQty", A).Value)
                    ' Val turns blank or non-numeric cells into 0. So a row with no paid quantity
                    ' is skipped here even if it has free quantity, as is a row with no product.
                    If Qty = 0 Or ProductID = "" Then
                    Else
                        ' OleDb binds parameters by position, not by name, so the Add calls must
                        ' follow the order of the placeholders in the SQL.
                        Cmd.CommandText = "UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID"
                        Cmd.Parameters.Clear()
                        ' Stock rises by paid plus free units, e.g. Qty 10 and FreeQty 2 add 12.
                        Cmd.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(Qty) + Val(FreeQty)
                        Cmd.Parameters.Add("@ProductID", OleDbType.VarWChar).Value = ProductID
                        Cmd.Connection = con
                        Cmd.ExecuteNonQuery()
                        Cmd.Dispose()
                        ' SrNo is the next detail number within this transaction. It is taken
                        ' before the detail insert so that the detail row and its serial rows
                        ' (iJobSrNo) share it.
                        SrNo = GetID("PurchaseDetail", "SrNo", "Transaction =" & Val(cboTransaction.Text) & "")
                        ' A gPID of "0" marks a row with no price list entry yet, so a new entry
                        ' gets the next PNo. Otherwise the entry matched by product, barcode and
                        ' PNo is overwritten with the row's rates, tax and this transaction.
                        If .Item("gPID", A).Value = "0" Then
                            SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate,cTax,wBarcode", GetID("ProductPriceList", "PNo", "") & "~" & ProductID & "~" & .Item("gPPrice", A).Value & "~" & .Item("gPSaleRate", A).Value & "~" & .Item("gPShopSale", A).Value & "~" & cboTransaction.Text & "~" & dtpDate.Value & "~" & .Item("gPTaxPer", A).Value & "~" & .Item("gPBarcode", A).Value)
                        Else
                            UpdateDetails("ProductPriceList", "wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate,cTax", ProductID & "~" & .Item("gPPrice", A).Value & "~" & .Item("gPSaleRate", A).Value & "~" & .Item("gPShopSale", A).Value & "~" & cboTransaction.Text & "~" & dtpDate.Value & "~" & .Item("gPTaxPer", A).Value, "ProductID='" & SqlText(ProductID) & "' AND Barcode='" & SqlText(.Item("gPBarcode", A).Value) & "' AND PNo=" & Val(.Item("gPID", A).Value) & "")
                        End If
                        ' cShopSalePer is saved as "0". The adjacent "~" pairs leave wExpDate and
                        ' wBatchNo empty. Numeric cells go through Val, so blanks are stored as 0.
                        SaveDetails("PurchaseDetail", "iTransaction,iSrNo,wName,wBillNo,wProductID,wParticulars,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iCompanyID,wExpDate,cDiscPer,cDisc,wTaxPer,cTax,iFreeQty,wBatchNo,wBarcode", Val(cboTransaction.Text) & "~" & SrNo & "~" & txtName.Text & "~" & cboBillNo.Text & "~" & ProductID & "~" & DescriptionProduct(ProductID, 0) & "~" & Qty & "~" & Val(.Item("gPPrice", A).Value) & "~" & Val(.Item("gPSaleRate", A).Value) & "~" & "0" & "~" & Val(.Item("gPShopSale", A).Value) & "~" & Val(.Item("gPAmount", A).Value) & "~" & strCompanyID & "~" & "~" & Val(.Item("gPDiscPer", A).Value) & "~" & Val(.Item("gPDisc", A).Value) & "~" & Val(.Item("gPTaxPer", A).Value) & "~" & Val(.Item("gPTax", A).Value) & "~" & FreeQty & "~" & "~" & Val(.Item("gPBarcode", A).Value))

                        ' One serial row is written per unit received, e.g. 10 paid plus 2 free
                        ' gives 12 rows. Each is numbered per product by GetID and padded to four
                        ' digits ("0007"). wOfficeID is the ContactBook SrNo looked up by the
                        ' supplier name.
                        For N As Double = 1 To Val(Qty + FreeQty)
                            SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wJobNo,wOfficeID,iJobSrNo", ProductID & "~" & Format(GetID("StockSerialNo", "SerialNo", "ProductID='" & SqlText(ProductID) & "'"), "0000") & "~" & "0" & "~" & cboTransaction.Text & "~" & GetColumnData("SrNo", "ContactBook", "ClientName='" & SqlText(txtName.Text) & "'") & "~" & SrNo)
                        Next

                    End If
                Next
            End With
        Else
            ' An edit keeps the transaction number and overwrites the header row whose Transaction
            ' equals the numeric value of cboTransaction.
            UpdateDetails("PurchaseInformation", "iTransaction,wName,dDate,wBillNo,wAddress,cTotal,cGrandtotal,cDiscountPercent,cDiscount,cPaid,cBalance,iCompanyID,cOthers,wDueDate,wUser", cboTransaction.Text & "~" & _
                        txtName.Text & "~" & _
                        FormatDateTime(dtpDate.Text, DateFormat.ShortDate) & "~" & _
                        cboBillNo.Text & "~" & _
                        txtAddress.Text & "~" & _
                        lblTotal.Text & "~" & _
                        lblGrandtotal.Text & "~" & _
                        txtDiscountPercent.Text & "~" & _
                        txtDiscount.Text & "~" & _
                        txtPaid.Text & "~" & _
                        lblBalance.Text & "~" & _
                        strCompanyID & "~" & _
                        txtOther.Text & "~" & _
                        txtDueDate.Text & "~" & _
                        strUName, "Transaction=" & Val(cboTransaction.Text) & "")
            With dgvPurchase
                For A As Integer = 0 To .RowCount - 1
                    ' Only rows whose new total differs from the stored previous total are
                    ' touched. Detail, price, stock and serial data for unchanged rows are left as
                    ' they are.
                    If (.Item("gPQty", A).Value + .Item("gPFreeQty", A).Value) <> (.Item("gPPrevQty", A).Value + .Item("gPPrevFreeQty", A).Value) Then
                        ProductID = .Item("gPProductID", A).Value
                        Qty = Val(.Item("gPQty", A).Value)
                        FreeQty = Val(.Item("gPFreeQty", A).Value)
                        ' A row whose new total is 0, or which has no product, is skipped, so its
                        ' existing records stay in place.
                        If Qty + FreeQty = 0 Or ProductID = "" Then
                        Else
                            ' A previous total of 0 means the row was added during this edit, so
                            ' it gets a fresh SrNo and a new detail row. Otherwise the existing
                            ' detail for this product in this transaction is updated, keeping its
                            ' gPSrNo.
                            If Val(.Item("gPPrevQty", A).Value) + Val(.Item("gPPrevFreeQty", A).Value) = 0 Then
                                SrNo = GetID("PurchaseDetail", "SrNo", "Transaction =" & Val(cboTransaction.Text) & "")
                                SaveDetails("PurchaseDetail", "iTransaction,iSrNo,wName,wBillNo,wProductID,wParticulars,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iCompanyID,wExpDate,cDiscPer,cDisc,wTaxPer,cTax,iFreeQty,wBatchNo,wBarcode", Val(cboTransaction.Text) & "~" & SrNo & "~" & txtName.Text & "~" & cboBillNo.Text & "~" & ProductID & "~" & DescriptionProduct(ProductID, 0) & "~" & Qty & "~" & Val(.Item("gPPrice", A).Value) & "~" & Val(.Item("gPSaleRate", A).Value) & "~" & "0" & "~" & Val(.Item("gPShopSale", A).Value) & "~" & Val(.Item("gPAmount", A).Value) & "~" & strCompanyID & "~" & "~" & Val(.Item("gPDiscPer", A).Value) & "~" & Val(.Item("gPDisc", A).Value) & "~" & Val(.Item("gPTaxPer", A).Value) & "~" & Val(.Item("gPTax", A).Value) & "~" & FreeQty & "~" & "~" & Val(.Item("gPBarcode", A).Value))
                            Else
                                UpdateDetails("PurchaseDetail", "iTransaction,iSrNo,wName,wBillNo,wProductID,wParticulars,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iCompanyID,wExpDate,cDiscPer,cDisc,wTaxPer,wTax,iFreeQty,wBatchNo,wBarcode", Val(cboTransaction.Text) & "~" & .Item("gPSrNo", A).Value & "~" & txtName.Text & "~" & cboBillNo.Text & "~" & ProductID & "~" & DescriptionProduct(ProductID, 0) & "~" & Qty & "~" & Val(.Item("gPPrice", A).Value) & "~" & Val(.Item("gPSaleRate", A).Value) & "~" & "0" & "~" & .Item("gPShopSale", A).Value & "~" & .Item("gPAmount", A).Value & "~" & strCompanyID & "~" & "" & "~" & .Item("gPDiscPer", A).Value & "~" & .Item("gPDisc", A).Value & "~" & .Item("gPTaxPer", A).Value & "~" & .Item("gPTax", A).Value & "~" & FreeQty & "~" & "" & "~" & Val(.Item("gPBarcode", A).Value), "ProductID='" & SqlText(ProductID) & "' AND Transaction=" & Val(cboTransaction.Text) & "")

                            End If
                            If .Item("gPID", A).Value = "0" Then
                                SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate,cTax,wBarcode", GetID("ProductPriceList", "PNo", "") & "~" & ProductID & "~" & .Item("gPPrice", A).Value & "~" & .Item("gPSaleRate", A).Value & "~" & .Item("gPShopSale", A).Value & "~" & cboTransaction.Text & "~" & dtpDate.Value & "~" & .Item("gPTaxPer", A).Value & "~" & .Item("gPBarcode", A).Value)
                            Else
                                UpdateDetails("ProductPriceList", "wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate,cTax", ProductID & "~" & .Item("gPPrice", A).Value & "~" & .Item("gPSaleRate", A).Value & "~" & .Item("gPShopSale", A).Value & "~" & cboTransaction.Text & "~" & dtpDate.Value & "~" & .Item("gPTaxPer", A).Value, "ProductID='" & SqlText(ProductID) & "' AND Barcode='" & SqlText(.Item("gPBarcode", A).Value) & "' AND PNo=" & Val(.Item("gPID", A).Value) & "")
                            End If
                            ' Stock moves by the gap between the new total and gPPrevQty. With a
                            ' previous 10, a new 12 adds 2 here, a new 7 takes away 3 in the next
                            ' branch, and a new 10 changes nothing.
                            If (Qty + FreeQty > Val(.Rows.Item(A).Cells("gPPrevQty").Value)) Then
                                Cmd.CommandText = "UPDATE ProductMaster SET Quantity= Quantity + @Qty WHERE ProductID=@ProductID"
                                Dim D As Decimal = (Qty + FreeQty - Val(.Rows.Item(A).Cells("gPPrevQty").Value))
                                Cmd.Parameters.Clear()
                                Cmd.Parameters.Add("@Qty", OleDbType.Currency).Value = D
                                Cmd.Parameters.Add("@ProductID", OleDbType.VarWChar).Value = ProductID
                                Cmd.Connection = con
                                Cmd.ExecuteNonQuery()
                                Cmd.Dispose()
                            ElseIf (Qty + FreeQty < Val(.Rows.Item(A).Cells("gPPrevQty").Value)) Then
                                Cmd.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Qty WHERE ProductID=@ProductID"
                                Dim D As Decimal = (Val(.Rows.Item(A).Cells("gPPrevQty").Value) - (Qty + FreeQty))
                                Cmd.Parameters.Clear()
                                Cmd.Parameters.Add("@Qty", OleDbType.Currency).Value = D
                                Cmd.Parameters.Add("@ProductID", OleDbType.VarWChar).Value = ProductID
                                Cmd.Connection = con
                                Cmd.ExecuteNonQuery()
                                Cmd.Dispose()
                            Else
                            End If
                            ' The product's serial rows for this transaction are deleted first, so
                            ' the loops below rebuild the full set instead of adding to the old
                            ' rows.
                            DeleteDetails("StockSerialNo", "ProductID='" & SqlText(ProductID) & "' AND JobNo=" & Val(cboTransaction.Text) & "")
                            ' When the serial button is shown and dgvSrNo has rows, one serial row
                            ' is written per dgvSrNo line with its IMEI1 and IMEI2 values,
                            ' whatever the quantity. Otherwise one plain row is written per unit,
                            ' as on a first save.
                            If btnSerial.Visible And dgvSrNo.RowCount > 0 Then
                                For A1 As Integer = 0 To dgvSrNo.RowCount - 1
                                    SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wJobNo,wOfficeID,iJobSrNo,wIMEI1,wIMEI2", ProductID & "~" & Format(GetID("StockSerialNo", "SerialNo", "ProductID='" & SqlText(ProductID) & "'"), "0000") & "~" & "0" & "~" & cboTransaction.Text & "~" & GetColumnData("SrNo", "ContactBook", "ClientName='" & SqlText(txtName.Text) & "'") & "~" & Val(.Rows(A).Cells("gPSrNo").Value) & "~" & dgvSrNo.Item("IMEI1", A1).Value & "~" & dgvSrNo.Item("IMEI2", A1).Value)
                                Next
                            Else
                                For A1 As Integer = 1 To Qty + FreeQty
                                    SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wJobNo,wOfficeID,iJobSrNo", ProductID & "~" & Format(GetID("StockSerialNo", "SerialNo", "ProductID='" & SqlText(ProductID) & "'"), "0000") & "~" & "0" & "~" & cboTransaction.Text & "~" & GetColumnData("SrNo", "ContactBook", "ClientName='" & SqlText(txtName.Text) & "'") & "~" & Val(.Rows(A).Cells("gPSrNo").Value))
                                Next
                            End If
                            ' The log records gPPrevQty beside the row's current sale rate, shop
                            ' sale, price and amount, tagged with the two tables this edit
                            ' changed.
                            SaveEntries(cboTransaction.Text, "ProductID: " & ProductID & "Before:" & .Rows.Item(A).Cells("gPPrevQty").Value & "/" & .Rows.Item(A).Cells("gPSaleRate").Value & "/" & .Rows.Item(A).Cells("gPShopSale").Value & "/" & .Rows.Item(A).Cells("gPPrice").Value & "/" & .Rows.Item(A).Cells("gPAmount").Value, "PurchaseDetail,ProductMaster")
                        End If
                    End If
                Next
            End With
        End If
        ' LoadForm runs after both paths, so the form is refilled from whatever was just written.
        LoadForm()
    End Sub

    ''' <summary>
    ''' SqlText doubles each single quote so that a value placed inside a quoted SQL literal keeps
    ''' its text, e.g. it's becomes it''s. Convert.ToString turns Nothing into an empty string, so
    ''' blank grid cells give '' and not an error.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function
#End Region
End Class
