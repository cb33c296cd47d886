' Shows, edits and deletes stock purchase bills, keeping the purchase grid, the bill totals and
' product stock counts in step. Picking a supplier name fills the bill-number list, a bill number
' fills the transaction list, and a transaction loads the bill header and its lines from the
' database. Typing a purchase quantity in the stock grid adds or updates a line in the purchase
' grid, and the totals are then recomputed from that grid. Deleting a line or a whole bill
' reverses the product quantity in ProductMaster, removes the matching serial-number rows and
' records an entry through SaveEntries.
Imports System
Imports System.Data.OleDb
Imports System.ComponentModel.Design
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Imports System.Security

Partial Public Class frmPurchaseStockwise
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums every purchase line's amount into lblTotal, using the label itself as the running
    ''' total. Grand total is rounded to a whole number, and balance is grand total minus paid.
    ''' Example: lines of 120.5 and 80.25 give a total of 200.75; discount 10 and others 5 give
    ''' round(195.75) = 196; paid 150 leaves a balance of 46.
    ''' </summary>
    Private Sub CalculateAmount()
        Dim intRecord As Integer
        lblTotal.Text = 0
        ' The running total is rounded to two places before each addition. A blank row whose
        ' amount cell is Nothing converts to 0, so it adds nothing.
        For intRecord = 0 To dgvPurchase.RowCount - 1
            lblTotal.Text = Math.Round(Val(lblTotal.Text), 2) + Convert.ToDouble(Convert.ToDecimal(dgvPurchase.Rows(intRecord).Cells("gPAmount").Value))
        Next

        lblGrandtotal.Text = Math.Round(Val(lblTotal.Text) - Val(txtDiscount.Text) + Val(txtOther.Text))
        lblBalance.Text = Val(lblGrandtotal.Text) - Val(txtPaid.Text)
    End Sub

    ''' <summary>
    ''' Puts the form in edit mode. Add turns into Cancel, and Edit, Delete and Exit are disabled
    ''' until the bill is saved.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        blnEdit = True
        btnAdd.Text = "&Cancel"
        btnSave.Enabled = True
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        btnExit.Enabled = False
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' Makes a value safe to embed in a single-quoted SQL literal by doubling each quote, so it's
    ''' becomes it''s. Appending "" turns Nothing into an empty string before the replace.
    ''' </summary>
    Private Function EscapeQuotes(ByVal value As Object) As String
        Return CStr(value & "").Replace("'", "''")
    End Function

    Private Sub btnSerial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSerial.Click

    End Sub

    Private Sub btnSrNoOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSrNoOk.Click

    End Sub

    ''' <summary>
    ''' Loads the saved header of the transaction picked in cboTransaction, then its lines. The
    ''' totals shown are the stored values, not recomputed ones. If no header row matches, every
    ''' field keeps its previous value and the lines are not reloaded.
    ''' </summary>
    Private Sub DisplayBillDetails()
        Dim adpR As New OleDbDataAdapter("SELECT * FROM PurchaseInformation WHERE Transaction=@Transaction", con)
        ' Val turns non-numeric combo text into 0, so a blank selection looks up transaction 0.
        adpR.SelectCommand.Parameters.AddWithValue("@Transaction", Val(cboTransaction.Text))
        Dim dsR As New DataSet
        adpR.Fill(dsR)
        If dsR.Tables(0).Rows.Count = 0 Then Exit Sub
        txtAddress.Text = dsR.Tables(0).Rows(0)("Address").ToString
        dtpDate.Value = dsR.Tables(0).Rows(0)("Date").ToString
        txtDueDate.Text = dsR.Tables(0).Rows(0)("DueDate").ToString
        lblTotal.Text = dsR.Tables(0).Rows(0)("Total").ToString
        txtOther.Text = dsR.Tables(0).Rows(0)("Others").ToString
        ' Percent and discount are rounded to two places, while paid is rounded to a whole number.
        txtDiscountPercent.Text = Math.Round(dsR.Tables(0).Rows(0)("DiscountPercent"), 2)
        txtDiscount.Text = Math.Round(dsR.Tables(0).Rows(0)("Discount"), 2)
        lblGrandtotal.Text = dsR.Tables(0).Rows(0)("Grandtotal").ToString
        txtPaid.Text = Math.Round(dsR.Tables(0).Rows(0)("Paid"), 0)
        lblBalance.Text = dsR.Tables(0).Rows(0)("Balance").ToString
        DisplayData()
    End Sub

    ''' <summary>
    ''' Rebuilds the purchase grid from the saved detail lines of the current transaction, joined to
    ''' ProductMaster for the product name. Each line also gets its barcode and price-list number
    ''' from ProductPriceList.
    ''' </summary>
    Private Sub DisplayData()
        Dim intRecord As Integer
        ' Both tables have ProductID and Quantity, so those columns are read below by their
        ' table-qualified names.
        Dim adpStock As New OleDbDataAdapter("SELECT * FROM PurchaseDetail,ProductMaster WHERE PurchaseDetail.ProductID=ProductMaster.ProductID AND Transaction=@Transaction ORDER BY SrNo", con)
        adpStock.SelectCommand.Parameters.AddWithValue("@Transaction", Val(cboTransaction.Text))
        Dim dsStock As New DataSet
        adpStock.Fill(dsStock)
        dgvPurchase.Rows.Clear()
        ' The grid starts with one row and gains a row before each record is written. With n
        ' records it ends with n+1 rows, the last one blank.
        dgvPurchase.RowCount = 1
        For intRecord = 0 To dsStock.Tables(0).Rows.Count - 1
            dgvPurchase.RowCount = dgvPurchase.RowCount + 1
            dgvPurchase.Rows(intRecord).Cells("gPSrNo").Value = dsStock.Tables(0).Rows(intRecord)("SrNo").ToString
            dgvPurchase.Rows(intRecord).Cells("gPProductID").Value = dsStock.Tables(0).Rows(intRecord)("PurchaseDetail.ProductID").ToString
            dgvPurchase.Rows(intRecord).Cells("gPProduct").Value = dsStock.Tables(0).Rows(intRecord)("Particulars").ToString
            dgvPurchase.Rows(intRecord).Cells("gPQty").Value = dsStock.Tables(0).Rows(intRecord)("PurchaseDetail.Quantity").ToString
            dgvPurchase.Rows(intRecord).Cells("gPPrice").Value = dsStock.Tables(0).Rows(intRecord)("PurRate").ToString
            dgvPurchase.Rows(intRecord).Cells("gPSaleRate").Value = dsStock.Tables(0).Rows(intRecord)("SaleRate").ToString
            dgvPurchase.Rows(intRecord).Cells("gPAmount").Value = dsStock.Tables(0).Rows(intRecord)("Amount").ToString
            dgvPurchase.Rows(intRecord).Cells("gPFreeQty").Value = dsStock.Tables(0).Rows(intRecord)("FreeQty").ToString
            dgvPurchase.Rows(intRecord).Cells("gPDiscPer").Value = Math.Round(dsStock.Tables(0).Rows(intRecord)("DiscPer"), 2)
            dgvPurchase.Rows(intRecord).Cells("gPDisc").Value = Math.Round(dsStock.Tables(0).Rows(intRecord)("Disc"), 2)
            dgvPurchase.Rows(intRecord).Cells("gPTaxPer").Value = dsStock.Tables(0).Rows(intRecord)("TaxPer")
            dgvPurchase.Rows(intRecord).Cells("gPTax").Value = Math.Round(dsStock.Tables(0).Rows(intRecord)("Tax"), 2)
            dgvPurchase.Rows(intRecord).Cells("gPShopSale").Value = Math.Round(Val(dsStock.Tables(0).Rows(intRecord)("ShopSale").ToString), 2)
            ' The previous quantity and free quantity keep the saved values alongside the editable
            ' ones.
            dgvPurchase.Rows(intRecord).Cells("gPPrevQty").Value = dsStock.Tables(0).Rows(intRecord)("PurchaseDetail.Quantity").ToString
            dgvPurchase.Rows(intRecord).Cells("gPPrevFreeQty").Value = dsStock.Tables(0).Rows(intRecord)("FreeQty").ToString
            ' The barcode is the price-list entry for this product at the line's ShopSale value.
            dgvPurchase.Rows(intRecord).Cells("gPBarcode").Value = GetColumnData("Barcode", "ProductPriceList", "ProductID='" & EscapeQuotes(dgvPurchase.Rows(intRecord).Cells("gPProductID").Value) & "' AND ShopSale=" & dsStock.Tables(0).Rows(intRecord)("ShopSale").ToString & "")
            ' The price-list number needs an exact match on product, barcode, purchase rate, MRP
            ' and ShopSale, all taken from the cells just filled.
            dgvPurchase.Rows(intRecord).Cells("gPID").Value = GetColumnData("PNo", "ProductPriceList", "ProductID='" & EscapeQuotes(dgvPurchase.Rows(intRecord).Cells("gPProductID").Value) & "' AND Barcode='" & EscapeQuotes(dgvPurchase.Rows(intRecord).Cells("gPBarcode").Value) & "' AND PurRate=" & dgvPurchase.Rows(intRecord).Cells("gPPrice").Value & " AND MRP=" & dgvPurchase.Rows(intRecord).Cells("gPSaleRate").Value & " AND ShopSale=" & dgvPurchase.Rows(intRecord).Cells("gPShopSale").Value & "")
        Next
        TotalQty()
        ' Scrolls to the last row and shows the grid's final columns.
        dgvPurchase.FirstDisplayedScrollingRowIndex = dgvPurchase.RowCount - 1
        dgvPurchase.FirstDisplayedScrollingColumnIndex = dgvPurchase.ColumnCount - 5
    End Sub

    ''' <summary>
    ''' Adds up the gPQty cells into lblTotPurQty and then adds a caption. The label is reset to 0
    ''' first because Val of the captioned text would not give the old number back.
    ''' </summary>
    Private Sub TotalQty()
        Dim intRecords As Integer
        lblTotPurQty.Text = 0
        For intRecords = 0 To dgvPurchase.RowCount - 1
            lblTotPurQty.Text = Val(lblTotPurQty.Text) + Val(dgvPurchase.Rows(intRecords).Cells("gPQty").Value)

        Next
        lblTotPurQty.Text = "Total Qty:  " & Val(lblTotPurQty.Text)
    End Sub

    ''' <summary>
    ''' First step of the chain: a supplier name lists its bill numbers, newest date and transaction
    ''' first.
    ''' </summary>
    Private Sub lstName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstName.SelectedIndexChanged
        FillCombo(cboBillNo, "Select BillNo From PurchaseInformation WHERE Name ='" & EscapeQuotes(lstName.SelectedItem.ToString) & "' Order By Date Desc,Transaction Desc", "PurchaseInformation", 0)
    End Sub

    ''' <summary>
    ''' Second step: a bill number for the chosen name fills the transaction list. Nothing happens
    ''' when no name is selected.
    ''' </summary>
    Private Sub cboBillNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBillNo.SelectedIndexChanged
        txtName.Text = lstName.SelectedItem.ToString
        If txtName.Text = "" Then Exit Sub
        FillCombo(cboTransaction, "SELECT * FROM PurchaseInformation WHERE Name='" & EscapeQuotes(txtName.Text) & "' AND BillNo='" & EscapeQuotes(cboBillNo.Text) & "'", "PurchaseInformation", 0)
    End Sub

    ''' <summary>
    ''' Last step: a chosen transaction loads that bill.
    ''' </summary>
    Private Sub cboTransaction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTransaction.SelectedIndexChanged
        DisplayBillDetails()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closing is refused only while Add, Delete and Edit are all disabled.
        If Not btnAdd.Enabled And Not btnDelete.Enabled And Not btnEdit.Enabled Then
            MsgBox("Please First click Save", MsgBoxStyle.OkOnly, "Press Save(left - top corner)")
            Exit Sub
        End If
        Me.Close()
        ' After closing, the main window's label is reset and its pnlDB panel is shown on top.
        My.Forms.mdiMain.lblPurchaseStockwise.ForeColor = Color.White
        My.Forms.mdiMain.pnlDB.Visible = True
        My.Forms.mdiMain.pnlDB.BringToFront()
    End Sub

    ''' <summary>
    ''' Hooks key presses in the stock grid's cell editor so that CellEndEdit can tell real typing
    ''' apart from leaving a cell.
    ''' </summary>
    Private Sub dgvStock_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvStock.EditingControlShowing
        AddHandler e.Control.KeyPress, AddressOf cell_KeyPress
    End Sub
    Private Sub cell_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' This flag is set on any key press and cleared by dgvStock_CellEndEdit once it has acted.
        blnDisplayData = True
    End Sub

    ''' <summary>
    ''' A purchase quantity typed into the stock grid puts the row on the bill, or refreshes its
    ''' line there, with the price-list entry the stock row shows.
    ''' </summary>
    Private Sub dgvStock_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvStock.CellEndEdit
        ' Acts only on the purchase-quantity column and only after a key press.
        If blnDisplayData = False Or e.ColumnIndex <> gPurQty.Index Then Exit Sub
        blnDisplayData = False
        Dim adpPrice As New OleDbDataAdapter("SELECT PNo,PurRate,MRP,ShopSale,Tax FROM ProductPriceList WHERE ProductID=@ProductID AND Barcode=@Barcode", con)
        adpPrice.SelectCommand.Parameters.AddWithValue("@ProductID", dgvStock.Rows(e.RowIndex).Cells("gProductID").Value & "")
        adpPrice.SelectCommand.Parameters.AddWithValue("@Barcode", dgvStock.Rows(e.RowIndex).Cells("gBarcode").Value & "")
        Dim dtPrice As New DataTable
        adpPrice.Fill(dtPrice)
        ' With no price-list entry for this product and barcode, no line is added or updated.
        If dtPrice.Rows.Count = 0 Then Exit Sub
        Dim intRow As Integer = -1
        ' Looks for an existing line with the same product and barcode. If several match, the last
        ' one is used.
        For intRecord As Integer = 0 To dgvPurchase.RowCount - 1
            If dgvPurchase.Rows(intRecord).Cells("gPProductID").Value & "" = dgvStock.Rows(e.RowIndex).Cells("gProductID").Value & "" And dgvPurchase.Rows(intRecord).Cells("gPBarcode").Value & "" = dgvStock.Rows(e.RowIndex).Cells("gBarcode").Value & "" Then intRow = intRecord
        Next
        If intRow = -1 Then
            ' A new line takes its rates, tax and price-list number from the first matching
            ' price-list row and starts with zero free quantity.
            intRow = dgvPurchase.Rows.Add()
            dgvPurchase.Rows(intRow).Cells("gPProductID").Value = dgvStock.Rows(e.RowIndex).Cells("gProductID").Value
            dgvPurchase.Rows(intRow).Cells("gPProduct").Value = dgvStock.Rows(e.RowIndex).Cells("gProduct").Value
            dgvPurchase.Rows(intRow).Cells("gPBarcode").Value = dgvStock.Rows(e.RowIndex).Cells("gBarcode").Value
            dgvPurchase.Rows(intRow).Cells("gPFreeQty").Value = 0
            dgvPurchase.Rows(intRow).Cells("gPPrice").Value = dtPrice.Rows(0)("PurRate").ToString
            dgvPurchase.Rows(intRow).Cells("gPSaleRate").Value = dtPrice.Rows(0)("MRP").ToString
            dgvPurchase.Rows(intRow).Cells("gPShopSale").Value = dtPrice.Rows(0)("ShopSale").ToString
            dgvPurchase.Rows(intRow).Cells("gPTaxPer").Value = dtPrice.Rows(0)("Tax").ToString
            dgvPurchase.Rows(intRow).Cells("gPID").Value = dtPrice.Rows(0)("PNo").ToString
        End If
        dgvPurchase.Rows(intRow).Cells("gPQty").Value = Val(dgvStock.Rows(e.RowIndex).Cells("gPurQty").Value & "")
        ' Amount is quantity times purchase rate, so 3 at 12.5 gives 37.5. The totals are then
        ' refreshed from the whole grid.
        dgvPurchase.Rows(intRow).Cells("gPAmount").Value = Val(dgvPurchase.Rows(intRow).Cells("gPQty").Value) * Val(dgvPurchase.Rows(intRow).Cells("gPPrice").Value & "")
        CalculateAmount()
        TotalQty()
    End Sub

    ''' <summary>
    ''' Delete removes the current line's product from the saved bill after confirmation. Every
    ''' PurchaseDetail row with that product in this transaction is removed, and stock goes down by
    ''' the line's quantity.
    ''' </summary>
    Private Sub dgvPurchase_KeyUp(sender As Object, e As KeyEventArgs) Handles dgvPurchase.KeyUp
        If e.KeyCode = Keys.Delete Then
            Dim note As String = "Confirm"
            Dim msg As String = "Your about to delete below item, are you sure?" & vbCrLf & dgvPurchase.Rows(dgvPurchase.CurrentRow.Index).Cells("gPProduct").Value
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel
            If MessageBox.Show(msg, note, buttons) = Windows.Forms.DialogResult.OK Then
                Dim ProductID As String
                Dim cmdTemp As New OleDbCommand
                ProductID = dgvPurchase.Rows(dgvPurchase.CurrentRow.Index).Cells("gPProductID").Value
                cmdTemp.CommandText = "DELETE * FROM PurchaseDetail WHERE ProductID=@ProductID AND Transaction =@Transaction"
                cmdTemp.Parameters.Clear()
                cmdTemp.Parameters.AddWithValue("@ProductID", ProductID)
                cmdTemp.Parameters.AddWithValue("@Transaction", Val(cboTransaction.Text))
                cmdTemp.Connection = con
                cmdTemp.ExecuteNonQuery()
                cmdTemp.Dispose()
                cmdTemp.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID"
                cmdTemp.Parameters.Clear()
                cmdTemp.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(dgvPurchase.Rows(dgvPurchase.CurrentRow.Index).Cells("gPQty").Value)
                cmdTemp.Parameters.AddWithValue("@ProductID", ProductID)
                cmdTemp.Connection = con
                cmdTemp.ExecuteNonQuery()
                cmdTemp.Dispose()
                ' Serial numbers recorded for this product under the transaction are removed as
                ' well.
                DeleteDetails("StockSerialNo", "JobNo=" & Val(cboTransaction.Text) & " AND ProductID='" & EscapeQuotes(dgvPurchase.Rows(dgvPurchase.CurrentRow.Index).Cells("gPProductID").Value) & "'")
                SaveEntries(cboTransaction.Text, "Item Deleted: " & ProductID, "PurchaseDetail")
                ' Reloads the bill and lines from the database. CalculateAmount then recomputes
                ' the totals from the reloaded grid, and they are written back to the header.
                DisplayBillDetails()
                CalculateAmount()
                ' The values are joined with ~ in the same order as the eight column names before
                ' them.
                UpdateDetails("PurchaseInformation", "cTotal,cGrandTotal,cDiscountPercent,cDiscount,cPaid,cBalance,iCompanyID,cOthers", lblTotal.Text & "~" & lblGrandtotal.Text & "~" & txtDiscountPercent.Text & "~" & txtDiscount.Text & "~" & txtPaid.Text & "~" & lblBalance.Text & "~" & strCompanyID & "~" & txtOther.Text, "Transaction=" & Val(cboTransaction.Text) & "")
                MsgBox("Deleted")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the whole bill after confirmation. A second warning appears when any StockSerialNo
    ''' row for the transaction has Flag=1.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim note As String = "Confirm"
        Dim msg As String = "Really Delete This Bill?"
        Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel
        If MessageBox.Show(msg, note, buttons) = Windows.Forms.DialogResult.OK Then
            Dim strSerialNo As Integer = GetColumnData("Count(*)", "StockSerialNo", "JobNo=" & Val(cboTransaction.Text) & " AND Flag=1")
            If strSerialNo > 0 Then
                If MsgBox("Few Items in this bill had sold, Do you still want to delete?", MsgBoxStyle.YesNo, "Warning") = vbNo Then
                    Exit Sub
                End If
            End If
            Dim intcount As Integer
            For intcount = 0 To dgvPurchase.Rows.Count - 1
                ' Rows with zero quantity, including the trailing blank row, leave stock
                ' untouched.
                If Val(dgvPurchase.Rows(intcount).Cells("gPQty").Value) = 0 Then Continue For
                Dim cmdTemp As New OleDbCommand
                cmdTemp.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID"
                cmdTemp.Parameters.Clear()
                ' Stock is reduced by the purchased quantity plus the free quantity.
                cmdTemp.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(dgvPurchase.Rows(intcount).Cells("gPQty").Value) + dgvPurchase.Rows(intcount).Cells("gPFreeQty").Value
                cmdTemp.Parameters.AddWithValue("@ProductID", CStr(dgvPurchase.Rows(intcount).Cells("gPProductID").Value & ""))
                cmdTemp.Connection = con
                cmdTemp.ExecuteNonQuery()
                cmdTemp.Dispose()
            Next

            ' The header, the lines and the serial numbers are all deleted by transaction number.
            ' The form is then reset through LoadForm.
            DeleteDetails("PurchaseInformation", "Transaction=" & Val(cboTransaction.Text) & "")
            DeleteDetails("PurchaseDetail", "Transaction=" & Val(cboTransaction.Text) & "")
            DeleteDetails("StockSerialNo", "JobNo=" & Val(cboTransaction.Text) & "")
            SaveEntries(cboTransaction.Text, "Bill Deleted.", "PurchaseInformation")
            MsgBox("Deleted")
            LoadForm()
        End If
    End Sub

End Class
