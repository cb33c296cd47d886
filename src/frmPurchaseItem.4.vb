' Drives a purchase-entry form: it finds products by barcode, ID or keyword, fills the item
' fields, recomputes line amounts as quantity, price, discount or tax change, and saves the bill
' header together with a receipt record. Typing in txtBarcode either lists keyword matches (scan
' mode) or loads one product and its latest price list. Focusing txtQuantity resolves the barcode
' from the chosen attributes and checks it, and leaving it pulls rates from the newest earlier
' purchase. btnSave totals the grid through CalculateAmount, writes PurchaseInformation, runs
' rdCmd and reloads the form. The handlers share the form controls and the shared members pAdp,
' con, rdCmd, gotF, blnEdit and blnBarcodeExist.
Imports System.Data.OleDb
Partial Public Class frmPurchaseItem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL or RowFilter literal,
    ''' e.g. O'Neil becomes O''Neil. Every literal built by string concatenation in this form goes
    ''' through it.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub txtBarcode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.TextChanged
        ' Clearing the box, as the lookup below does, fires this handler again, and this guard
        ' ends that second pass at once.
        If txtBarcode.Text.Length = 0 Then Exit Sub
        'Getting details for item
        If chkScan.Checked = True Then
            ' In scan mode the list is rebuilt on every keystroke; Clear drops its columns as well
            ' as its items, so the three columns are added again each time.
            lstItem.Visible = True
            lstItem.BringToFront()
            With lstItem
                .Clear()
                .View = View.Details
                .FullRowSelect = True
                .GridLines = True
                .Columns.Add("ProductID", 50, HorizontalAlignment.Center)
                .Columns.Add("Product", 300, HorizontalAlignment.Center)
                .Columns.Add("Quantity", 50, HorizontalAlignment.Center)
            End With


            ' The whole table is filled through pAdp into a fresh DataSet each time, and the
            ' filtering below is done in memory through the DataView.
            Dim dt As DataSet = New DataSet()
            pAdp.Fill(dt)
            Dim sSQL As String = ""
            ' Each "+"-separated keyword must prefix at least one of seven columns, and the
            ' keyword groups are ANDed. For "nike+42" the filter is "(MainCategory Like 'nike%' OR
            ' ...) AND (MainCategory Like '42%' OR ...)". A trailing "+" adds Like '%', which
            ' matches any non-null value.
            Dim keyw As String() = txtBarcode.Text.Split("+")
            For n As Integer = 0 To UBound(keyw)
                sSQL = sSQL & " AND (MainCategory Like '" & SqlText(keyw(n)) & "%' OR Category Like '" & SqlText(keyw(n)) & "%' OR Brand Like '" & SqlText(keyw(n)) & "%' OR Description Like '" & SqlText(keyw(n)) & "%' OR sSize Like '" & SqlText(keyw(n)) & "%' OR Stylecode Like '" & SqlText(keyw(n)) & "%' OR Shade Like '" & SqlText(keyw(n)) & "%')"
            Next
            ' Drops the leading " AND " (five characters) left by the first loop pass.
            sSQL = sSQL.Substring(5)
            dt.Tables(0).DefaultView.RowFilter = sSQL
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = dt.Tables(0).DefaultView.Count
            Dim lvi As List(Of ListViewItem) = New List(Of ListViewItem)()
            For Cnt1 As Integer = 0 To dt.Tables(0).DefaultView.Count - 1
                Dim item As ListViewItem = New ListViewItem()

                ' Rows with an empty ProductID are skipped and do not advance the progress bar.
                If dt.Tables(0).DefaultView(Cnt1)("ProductID").ToString <> "" Then
                    item.Text = dt.Tables(0).DefaultView(Cnt1)("ProductID").ToString
                    ' The Product column joins the seven attributes with spaces, so it shows the
                    ' same fields the filter searched.
                    item.SubItems.Add(dt.Tables(0).DefaultView(Cnt1)("MainCategory").ToString & " " & _
                           dt.Tables(0).DefaultView(Cnt1)("Category").ToString & " " & _
                           dt.Tables(0).DefaultView(Cnt1)("Brand").ToString & " " & _
                           dt.Tables(0).DefaultView(Cnt1)("Description").ToString & " " & _
                           dt.Tables(0).DefaultView(Cnt1)("sSize").ToString & " " & _
                           dt.Tables(0).DefaultView(Cnt1)("StyleCode").ToString & " " & _
                           dt.Tables(0).DefaultView(Cnt1)("Shade").ToString)
                    item.SubItems.Add(dt.Tables(0).DefaultView(Cnt1)("Quantity").ToString)
                    lvi.Add(item)
                    mdiMain.PBLoad.PerformStep()
                End If
            Next
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
            ' The items are added in one AddRange after the loop, not one by one.
            lstItem.Items.AddRange(lvi.ToArray)
        Else
            ' Exact mode matches the text against either ProductID or Barcode. The result is split
            ' on "~" into indexes 0 to 6 for the attributes, 7 for Quantity (shown as stock), 8
            ' for CutOff, 9 for ProductID and 10 for InnerQty.
            Dim ctrlData() As String = Split(GetColumnDataMulti("MainCategory,Category,Brand,[Description],sSize,StyleCode,Shade,Quantity,CutOff,ProductID,InnerQty", "ProductMaster", "ProductID='" & SqlText(txtBarcode.Text) & "' OR Barcode='" & SqlText(txtBarcode.Text) & "'"), "~")
            ' Any upper bound above 0 means there are at least two fields, which is taken as a
            ' found product.
            If UBound(ctrlData) > 0 Then
                cboMain.Text = ctrlData(0)
                cboCategory.Text = ctrlData(1)
                cboBrand.Text = ctrlData(2)
                cboDescription.Text = ctrlData(3)
                cboSize.Text = ctrlData(4)
                cboStyleCode.Text = ctrlData(5)
                cboColor.Text = ctrlData(6)
                lblStock.Text = ctrlData(7)
                txtCutOff.Text = ctrlData(8)
                txtInnerQty.Text = ctrlData(10)
                ' Prices come from ProductPriceList for the product found, with the newest
                ' Transaction listed first.
                Dim ctrlData1() As String = Split(GetColumnDataMulti("PurRate,MRP,ShopSale,Tax,SGST", "ProductPriceList", "ProductID='" & SqlText(ctrlData(9)) & "' ORDER BY Transaction Desc"), "~")
                If UBound(ctrlData1) > 0 Then
                    txtPrice.Text = ctrlData1(0)
                    txtMRP.Text = ctrlData1(1)
                    txtShopSale.Text = ctrlData1(2)
                    cboTaxPer.Text = ctrlData1(3)
                    cboSGST.Text = ctrlData1(4)
                End If
                ' When the text was a ProductID and not a barcode, the box is emptied so the ID is
                ' not kept as the barcode; the guard above stops the re-fired event.
                If GetColumnData("COUNT(*)", "ProductMaster", "ProductID='" & SqlText(txtBarcode.Text) & "'") <> 0 Then
                    txtBarcode.Text = ""
                End If
                lblProductID.Text = ctrlData(9)
            End If
        End If
    End Sub
    Private Function searchDR() As DataRow
        Dim pAdp As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM ProductMaster", con)
        pAdp.Fill(dtSearch)
        Dim sSQL As String = ""
        Dim keyw As String() = txtBarcode.Text.Split("+")
        For n As Integer = 0 To UBound(keyw)
            sSQL = sSQL & " AND MainCategory Like '" & SqlText(keyw(n)) & "%' OR Category Like '" & SqlText(keyw(n)) & "%' OR Brand Like '" & SqlText(keyw(n)) & "%' OR Description Like '" & SqlText(keyw(n)) & "%' OR sSize Like '" & SqlText(keyw(n)) & "%' OR Stylecode Like '" & SqlText(keyw(n)) & "%' OR Shade Like '" & SqlText(keyw(n)) & "%'"
        Next
        sSQL = sSQL.Substring(6)
    End Function
    Private Sub txtQuantity_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.GotFocus
        ' Looks up the barcode stored for the exact seven-attribute combination. A non-empty
        ' result replaces txtBarcode, which also triggers txtBarcode_TextChanged.
        Dim ctrlData() As String = Split(GetColumnDataMulti("Barcode", "ProductMaster", "MainCategory='" & SqlText(cboMain.Text) & "' AND Category='" & SqlText(cboCategory.Text) & "' AND Brand='" & SqlText(cboBrand.Text) & "' AND [Description]='" & SqlText(cboDescription.Text) & "' AND StyleCode='" & SqlText(cboStyleCode.Text) & "' AND Shade='" & SqlText(cboColor.Text) & "' AND sSize='" & SqlText(cboSize.Text) & "'"), "~")
        If UBound(ctrlData) > 0 Then
            If ctrlData(0) <> "" Then
                txtBarcode.Text = ctrlData(0)
            End If
        End If
        ' With no barcode there is nothing to check or highlight.
        If txtBarcode.Text.Trim = "" Then
            Exit Sub
        End If
        ' Confirms that the barcode belongs to the attributes now selected. If any one differs,
        ' the barcode is held by another product, so it is cleared and a warning is shown before
        ' the quantity box is highlighted.
        Dim ctrlData1() As String = Split(GetColumnDataMulti("MainCategory,Category,Brand,[Description],sSize,StyleCode,Shade", "ProductMaster", "Barcode='" & SqlText(txtBarcode.Text) & "'"), "~")
        If UBound(ctrlData1) > 0 Then
            If cboMain.Text <> ctrlData1(0) Or cboCategory.Text <> ctrlData1(1) Or cboBrand.Text <> ctrlData1(2) Or cboDescription.Text <> ctrlData1(3) Or cboSize.Text <> ctrlData1(4) Or cboStyleCode.Text <> ctrlData1(5) Or cboColor.Text <> ctrlData1(6) Then
                txtBarcode.Text = ""
                lstProduct.Clear()
                MsgBox("This Barcode Number Already In Used.", MsgBoxStyle.OkOnly, "Warning")
                Exit Sub
            End If
        End If
        ' Late-bound access on sender selects all of its text, so typing replaces the old
        ' quantity.
        With sender
            .SelectionStart = 0
            .SelectionLength = Len(sender.Text)
        End With
        BackColorG(sender)
    End Sub
    Private Sub txtQuantity_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.LostFocus
        ' Rates come from earlier purchases of the same attributes and barcode, joining
        ' PurchaseDetail to ProductMaster. The rows are sorted newest Transaction first, so
        ' Rows(0) below is the latest purchase.
        Dim rdAdp As OleDbDataAdapter = New OleDbDataAdapter("SELECT PurRate,SaleRate,ShopSale,TaxPer,PurchaseDetail.ProductID,ProductMaster.SGSTPer FROM PurchaseDetail,ProductMaster WHERE PurchaseDetail.ProductID=ProductMaster.ProductID AND MainCategory='" & SqlText(cboMain.Text) & "' AND Category='" & SqlText(cboCategory.Text) & "' AND Brand='" & SqlText(cboBrand.Text) & "' AND Description='" & SqlText(cboDescription.Text) & "' AND sSize='" & SqlText(cboSize.Text) & "' AND StyleCode='" & SqlText(cboStyleCode.Text) & "' AND Shade='" & SqlText(cboColor.Text) & "' AND PurchaseDetail.Barcode='" & SqlText(txtBarcode.Text) & "' ORDER BY Transaction Desc", con)
        Dim rddSet As DataSet = New DataSet()
        rdAdp.Fill(rddSet)
        If rddSet.Tables(0).Rows.Count > 0 Then
            txtPrice.Text = rddSet.Tables(0).Rows(0)("PurRate").ToString
            txtMRP.Text = rddSet.Tables(0).Rows(0)("SaleRate").ToString
            txtShopSale.Text = rddSet.Tables(0).Rows(0)("ShopSale").ToString
            cboTaxPer.Text = rddSet.Tables(0).Rows(0)("TaxPer").ToString
            cboSGST.Text = rddSet.Tables(0).Rows(0)("SGSTPer").ToString
            ' The ProductID is matched on trimmed attributes plus InnerQty, Warranty and Batch.
            ' Val turns a blank InnerQty or Warranty into 0, which keeps the numeric comparison
            ' valid SQL.
            lblProductID.Text = GetColumnData("ProductID", "ProductMaster", "TRIM(MainCategory)='" & SqlText(cboMain.Text.Trim()) & "' AND TRIM(Category)='" & SqlText(cboCategory.Text.Trim()) & "' AND TRIM(Brand)='" & SqlText(cboBrand.Text.Trim()) & "' AND TRIM([Description])='" & SqlText(cboDescription.Text.Trim()) & "' AND TRIM(StyleCode)='" & SqlText(cboStyleCode.Text.Trim()) & "' AND TRIM(Shade)='" & SqlText(cboColor.Text.Trim()) & "' AND TRIM(sSize)='" & SqlText(cboSize.Text.Trim()) & "' AND InnerQty=" & Val(txtInnerQty.Text.Trim()) & " AND Warranty=" & Val(txtWarranty.Text.Trim()) & " AND Batch='" & SqlText(txtBatchNo.Text) & "'")
        End If
        BackColorL(sender)
    End Sub
    ''' <summary>
    ''' Example: price 100, quantity 3 and discount 10% give a discount of 100*10/100*3 = 30. Tax is
    ''' computed on 300 - 30 = 270 times the GetTaxRate value, and the amount is 270 plus tax plus
    ''' SGST. When the discount percent is 0, txtDisc is left as typed.
    ''' </summary>
    Private Sub txtQuantity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.TextChanged
        'Discount per quantity
        TextDefault()
        If Val(txtDiscPer.Text) <> 0 Then
            txtDisc.Text = Val(txtPrice.Text) * Val(txtDiscPer.Text) / 100 * Val(txtQuantity.Text)
        End If
        If cboTaxPer.Text <> "" Then
            ' Val reads a price or discount such as "50/-" as 50 and a blank one as 0.
            txtTax.Text = (Val(txtPrice.Text) * Val(txtQuantity.Text) - Val(txtDisc.Text)) * Convert.ToDouble(GetTaxRate(cboTaxPer.Text))
        End If
        If cboSGST.Text <> "" Then
            txtSGST.Text = (Val(txtPrice.Text) * Val(txtQuantity.Text) - Val(txtDisc.Text)) * Convert.ToDouble(GetTaxRate(cboSGST.Text))
        End If
        ' Unlike the price and discount handlers, this one updates the amount even when the
        ' quantity is 0.
        lblAmount.Text = Val(txtQuantity.Text) * Val(txtPrice.Text) - Val(txtDisc.Text) + Val(txtTax.Text) + Val(txtSGST.Text)
    End Sub
    ''' <summary>
    ''' Same recomputation as for quantity, so a changed percent updates the discount, both taxes
    ''' and the amount together.
    ''' </summary>
    Private Sub txtDiscPer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscPer.TextChanged
        TextDefault()
        If Val(txtDiscPer.Text) <> 0 Then
            txtDisc.Text = Val(txtPrice.Text) * Val(txtDiscPer.Text) / 100 * Val(txtQuantity.Text)
        End If
        If cboTaxPer.Text <> "" Then
            txtTax.Text = (Val(txtPrice.Text) * Val(txtQuantity.Text) - Val(txtDisc.Text)) * Convert.ToDouble(GetTaxRate(cboTaxPer.Text))
        End If
        If cboSGST.Text <> "" Then
            txtSGST.Text = (Val(txtPrice.Text) * Val(txtQuantity.Text) - Val(txtDisc.Text)) * Convert.ToDouble(GetTaxRate(cboSGST.Text))
        End If
        ' The amount is left unchanged while the quantity reads as 0.
        If Val(txtQuantity.Text) <> 0 Then
            lblAmount.Text = Val(txtQuantity.Text) * Val(txtPrice.Text) - Val(txtDisc.Text) + Val(txtTax.Text) + Val(txtSGST.Text)
        End If
    End Sub
    Private Sub txtShopSalePer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShopSalePer.TextChanged
        ' Shop sale is MRP less the percent: MRP 200 at 15% gives 200 - 30 = 170. A zero or blank
        ' percent leaves a typed shop sale alone.
        If Val(txtShopSalePer.Text) <> 0 Then
            txtShopSale.Text = Val(txtMRP.Text) - (Val(txtMRP.Text) * Val(txtShopSalePer.Text) / 100)
        End If
    End Sub
    ''' <summary>
    ''' Repeats the recomputation without calling TextDefault first.
    ''' </summary>
    Private Sub txtPrice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.TextChanged
        If Val(txtDiscPer.Text) <> 0 Then
            txtDisc.Text = Val(txtPrice.Text) * Val(txtDiscPer.Text) / 100 * Val(txtQuantity.Text)
        End If
        If cboTaxPer.Text <> "" Then
            txtTax.Text = (Val(txtPrice.Text) * Val(txtQuantity.Text) - Val(txtDisc.Text)) * Convert.ToDouble(GetTaxRate(cboTaxPer.Text))
        End If
        If cboSGST.Text <> "" Then
            txtSGST.Text = (Val(txtPrice.Text) * Val(txtQuantity.Text) - Val(txtDisc.Text)) * Convert.ToDouble(GetTaxRate(cboSGST.Text))
        End If
        If Val(txtQuantity.Text) <> 0 Then
            lblAmount.Text = Val(txtQuantity.Text) * Val(txtPrice.Text) - Val(txtDisc.Text) + Val(txtTax.Text) + Val(txtSGST.Text)
        End If
    End Sub
    ''' <summary>
    ''' Leaving a non-empty barcode puts the buttons into save mode. blnBarcodeExist is reset
    ''' whether or not a barcode was entered.
    ''' </summary>
    Private Sub txtBarcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.LostFocus
        BackColorL(txtBarcode)
        DisplayItemDetails()
        If Trim(txtBarcode.Text) <> "" Then
            btnAdd.Enabled = False
            btnEdit.Enabled = False
            btnDelete.Enabled = False
            btnSave.Enabled = True
        End If
        blnBarcodeExist = False 'For ProductAddition
    End Sub

    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.LostFocus
        ' OleDb binds ? placeholders by position, so the parameter name is not used. If several
        ' rows match, the last address read wins; if none match, txtAddress keeps its text.
        Dim cmd As New OleDbCommand("SELECT [Address]+','+[Area]+','+[City] FROM ClientDetail,ContactPerson WHERE ClientDetail.OfficeID=ContactPerson.OfficeID AND ClientName=?", con)
        cmd.Parameters.AddWithValue("@ClientName", txtName.Text)
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        If reader.HasRows Then
            Do While reader.Read
                txtAddress.Text = reader.Item(0).ToString
            Loop
        End If
        reader.Close()
        cmd.Dispose()
        BackColorL(txtName)
    End Sub
    Private Sub cntrl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.GotFocus, txtMRP.GotFocus, txtShopSale.GotFocus, txtTax.GotFocus, txtDisc.GotFocus, txtDiscPer.GotFocus, _
            cboBillNo.GotFocus, txtName.GotFocus, txtAddress.GotFocus, txtShopSalePer.GotFocus, _
            txtFreeQty.GotFocus, txtBatchNo.GotFocus, txtExpDate.GotFocus, txtCutOff.GotFocus, _
            cboSize.GotFocus, cboDescription.GotFocus, cboBrand.GotFocus, cboCategory.GotFocus, _
            txtDueDate.GotFocus, dtpDate.GotFocus, cboMain.GotFocus, cboColor.GotFocus, cboStyleCode.GotFocus
        ' Only an exact TextBox type gets select-all; combo boxes and the date picker only get the
        ' focus colour.
        If sender.GetType().Name = "TextBox" Then
            With sender
                .SelectionStart = 0
                .SelectionLength = Len(sender.Text)
            End With
        End If
        BackColorG(sender)
        ' gotF stays true while one of these controls has focus and is cleared by cntrl_LostFocus.
        gotF = True
    End Sub
    ''' <summary>
    ''' The combo boxes and txtName are not in this list; txtName has its own LostFocus handler.
    ''' </summary>
    Private Sub cntrl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.LostFocus, txtMRP.LostFocus, txtShopSale.LostFocus, txtTax.LostFocus, txtDisc.LostFocus, txtDiscPer.LostFocus, _
            cboBillNo.LostFocus, txtAddress.LostFocus, txtShopSalePer.LostFocus, _
            txtFreeQty.LostFocus, txtBatchNo.LostFocus, txtExpDate.LostFocus, txtCutOff.LostFocus, _
            txtDueDate.LostFocus, dtpDate.LostFocus
        BackColorL(sender)
        gotF = False
    End Sub
    ''' <summary>
    ''' Snaps the form back to the top-left corner after every resize.
    ''' </summary>
    Private Sub frmPurchase_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Left = 0
        Me.Top = 0
    End Sub
    ''' <summary>
    ''' Sums the Amount cell of every grid row, rounding the running total to two decimals before
    ''' each addition. The grand total is rounded to a whole number: 1234.56 - 34.50 + 10 = 1210.06
    ''' becomes 1210. Balance is that figure less the amount paid.
    ''' </summary>
    Private Sub CalculateAmount()
        Dim i As Integer
        lblTotal.Text = 0
        For i = 0 To dgvDetails.RowCount - 1
            lblTotal.Text = Math.Round(Val(lblTotal.Text), 2) + Convert.ToDecimal(dgvDetails.Rows(i).Cells("Amount").Value)
        Next
        lblGrandtotal.Text = Math.Round(Val(lblTotal.Text) - Val(txtDiscount.Text) + Val(txtOther.Text))
        lblBalance.Text = Val(lblGrandtotal.Text) - Val(txtPaid.Text)
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Totals are recomputed first so the saved header matches the grid.
        CalculateAmount()
        ' The column list and the "~"-joined values must keep the same order, 15 of each, because
        ' UpdateDetails receives them as two parallel strings. The row is chosen by Transaction.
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
                      strUName, _
                      "Transaction=" & Val(cboTransaction.Text))


        ' Parameters are cleared and then re-added in a fixed order, because OleDb binds them by
        ' position and not by name. The receipt number comes from GetID, and the money fields go
        ' through Val, so blank fields save as 0.
        rdCmd.Parameters.Clear()
        rdCmd.Parameters.Add("@RecieptNo", OleDbType.WChar).Value = GetID("PurchaseInformation", "Transaction", "")
        rdCmd.Parameters.Add("@Person", OleDbType.WChar).Value = "Instantly"
        rdCmd.Parameters.Add("@RecieptDate", OleDbType.Date).Value = FormatDateTime(dtpDate.Text, DateFormat.ShortDate)
        rdCmd.Parameters.Add("@RecieptAmount", OleDbType.Currency).Value = Val(txtPaid.Text)
        rdCmd.Parameters.Add("@ChequeNo", OleDbType.WChar).Value = ""
        rdCmd.Parameters.Add("@BillNo", OleDbType.WChar).Value = cboBillNo.Text
        rdCmd.Parameters.Add("@Name", OleDbType.WChar).Value = txtName.Text
        rdCmd.Parameters.Add("@BillDate", OleDbType.Date).Value = FormatDateTime(dtpDate.Text, DateFormat.ShortDate)
        rdCmd.Parameters.Add("@Amount", OleDbType.Currency).Value = Val(lblGrandtotal.Text)
        rdCmd.Parameters.Add("@Paid", OleDbType.Currency).Value = Val(txtPaid.Text)
        rdCmd.Parameters.Add("@Balance", OleDbType.Currency).Value = Val(lblBalance.Text)
        rdCmd.Parameters.Add("@Sale", OleDbType.Integer).Value = 0
        rdCmd.Parameters.Add("@User", OleDbType.WChar).Value = strUName
        rdCmd.Parameters.Add("@CheqDate", OleDbType.Date).Value = FormatDateTime(dtpDate.Text, DateFormat.ShortDate)
        rdCmd.ExecuteNonQuery()
        btnAdd.Enabled = True
        btnAdd.Text = "&Add"
        btnSave.Enabled = False
        btnEdit.Enabled = True
        btnDelete.Enabled = True
        cmdExit.Enabled = True
        ' The edit is logged only when blnEdit is set. LoadForm then resets the form for the next
        ' bill.
        If blnEdit = True Then SaveEntries(cboTransaction.Text, "Bill Edited", "PurchaseInformation")
        LoadForm()
    End Sub
End Class
