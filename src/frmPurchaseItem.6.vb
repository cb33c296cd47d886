' Handles events on the purchase-item form: barcode label printing for detail rows marked for it,
' tax and amount recalculation, serial-number entry, sorting of the name list, and product lookups
' from the entered attributes. Label printing reads the column list of the company's barcode
' setting and builds a SELECT from it against either ProductPriceList or StockSerialNo. Each
' result row's values are joined with "/~\" into the shared LData, and PrintReport is called once
' per label while blnBarcode is True. Product lookups fill txtWarranty, txtServiceAfter and
' lblProductID from ProductMaster rows that match the combo-box texts.
Imports System.Data.OleDb
Partial Public Class frmPurchaseItem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fires on an edit to any cell, not just PrintBarcode, so changing any cell of a row whose
    ''' PrintBarcode is "YES" prints its labels again.
    ''' </summary>
    Private Sub dgvDetails_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetails.CellValueChanged
        ' Header-row changes report RowIndex -1, and there is no detail row to read.
        If e.RowIndex < 0 Then Exit Sub

        If dgvDetails.Item("PrintBarcode", e.RowIndex).Value = "YES" Then
            Dim i As Integer = 0
            ' strSettingName, found via GetColumnData for the current strCompanyID, selects which
            ' BarcodeSetting rows apply.
            strSettingName = GetColumnData("BarcodeSetting", "CompanyName", "CompanyID=" & strCompanyID & "")
            ' Only TEXTDATA and BARCODE rows count, in SrNo order; their LinkedTo values become
            ' the column names of the label query, so this order fixes the order of fields in
            ' LData.
            Dim da As OleDbDataAdapter = New OleDbDataAdapter("SELECT LinkedTo,DType FROM BarcodeSetting WHERE SettingName=? AND (DType='TEXTDATA' OR DType='BARCODE') ORDER BY SrNo", con)
            da.SelectCommand.Parameters.AddWithValue("@SettingName", strSettingName & "")
            Dim ds As DataSet = New DataSet
            da.Fill(ds)
            Dim ItemsData As String = ""
            ' ColumnCounts is the last column index of the label query (three linked columns give
            ' 2) and is used below to read each selected column by position.
            Dim ColumnCounts As Integer = ds.Tables(0).Rows.Count - 1
            Dim n As Integer = ds.Tables(0).Rows.Count - 1
            For i = 0 To n
                ' Builds ",A,B,C" with a leading comma that Substring(1) strips; a setting with no
                ' rows leaves "" and the handler exits without printing.
                ItemsData = ItemsData & "," & ds.Tables(0).Rows(i)(0).ToString
            Next
            If ItemsData = "" Then Exit Sub
            ItemsData = ItemsData.Substring(1)

            ' A zero or non-numeric quantity prints nothing.
            If Val(dgvDetails.Rows.Item(e.RowIndex).Cells("Quantity").Value) <> 0 Then
                ' blnBarcode stays True only while labels print here; both later exit paths reset
                ' it to False.
                blnBarcode = True
                ' Price-list labels are used when SerialnEAN is on and UseSerialNo is off; every
                ' other combination prints one label per stored serial-number row.
                If SerialnEAN = True And UseSerialNo = False Then
                    ' The LinkedTo values are spliced in as column names, while product and sale
                    ' price go through positional ? parameters, bound in the order they are added.
                    strSQL = "SELECT " & ItemsData & " FROM ProductPriceList WHERE ProductID=? AND ShopSale=?"
                    Dim daPrint As OleDbDataAdapter = New OleDbDataAdapter(strSQL, con)
                    daPrint.SelectCommand.Parameters.AddWithValue("@ProductID", dgvDetails.Item("ProductID", e.RowIndex).Value & "")
                    daPrint.SelectCommand.Parameters.AddWithValue("@ShopSale", Val(dgvDetails.Item("Sale", e.RowIndex).Value))
                    Dim dsPrint As DataSet = New DataSet
                    daPrint.Fill(dsPrint)
                    ' No price-list row for this product at this sale price means nothing to
                    ' print.
                    If dsPrint.Tables(0).Rows.Count = 0 Then blnBarcode = False : Exit Sub
                    LData = ""
                    For C1 = 0 To ColumnCounts
                        ' Only the first matching row is used; fields are joined with "/~\" and
                        ' Substring(3) cuts the leading separator, so "/~\ABC/~\12" becomes
                        ' "ABC/~\12".
                        LData = LData & "/~\" & dsPrint.Tables(0).Rows(0)(C1).ToString
                    Next
                    LData = LData.Substring(3)
                    ' One PrintReport call per unit, so a quantity of 5 prints the same LData five
                    ' times; CInt rounds a fractional quantity.
                    For iCount As Integer = 1 To CInt(Val(dgvDetails.Rows.Item(e.RowIndex).Cells("Quantity").Value))
                        PrintReport()
                    Next
                    ' p advances once per printed row, whatever the number of labels.
                    p = p + 1
                Else
                    ' Serial rows are matched by product, the number parsed from cboTransaction
                    ' and this detail row's SrNo, so each stored serial of this line yields one
                    ' label.
                    strSQL = "SELECT " & ItemsData & " FROM StockSerialNo WHERE ProductID=? AND JobNo=? AND JobSrNo=?"
                    Dim daPrint As OleDbDataAdapter = New OleDbDataAdapter(strSQL, con)
                    daPrint.SelectCommand.Parameters.AddWithValue("@ProductID", dgvDetails.Item("ProductID", e.RowIndex).Value & "")
                    daPrint.SelectCommand.Parameters.AddWithValue("@JobNo", Val(cboTransaction.Text))
                    daPrint.SelectCommand.Parameters.AddWithValue("@JobSrNo", Val(dgvDetails.Item("SrNo", e.RowIndex).Value))
                    Dim dsPrint As DataSet = New DataSet
                    daPrint.Fill(dsPrint)
                    LData = ""
                    ' LData is rebuilt for each serial row and cleared after each PrintReport
                    ' call, so a label never carries fields from the previous row; no rows means
                    ' no labels.
                    For iCount = 0 To dsPrint.Tables(0).Rows.Count - 1
                        For C1 = 0 To ColumnCounts
                            LData = LData & "/~\" & dsPrint.Tables(0).Rows(iCount)(C1).ToString
                        Next
                        LData = LData.Substring(3)
                        PrintReport()
                        LData = ""
                    Next
                    p = p + 1
                End If
            End If
            blnBarcode = False
        End If
    End Sub

    Private Sub txtMRPPer_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMRPPer.KeyUp
        ' MRP is the price plus txtMRPPer percent, rounded by Math.Round (a .5 goes to the even
        ' integer); price 200 at 12.5 gives 225.
        txtMRP.Text = Math.Round(Val(txtPrice.Text) * (1 + Val(txtMRPPer.Text) / 100))
    End Sub

    Private Sub btnSrNoOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSrNoOk.Click
        Dim i As Integer = 0
        For i = 0 To dgvSrNo.RowCount - 1
            ' Any serial row with an empty or unset IMEI1 cell keeps the panel open; the first gap
            ' found stops the check.
            If dgvSrNo.Item("IMEI1", i).Value = "" Then
                MsgBox("Serial No. or IMEI Details not saved for one of item.") : Exit Sub
            End If
        Next
        pnlSrNo.Visible = False
    End Sub

    Private Sub btnSerial_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSerial.Click
        pnlSrNo.Visible = True
        pnlSrNo.BringToFront()
        ' When editing, existing serial rows are kept and only resized, so entered IMEIs survive;
        ' a new entry starts from an empty grid.
        If Not blnEdit Then dgvSrNo.Rows.Clear()
        ' The row count is paid plus free quantity, so 10 bought and 2 free give 12 serial rows;
        ' setting RowCount adds or removes rows at the end.
        dgvSrNo.RowCount = Val(txtQuantity.Text) + Val(txtFreeQty.Text)
        Dim i As Integer
        For i = 0 To dgvSrNo.RowCount - 1
            dgvSrNo.Item("SN", i).Value = i + 1
        Next
        dgvSrNo.Focus()
    End Sub

    Private Sub cboColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboColor.SelectedIndexChanged
        ' All seven attribute texts must match exactly; if no product matches, the previous
        ' warranty and service values stay.
        Dim daWarranty As OleDbDataAdapter = New OleDbDataAdapter("SELECT Warranty,ServiceAfter FROM ProductMaster WHERE MainCategory=? AND Category=? AND Brand=? AND [Description]=? AND StyleCode=? AND Shade=? AND sSize=?", con)
        daWarranty.SelectCommand.Parameters.AddWithValue("@MainCategory", cboMain.Text & "")
        daWarranty.SelectCommand.Parameters.AddWithValue("@Category", cboCategory.Text & "")
        daWarranty.SelectCommand.Parameters.AddWithValue("@Brand", cboBrand.Text & "")
        daWarranty.SelectCommand.Parameters.AddWithValue("@Description", cboDescription.Text & "")
        daWarranty.SelectCommand.Parameters.AddWithValue("@StyleCode", cboStyleCode.Text & "")
        daWarranty.SelectCommand.Parameters.AddWithValue("@Shade", cboColor.Text & "")
        daWarranty.SelectCommand.Parameters.AddWithValue("@sSize", cboSize.Text & "")
        Dim dsWarranty As DataSet = New DataSet
        daWarranty.Fill(dsWarranty)
        If dsWarranty.Tables(0).Rows.Count > 0 Then
            ' Only the first matching product is used.
            txtWarranty.Text = dsWarranty.Tables(0).Rows(0)(0).ToString
            txtServiceAfter.Text = dsWarranty.Tables(0).Rows(0)(1).ToString
        End If
    End Sub

    ''' <summary>
    ''' One handler serves four sort buttons, told apart by the sender's Name through late binding.
    ''' </summary>
    Private Sub btnAZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAZ.Click, btnZA.Click, btnDateAsc.Click, btnDateDesc.Click
        Dim strQuery As String = ""
        If sender.name = "btnAZ" Then
            strQuery = "SELECT DISTINCT [Name] From PurchaseInformation Order By Name"

        ElseIf sender.name = "btnZA" Then
            strQuery = "SELECT DISTINCT [Name] From PurchaseInformation Order By Name Desc"

        ElseIf sender.name = "btnDateAsc" Then
            ' The date orders group by name and sort by each name's latest Date, so each name
            ' appears once, as DISTINCT ensures in the alphabetical orders.
            strQuery = "SELECT [Name], MAX([Date]) FROM [PurchaseInformation] GROUP BY [Name] ORDER BY MAX([Date])"

        ElseIf sender.name = "btnDateDesc" Then
            strQuery = "SELECT [Name], MAX([Date]) FROM [PurchaseInformation] GROUP BY [Name] ORDER BY MAX([Date]) DESC"

        End If
        Dim daLoad As OleDbDataAdapter = New OleDbDataAdapter(strQuery, con)
        Dim dsLoad As DataSet = New DataSet
        Dim i As Integer
        Dim j As Long = 0
        dsLoad = New DataSet
        daLoad.Fill(dsLoad, "PurchaseInformation")
        j = dsLoad.Tables("PurchaseInformation").Rows.Count - 1
        lstName.Items.Clear()

        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        ' The progress bar's maximum is the row count, and it advances once per name added.
        mdiMain.PBLoad.Maximum = dsLoad.Tables(0).Rows.Count

        For i = 0 To j
            ' Only the first column, the name, is listed; the date column of the date orders
            ' serves only for sorting.
            lstName.Items.Add(dsLoad.Tables("PurchaseInformation").Rows(i).ItemArray.GetValue(0).ToString & "")
            mdiMain.PBLoad.PerformStep()
        Next
        If lstName.Items.Count > 0 Then
            ' A non-empty list ends with its first name selected.
            lstName.SelectedIndex = 0
        End If

        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    Private Sub lstItem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstItem.KeyDown
        If e.KeyCode = Keys.Return Then
            ' chkScan is cleared while txtBarcode is set and checked again afterwards, which
            ' leaves it checked whatever its earlier state.
            chkScan.Checked = False
            ' The first column of the selected list row is taken as the barcode.
            txtBarcode.Text = lstItem.SelectedItems(0).SubItems(0).Text
            lstItem.Visible = False
            chkScan.Checked = True
            txtQuantity.Focus()
        ElseIf e.KeyData = Keys.Escape Then
            lstItem.Visible = False
        End If
    End Sub

    Private Sub frmPurchaseItem_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        Me.BringToFront()
        ' Double-clicking the form brings it ahead of the main window's pnlDB panel.
        mdiMain.pnlDB.SendToBack()
    End Sub

    Private Sub cboTaxPer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTaxPer.SelectedIndexChanged
        TextDefault()
        ' The tax base is price times quantity minus discount, each read with Val, so text such
        ' as "50/-" counts as 50.
        If cboTaxPer.Text <> "" Then txtTax.Text = (Val(txtPrice.Text) * Val(txtQuantity.Text) - Val(txtDisc.Text)) * Convert.ToDouble(modGeneral.GetTaxRate(cboTaxPer.Text))
        ' SGST uses the same base with cboSGST's rate, e.g. price 100, quantity 2 and discount 20
        ' give a base of 180 times the rate; each tax is set only when its combo box has text,
        ' otherwise its box keeps its earlier value.
        If cboSGST.Text <> "" Then txtSGST.Text = (Val(txtPrice.Text) * Val(txtQuantity.Text) - Val(txtDisc.Text)) * Convert.ToDouble(modGeneral.GetTaxRate(cboSGST.Text))
        If Val(txtQuantity.Text) <> 0 Then
            ' The amount is shown only for a non-zero quantity: 2 × 100 − 20 plus taxes of 16.2
            ' and 16.2 gives 212.4.
            lblAmount.Text = Val(txtQuantity.Text) * Val(txtPrice.Text) - Val(txtDisc.Text) + Val(txtTax.Text) + Val(txtSGST.Text)
        End If
    End Sub

    Private Sub cboSGST_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSGST.SelectedIndexChanged
        TextDefault()
        ' Same recalculation as for cboTaxPer, so changing either rate refreshes both taxes and
        ' the amount.
        If cboTaxPer.Text <> "" Then txtTax.Text = (Val(txtPrice.Text) * Val(txtQuantity.Text) - Val(txtDisc.Text)) * Convert.ToDouble(modGeneral.GetTaxRate(cboTaxPer.Text))
        If cboSGST.Text <> "" Then txtSGST.Text = (Val(txtPrice.Text) * Val(txtQuantity.Text) - Val(txtDisc.Text)) * Convert.ToDouble(modGeneral.GetTaxRate(cboSGST.Text))
        If Val(txtQuantity.Text) <> 0 Then
            lblAmount.Text = Val(txtQuantity.Text) * Val(txtPrice.Text) - Val(txtDisc.Text) + Val(txtTax.Text) + Val(txtSGST.Text)
        End If
    End Sub

    ''' <summary>
    ''' One LostFocus handler for all seven attribute combo boxes, so leaving any of them looks up
    ''' the ProductID again.
    ''' </summary>
    Private Sub cboBrand_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSize.LostFocus, cboDescription.LostFocus, cboBrand.LostFocus, cboCategory.LostFocus, cboMain.LostFocus, cboColor.LostFocus, cboStyleCode.LostFocus
        ' Both sides are trimmed so stray spaces don't stop a match; InnerQty and Warranty are
        ' compared as numbers, with empty text counting as 0.
        Dim daProduct As OleDbDataAdapter = New OleDbDataAdapter("SELECT ProductID FROM ProductMaster WHERE TRIM(MainCategory)=? AND TRIM(Category)=? AND TRIM(Brand)=? AND TRIM([Description])=? AND TRIM(StyleCode)=? AND TRIM(Shade)=? AND TRIM(sSize)=? AND InnerQty=? AND Warranty=?", con)
        daProduct.SelectCommand.Parameters.AddWithValue("@MainCategory", cboMain.Text.Trim & "")
        daProduct.SelectCommand.Parameters.AddWithValue("@Category", cboCategory.Text.Trim & "")
        daProduct.SelectCommand.Parameters.AddWithValue("@Brand", cboBrand.Text.Trim & "")
        daProduct.SelectCommand.Parameters.AddWithValue("@Description", cboDescription.Text.Trim & "")
        daProduct.SelectCommand.Parameters.AddWithValue("@StyleCode", cboStyleCode.Text.Trim & "")
        daProduct.SelectCommand.Parameters.AddWithValue("@Shade", cboColor.Text.Trim & "")
        daProduct.SelectCommand.Parameters.AddWithValue("@sSize", cboSize.Text.Trim & "")
        daProduct.SelectCommand.Parameters.AddWithValue("@InnerQty", Val(txtInnerQty.Text.Trim))
        daProduct.SelectCommand.Parameters.AddWithValue("@Warranty", Val(txtWarranty.Text.Trim))
        Dim dsProduct As DataSet = New DataSet
        daProduct.Fill(dsProduct)
        If dsProduct.Tables(0).Rows.Count > 0 Then
            lblProductID.Text = dsProduct.Tables(0).Rows(0)(0).ToString
        Else
            ' With no match lblProductID is cleared, so an ID found for earlier attributes is not
            ' kept.
            lblProductID.Text = ""
        End If
    End Sub

End Class
