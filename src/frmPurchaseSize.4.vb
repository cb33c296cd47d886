' Drives a purchase bill screen: choosing a supplier name fills the bill-number list, choosing a
' bill number fills the transaction list, and choosing a transaction loads that bill through
' ShowBill. Double-clicking a detail line opens an edit panel, and saving it writes the line, the
' price list, stock quantity and serial rows. It then recomputes the totals and resaves the bill
' header through SaveBill. The size grid recomputes each row's quantity, prices and the running
' totals as cells change. The connection con and the flags GotF and blnEdit are shared across
' these handlers.
Imports System.Data.OleDb

Partial Public Class frmPurchaseSize
    Inherits System.Windows.Forms.Form

    Private Sub SaveBill()
        ' Values are joined with "~" in the same order as the column list, so any added column
        ' needs its value in the matching position. The header row is picked by the transaction
        ' number.
        UpdateDetails("PurchaseInformation", "iTransaction,wName,wAddress,wBillNo,dDate,cTotal,wMVATLabel,cMVAT,cDiscount,cOthers,cGrandtotal,cPaid,cBalance,wCompanyID,wDueDate,iCreditDay,wUser,cShopSalePer", Val(cboTransaction.Text) & "~" & txtName.Text & "~" & txtAddress.Text & "~" & cboBillNo.Text & "~" & FormatDateTime(dtpDate.Text, DateFormat.ShortDate) & "~" & Val(lblTotal.Text) & "~" & cboMVAT.Text & "~" & Val(lblMVAT.Text) & "~" & Val(txtDiscount.Text) & "~" & Val(txtOther.Text) & "~" & Val(lblGrandtotal.Text) & "~" & Val(txtPaid.Text) & "~" & Val(lblBalance.Text) & "~" & Val(strCompanyID) & "~" & FormatDateTime(dtpDueDate.Text, DateFormat.ShortDate) & "~" & Val(txtCreditDay.Text) & "~" & strUName & "~" & Val(txtShopSalePer.Text), "Transaction=" & Val(cboTransaction.Text))
        Dim _TaxPer As Double = 0
        ' GetTaxRate is used as a fraction elsewhere, so it is scaled to a percentage here. For
        ' example 0.05 becomes 5, and the Tax update divides it back by 100.
        _TaxPer = GetTaxRate(cboMVAT.Text) * 100
        ' Every detail row of the transaction gets the bill's rate, so changing the tax label on
        ' the header changes the tax on all lines.
        UpdateDetails("PurchaseDetail", "cTaxPer", _TaxPer, "Transaction=" & Val(cboTransaction.Text))
        ' This has to run after TaxPer is written, or Tax is computed from the old rate. For
        ' example Amount 200 at TaxPer 5 gives Tax 10.
        Dim cmd As OleDbCommand = New OleDbCommand("UPDATE PurchaseDetail SET Tax=Amount*TaxPer/100 WHERE Transaction=@Transaction", con)
        cmd.Parameters.AddWithValue("@Transaction", Val(cboTransaction.Text))
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' An audit entry is written only when an existing bill was being edited.
        If blnEdit = True Then
            SaveEntries(cboTransaction.Text, "Bill Edited", "PurchaseInformation")
        End If
        ' Reloading from the database makes the screen show the stored values before the buttons
        ' go back to browse mode.
        ShowBill()
        cmdAdd.Text = "&Add"
        cmdSave.Enabled = False
        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
        cmdExit.Enabled = True
        cboTransaction.Enabled = True
        MsgBox("Bill Saved.", MsgBoxStyle.OkOnly, "Bill Saved")
    End Sub

    ''' <summary>
    ''' The Amount column is summed into lblTotal, and tax is charged on the net after discount and
    ''' others. The grand total is that net rounded plus the tax.
    ''' </summary>
    Private Sub CalculateAmount()
        lblTotal.Text = 0
        Dim Tax As Decimal
        For i As Integer = 0 To dgvDetails.RowCount - 1
            ' The running total is read back from the label and rounded to two places at each
            ' step.
            lblTotal.Text = Math.Round(Val(lblTotal.Text), 2) + CDec(Val(dgvDetails.Rows(i).Cells("Amount").Value))
        Next
        ' The net is rounded to a whole number before tax. For example 1000.40 − 50 + 10 = 960.40
        ' rounds to 960, so at 5% the tax is 48 and the grand total is 1008.
        Tax = CDec(Math.Round(Val(lblTotal.Text) - Val(txtDiscount.Text) + Val(txtOther.Text)))
        lblMVAT.Text = Tax * GetTaxRate(cboMVAT.Text)
        lblGrandtotal.Text = Math.Round(Val(lblTotal.Text) - Val(txtDiscount.Text) + Val(txtOther.Text)) + Val(lblMVAT.Text)
        ' Balance is the grand total less the amount already paid.
        lblBalance.Text = Val(lblGrandtotal.Text) - Val(txtPaid.Text)
    End Sub

    ''' <summary>
    ''' Any change of transaction, including one set by FillCombo, reloads the whole bill.
    ''' </summary>
    Private Sub cboTransaction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTransaction.SelectedIndexChanged
        ShowBill()
    End Sub

    Private Sub ShowBill()
        ' Val turns the combo text into a number, so non-numeric text is queried as transaction 0.
        Dim adp As New OleDbDataAdapter("SELECT * FROM PurchaseInformation WHERE [Transaction]=" & Val(cboTransaction.Text) & "", con)
        Dim ds As New DataSet
        adp.Fill(ds)
        ' Fields are cleared before the row check, so a transaction with no header row leaves the
        ' form empty.
        ClearFields()
        If ds.Tables(0).Rows.Count > 0 Then
            txtName.Text = ds.Tables(0).Rows(0).Item("Name").ToString
            cboBillNo.Text = ds.Tables(0).Rows(0).Item("BillNo").ToString
            txtAddress.Text = ds.Tables(0).Rows(0).Item("Address").ToString
            dtpDate.Value = CDate(ds.Tables(0).Rows(0).Item("Date").ToString)
            txtCreditDay.Text = ds.Tables(0).Rows(0).Item("CreditDay").ToString
            ' A blank due date leaves the picker at whatever value it already had.
            If ds.Tables(0).Rows(0).Item("dUEDate").ToString <> "" Then dtpDueDate.Value = CDate(ds.Tables(0).Rows(0).Item("dUEDate").ToString)
            DisplayData()
            ' lastSr takes the index of the grid's last row after DisplayData has filled it.
            lastSr = dgvDetails.RowCount - 1
            ' Totals are shown as stored in the header, not recomputed from the grid.
            lblTotal.Text = ds.Tables(0).Rows(0).Item("Total").ToString
            txtDiscount.Text = Math.Round(ds.Tables(0).Rows(0).Item("Discount"), 2)
            txtOther.Text = Math.Round(ds.Tables(0).Rows(0).Item("Others"), 2)
            lblGrandtotal.Text = ds.Tables(0).Rows(0).Item("Grandtotal").ToString
            ' Paid and MVAT are rounded to whole units, while discount, others and GRAmt keep two
            ' places.
            txtPaid.Text = Math.Round(ds.Tables(0).Rows(0).Item("Paid"), 0)
            lblBalance.Text = ds.Tables(0).Rows(0).Item("Balance").ToString
            cboMVAT.Text = ds.Tables(0).Rows(0).Item("MVATLabel").ToString
            lblMVAT.Text = Math.Round(ds.Tables(0).Rows(0).Item("MVAT"), 0)
            lblGRAmt.Text = Math.Round(ds.Tables(0).Rows(0).Item("GRAmt"), 2)
        End If
    End Sub

    ''' <summary>
    ''' Setting GotF lets the bill-number handler fill the transaction list only after a supplier
    ''' has been picked. Single quotes are doubled to fit inside the SQL literal.
    ''' </summary>
    Private Sub cboName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboName.SelectedIndexChanged
        txtName.Text = cboName.Text
        GotF = True
        FillCombo(cboBillNo, "SELECT DISTINCT [BillNo] FROM PurchaseInformation WHERE [Name]='" & Replace(cboName.Text, "'", "''") & "'", "PurchaseInformation", 0)
    End Sub

    Private Sub cboBillNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBillNo.SelectedIndexChanged
        If GotF = True Then
            ' Transactions are filtered by both the supplier name and the bill number.
            FillCombo(cboTransaction, "SELECT DISTINCT [Transaction] FROM PurchaseInformation WHERE [Name]='" & Replace(cboName.Text, "'", "''") & "' AND [BillNo]='" & Replace(cboBillNo.Text, "'", "''") & "'", "PurchaseInformation", 0)
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' The form is closed first, then the dashboard panel is restored and the menu label colour
        ' is reset on the MDI parent.
        Me.Close()
        mdiMain.pnlDB.Visible = True
        mdiMain.lblPurchaseSize.ForeColor = Color.White
    End Sub

    Private Sub dgvSize_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSize.CellLeave
        ' This removes the aqua highlight that the value-change handler puts on an edited cell.
        dgvSize.CurrentCell.Style.BackColor = Color.White
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        pnlEdit.Visible = False
    End Sub

    Private Sub dgvDetails_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetails.CellContentDoubleClick
        ' The lbl fields keep the line's original values and the txt fields hold editable copies.
        ' btnUpdate uses the originals for the stock difference and the before part of the audit
        ' text.
        pnlEdit.Visible = True
        lblSrNo.Text = dgvDetails.Rows(e.RowIndex).Cells("SrNo").Value
        lblProductID.Text = dgvDetails.Rows(e.RowIndex).Cells("PID").Value
        lblProduct.Text = dgvDetails.Rows(e.RowIndex).Cells("Particulars").Value
        lblEShopSale.Text = dgvDetails.Rows(e.RowIndex).Cells("ShopSale").Value
        lblEShopSalePer.Text = dgvDetails.Rows(e.RowIndex).Cells("ShopSalePer").Value
        lblEMRP.Text = dgvDetails.Rows(e.RowIndex).Cells("MRP").Value
        lblERate.Text = dgvDetails.Rows(e.RowIndex).Cells("Rate").Value
        lblEQty.Text = dgvDetails.Rows(e.RowIndex).Cells("Quantity").Value
        lblEAmount.Text = dgvDetails.Rows(e.RowIndex).Cells("Amount").Value
        txtEMRP.Text = dgvDetails.Rows(e.RowIndex).Cells("MRP").Value
        txtEShopSale.Text = dgvDetails.Rows(e.RowIndex).Cells("ShopSale").Value
        txtEShopSalePer.Text = dgvDetails.Rows(e.RowIndex).Cells("ShopSalePer").Value
        txtERate.Text = dgvDetails.Rows(e.RowIndex).Cells("Rate").Value
        txtEQty.Text = dgvDetails.Rows(e.RowIndex).Cells("Quantity").Value
        lblUAmt.Text = dgvDetails.Rows(e.RowIndex).Cells("Amount").Value
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim cmd As New OleDbCommand
        Dim cmdProductQty As New OleDbCommand
        Dim _Qty As Decimal
        Dim _TaxPer As Double = 0
        _TaxPer = GetTaxRate(cboMVAT.Text) * 100
        ' Only the one detail row matching the transaction and SrNo is updated. The values go in
        ' as raw text, not through Val.
        UpdateDetails("PurchaseDetail", "cQuantity,cPurRate,cSaleRate,cShopSale,cShopSalePer,cAmount,cTaxPer", txtEQty.Text & "~" & txtERate.Text & "~" & txtEMRP.Text & "~" & txtEShopSale.Text & "~" & txtEShopSalePer.Text & "~" & lblUAmt.Text & "~" & _TaxPer, "Transaction=" & Val(cboTransaction.Text) & " AND SrNo=" & Val(lblSrNo.Text) & "")
        Dim cmdValue As OleDbCommand = New OleDbCommand("UPDATE PurchaseDetail SET Tax=Amount*TaxPer/100 WHERE Transaction=@Transaction", con)
        cmdValue.Parameters.AddWithValue("@Transaction", Val(cboTransaction.Text))
        cmdValue.ExecuteNonQuery()
        cmdValue.Dispose()
        ' This matches an existing price-list entry on strProductID and the new rate, MRP and
        ' shop-sale values.
        UpdateDetails("ProductPriceList", "wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate", lblProductID.Text & "~" & txtERate.Text & "~" & txtEMRP.Text & "~" & txtEShopSale.Text & "~" & cboTransaction.Text & "~" & dtpDate.Value, "ProductID='" & Replace(strProductID, "'", "''") & "' AND PurRate=" & Val(txtERate.Text) & " AND MRP=" & Val(txtEMRP.Text) & " AND ShopSale=" & Val(txtEShopSale.Text) & "")
        ' If the product has no price-list entry at the new shop-sale price, one is inserted with
        ' the next PNo from GetID. Otherwise the entries at that price are overwritten.
        If GetColumnData("COUNT(*)", "ProductPriceList", "ProductID='" & Replace(lblProductID.Text, "'", "''") & "' AND ShopSale=" & Val(txtEShopSale.Text) & "") = 0 Then
            SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate", GetID("ProductPriceList", "PNo", "") & "~" & lblProductID.Text & "~" & Val(txtERate.Text) & "~" & Val(txtEMRP.Text) & "~" & Val(txtEShopSale.Text) & "~" & cboTransaction.Text & "~" & dtpDate.Value)
        Else
            UpdateDetails("ProductPriceList", "cPurRate,cMRP,cShopSale,iTransaction,wBillDate", txtERate.Text & "~" & txtEMRP.Text & "~" & txtEShopSale.Text & "~" & cboTransaction.Text & "~" & dtpDate.Value, "ProductID='" & Replace(lblProductID.Text, "'", "''") & "' AND ShopSale=" & Val(txtEShopSale.Text) & "")
        End If
        ' Stock moves by the difference between the new and old quantity. Old 10 and new 14 adds
        ' 4, new 7 subtracts 3, and an equal quantity leaves stock alone.
        If Val(txtEQty.Text) > Val(lblEQty.Text) Then
            cmdProductQty.CommandText = "UPDATE ProductMaster SET Quantity= Quantity + @Qty WHERE ProductID=@ProductID"
            cmdProductQty.Parameters.Clear()
            _Qty = Val(txtEQty.Text) - Val(lblEQty.Text)
            ' OleDb binds parameters by position, so @Qty must be added before @ProductID to match
            ' their order in the SQL.
            cmdProductQty.Parameters.Add("@Qty", OleDbType.Currency).Value = _Qty
            cmdProductQty.Parameters.AddWithValue("@ProductID", lblProductID.Text)
            cmdProductQty.Connection = con
            cmdProductQty.ExecuteNonQuery()
        ElseIf Val(txtEQty.Text) < Val(lblEQty.Text) Then
            cmdProductQty.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Qty WHERE ProductID=@ProductID"
            _Qty = Val(lblEQty.Text) - Val(txtEQty.Text)
            cmdProductQty.Parameters.Add("@Qty", OleDbType.Currency).Value = _Qty
            cmdProductQty.Parameters.AddWithValue("@ProductID", lblProductID.Text)
            cmdProductQty.Connection = con
            cmdProductQty.ExecuteNonQuery()
        End If
        ' Serial rows for this product and transaction are deleted and rebuilt, one row per unit
        ' of the new quantity.
        DeleteDetails("StockSerialNo", "ProductID='" & Replace(lblProductID.Text, "'", "''") & "' AND JobNo=" & Val(cboTransaction.Text) & "")
        ' With a Double counter, a quantity of 3 gives three rows, 2.5 gives two rows, and 0 gives
        ' none.
        For i As Double = 1 To Val(txtEQty.Text)
            ' Each serial is the next GetID value for the product formatted to four digits.
            ' wOfficeID takes the ContactBook SrNo for the supplier name, and iJobSrNo takes the
            ' detail line's SrNo.
            SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wJobNo,wOfficeID,iJobSrNo", lblProductID.Text & "~" & Format(GetID("StockSerialNo", "SerialNo", "ProductID='" & Replace(lblProductID.Text, "'", "''") & "'"), "0000") & "~" & 0 & "~" & cboTransaction.Text & "~" & GetColumnData("SrNo", "ContactBook", "ClientName='" & Replace(txtName.Text, "'", "''") & "'") & "~" & lblSrNo.Text)
        Next
        cmdProductQty.Dispose()
        ' The before text lists qty/MRP/ShopSalePer/ShopSale/Rate/Amount, and the after text lists
        ' the same fields without the amount.
        SaveEntries(cboTransaction.Text, "ProductID: " & lblProductID.Text & "Before:" & lblEQty.Text & "/" & lblEMRP.Text & "/" & lblEShopSalePer.Text & "/" & lblEShopSale.Text & "/" & lblERate.Text & "/" & lblEAmount.Text & " After: " & txtEQty.Text & "/" & txtEMRP.Text & "/" & txtEShopSalePer.Text & "/" & txtEShopSale.Text & "/" & txtERate.Text, "PurchaseDetail,ProductMaster")
        DisplayData()
        ' CalculateAmount must run before SaveBill, because SaveBill writes the header from the
        ' labels that it sets.
        CalculateAmount()
        SaveBill()
        pnlEdit.Visible = False
    End Sub

    ''' <summary>
    ''' This handles KeyUp, so the amount follows each keystroke. For example 4 × 12.5 = 50.
    ''' </summary>
    Private Sub txtEQty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEQty.KeyUp
        lblUAmt.Text = Val(txtEQty.Text) * Val(txtERate.Text)
    End Sub

    Private Sub txtERate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtERate.KeyUp
        lblUAmt.Text = Val(txtEQty.Text) * Val(txtERate.Text)
    End Sub

    Private Sub dgvSize_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSize.CurrentCellDirtyStateChanged
        ' Committing at once makes CellValueChanged fire while the cell is still current, rather
        ' than only after the user leaves it.
        dgvSize.CommitEdit(DataGridViewDataErrorContexts.Commit)

    End Sub

    Private Sub dgvSize_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSize.CellValueChanged
        ' Any runtime error in this handler is skipped, and execution continues with the next
        ' statement.
        On Error Resume Next
        If pnlMultiSize.Visible = True Then Exit Sub
        ' Only edits to columns before the last seven trigger a recalculation.
        If e.ColumnIndex < dgvSize.ColumnCount - 7 Then
            ' The writes below raise this event again (Mono raises it even for an unchanged value), so the
            ' handler is unhooked until the row and the totals are done.
            RemoveHandler dgvSize.CellValueChanged, AddressOf dgvSize_CellValueChanged
            dgvSize.CurrentCell.Style.BackColor = Color.Aqua
            dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("Quantity").Value = 0
            dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("SizeSrNo").Value = dgvSize.CurrentRow.Index + 1
            ' The row quantity is the sum of columns 3 through ColumnCount−11. With 15 columns,
            ' that means columns 3 and 4.
            For j As Integer = 3 To dgvSize.ColumnCount - 11
                dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("Quantity").Value = Val(dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("Quantity").Value) + Val(dgvSize.Rows(dgvSize.CurrentRow.Index).Cells(j).Value)
            Next
            ' Only an edit to column ColumnCount−10, made while a shop-sale percent is entered,
            ' reprices the row. The price is C.P. × (1 + percent/100), rounded.
            If e.ColumnIndex = dgvSize.ColumnCount - 10 And Val(txtShopSalePer.Text) <> 0 Then
                Dim _ShopSale As Integer
                _ShopSale = Math.Round(Val(dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("C.P.").Value) * (1 + Val(txtShopSalePer.Text) / 100))
                ' Prices over 100 are moved to a multiple of 5: remainder 1–2 rounds down,
                ' remainder 3 adds 2, and remainder 4 adds 1. So C.P. 100 at 12% gives 112, which
                ' becomes 110, while 113 and 114 both become 115. Prices of 100 or less stay as
                ' they are.
                If Val(_ShopSale) > 100 Then
                    If Val(_ShopSale) Mod 5 <> 0 Then
                        If Val(_ShopSale) Mod 5 < 3 Then
                            _ShopSale = Val(_ShopSale) - (Val(_ShopSale) Mod 5)
                        Else
                            If Val(_ShopSale) Mod 5 = 3 Then
                                _ShopSale = Val(_ShopSale) + 2
                            Else
                                _ShopSale = Val(_ShopSale) + (Val(_ShopSale) Mod 5) Mod 3
                            End If
                        End If
                    End If
                End If
                dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("ShopSale").Value = _ShopSale
                ' MRP is set to the same value as the shop-sale price.
                dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("M.R.P.").Value = _ShopSale
            End If
            ' A row-level percent overrides this with a discount from MRP. For example MRP 200 at
            ' 10 gives a ShopSale of 180.
            If Val(dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("ShopSalePer").Value) <> 0 Then
                dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("ShopSale").Value = Math.Round(Val(dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("M.R.P.").Value) * (1 - Val(dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("ShopSalePer").Value) / 100))
            End If
            dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("Amount").Value = Val(dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("Quantity").Value) * Val(dgvSize.Rows(dgvSize.CurrentRow.Index).Cells("C.P.").Value)
            lblTQty.Text = 0
            lblTAmt.Text = 0
            lblSaleAmt.Text = 0
            lblMarkUp.Text = 0
            ' All totals are rebuilt over every row. Markup is (sale − cost)/cost × 100, so sale
            ' 1150 against cost 1000 gives 15. With a cost of 0, the Double division yields
            ' Infinity or NaN rather than an error.
            For i As Integer = 0 To dgvSize.RowCount - 1
                lblSaleAmt.Text = Val(lblSaleAmt.Text) + Val(dgvSize.Rows(i).Cells("Quantity").Value) * Val(dgvSize.Rows(i).Cells("ShopSale").Value)
                lblTQty.Text = Val(lblTQty.Text) + Val(dgvSize.Rows(i).Cells("Quantity").Value)
                lblTAmt.Text = Val(lblTAmt.Text) + Val(dgvSize.Rows(i).Cells("Amount").Value)
                lblMarkUp.Text = ((Val(lblSaleAmt.Text) - Val(lblTAmt.Text)) / Val(lblTAmt.Text)) * 100
            Next
            ' Editing the last row appends a blank row, so there is always one free row for entry.
            If e.RowIndex = dgvSize.RowCount - 1 Then
                dgvSize.Rows.Add()
            End If
            ' The handler is hooked again only inside the column check, which matches the unhook
            ' above.
            AddHandler dgvSize.CellValueChanged, AddressOf dgvSize_CellValueChanged
        End If
    End Sub


    Private Sub cboMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMain.SelectedIndexChanged
        ' The category list is filled from SizeMaster for the chosen main category.
        FillCombo(cboCategory, "SELECT DISTINCT Category FROM SizeMaster WHERE MainCategory='" & Replace(cboMain.Text, "'", "''") & "' ", "SizeMaster", 0)
    End Sub

End Class
