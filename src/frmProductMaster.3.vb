' Drives the product master form's detail views: a product's sales history over a day window,
' serial/IMEI and barcode price panels opened from product grid clicks, in-grid editing and
' deletion, a bulk cut-off update and a listing of products at or below their cut-off. Each view
' runs its own OleDb query on the shared connection con and copies the rows into a ListView or
' DataGridView, driving the progress bar on mdiMain while it fills. The click handlers show
' pnlSerialNo, pnlBarcode and pnlEntry and bring them to front, and the close buttons hide them
' again. Deletes and edits find the product by its ProductID, and QuoteSqlText quotes values
' placed into condition strings.
Partial Public Class frmProductMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds lvSale from scratch for one product, totalling positive quantities into lblSale and
    ''' negative ones into lblReturn.
    ''' </summary>
    Private Sub DisplaySale(ByVal ProductID As String)
        lblSale.Text = 0
        With lvSale
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            ' Widths are fractions of the list width, so a 600-pixel list gets 90, 180, 90, 60 and
            ' 60 pixels, using 80% of the width.
            .Columns.Add("InvoiceNo", Integer.Parse(Math.Round(.Width * 0.15)), HorizontalAlignment.Center)
            .Columns.Add("Name", Integer.Parse(Math.Round(.Width * 0.3)), HorizontalAlignment.Center)
            .Columns.Add("Date", Integer.Parse(Math.Round(.Width * 0.15)), HorizontalAlignment.Center)
            .Columns.Add("Qty", Integer.Parse(Math.Round(.Width * 0.1)), HorizontalAlignment.Center)
            .Columns.Add("ShopSale", Integer.Parse(Math.Round(.Width * 0.1)), HorizontalAlignment.Center)
            .Font = New Font("Agency FB", 11, FontStyle.Bold)
        End With

        ' The window runs from today minus txtSDays days to today, both inclusive: "7" covers
        ' eight calendar days, and non-numeric text makes Val return 0, so only today is covered.
        ' The escaped slashes keep a literal "/" whatever the culture's date separator is,
        ' matching the month/day/year order of Jet # date literals.
        Dim da As New OleDb.OleDbDataAdapter("SELECT SalesInformation.InvoiceNo,[SalesInformation.Name],[Date],[Quantity],[ShopSale] FROM SalesInformation,SalesDetail WHERE SalesInformation.InvoiceNo=SalesDetail.InvoiceNo AND ProductID=? AND Date >= CDate( #" & DateTime.Today.AddDays(-Val(txtSDays.Text)).ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & DateTime.Today.ToString("MM\/dd\/yyyy") & "#)", con)
        da.SelectCommand.Parameters.AddWithValue("?", ProductID & "")
        Dim ds As New DataSet
        da.Fill(ds)

        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count

        ' lblReturn is reset here while lblSale is reset at the start, so both totals begin at 0
        ' before the loop adds to them.
        lblReturn.Text = 0
        Dim lvItem As List(Of ListViewItem) = New List(Of ListViewItem)

        For i = 0 To ds.Tables(0).Rows.Count - 1
            Dim lvA As New ListViewItem
            lvA.Text = ds.Tables(0).Rows(i)(0).ToString
            lvA.Font = New Font("Agency FB", 10)
            lvA.SubItems.Add(ds.Tables(0).Rows(i)(1).ToString)
            lvA.SubItems.Add(ds.Tables(0).Rows(i)("Date").ToString)

            lvA.SubItems.Add(ds.Tables(0).Rows(i)("Quantity").ToString)
            ' Negative quantities count as returns. Rows with quantities 3, -1 and 2 end with
            ' lblSale 5 and lblReturn -1.
            If Val(ds.Tables(0).Rows(i)("Quantity").ToString) < 0 Then
                lblReturn.Text = Val(lblReturn.Text) + Val(ds.Tables(0).Rows(i)("Quantity").ToString)
            Else
                lblSale.Text = Val(lblSale.Text) + Val(ds.Tables(0).Rows(i)("Quantity").ToString)
            End If
            lvA.SubItems.Add(ds.Tables(0).Rows(i)("ShopSale").ToString)
            lvItem.Add(lvA)

            ' Even indexes are shaded, so the 1st, 3rd, 5th... rows appear PowderBlue.
            If i Mod 2 = 0 Then
                lvA.BackColor = Color.PowderBlue
            End If
            mdiMain.PBLoad.PerformStep()
        Next
        ' Items are gathered in a list and added in one AddRange call rather than one by one.
        lvSale.Items.AddRange(lvItem.ToArray)
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    Private Sub dgvProduct_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvProduct.CellContentDoubleClick
        ' Column index 8 opens the serial/IMEI panel, and any other column opens the product for
        ' editing.
        If e.ColumnIndex = 8 Then
            ' The panel is skipped entirely when neither IMEI nor serial number tracking is on.
            If UseIMEI = False And UseSerialNo = False Then Exit Sub

            pnlSerialNo.Visible = True
            pnlSerialNo.BringToFront()
            ' Purchase rate, sale date and sale price come from correlated subqueries keyed on the
            ' stock row's JobNo, InvoiceNo, ProductID and SerialNo. In Jet SQL, "+" gives Null
            ' when either IMEI part is Null.
            Dim da As New OleDb.OleDbDataAdapter("SELECT IMEI1+' '+IMEI2,SerialNo,BillNo,[Date],(SELECT PurRate FROM PurchaseDetail WHERE Transaction=StockSerialNo.JobNo AND ProductID=StockSerialNo.ProductID) AS PurRate,InvoiceNo,(SELECT Date FROM SalesInformation WHERE InvoiceNo=StockSerialNo.InvoiceNo) AS SaleDate,(SELECT ShopSale FROM SalesDetail WHERE InvoiceNo=StockSerialNo.InvoiceNo AND ProductID=StockSerialNo.ProductID AND SerialNo=StockSerialNo.SerialNo) AS MRP FROM StockSerialNo,PurchaseInformation WHERE StockSerialNo.JobNo=PurchaseInformation.Transaction AND ProductID=?", con)
            da.SelectCommand.Parameters.AddWithValue("?", dgvProduct(0, e.RowIndex).Value & "")
            Dim ds As New DataSet
            da.Fill(ds)
            ' With no stock rows the panel stays visible but the old grid contents are left
            ' untouched.
            If ds.Tables(0).Rows.Count = 0 Then Exit Sub
            dgvIMEI.Rows.Clear()
            dgvIMEI.RowCount = 1
            For i = 0 To ds.Tables(0).Rows.Count - 1
                dgvIMEI.RowCount = dgvIMEI.RowCount + 1
                dgvIMEI.Rows(i).Cells("IMEISrNo").Value = i + 1
                ' When the combined IMEI text is empty, the serial number is shown in the IMEI
                ' column instead.
                If ds.Tables(0).Rows(i).Item(0).ToString <> "" Then
                    dgvIMEI.Rows(i).Cells("IMEI").Value = ds.Tables(0).Rows(i).Item(0).ToString
                Else
                    dgvIMEI.Rows(i).Cells("IMEI").Value = ds.Tables(0).Rows(i).Item("SerialNo").ToString
                End If
                dgvIMEI.Rows(i).Cells("PurBillNo").Value = ds.Tables(0).Rows(i).Item("BillNo").ToString
                dgvIMEI.Rows(i).Cells("PurDate").Value = ds.Tables(0).Rows(i).Item("Date").ToString
                dgvIMEI.Rows(i).Cells("PurRate").Value = ds.Tables(0).Rows(i).Item("PurRate").ToString
                dgvIMEI.Rows(i).Cells("SaleInvoice").Value = ds.Tables(0).Rows(i).Item("InvoiceNo").ToString
                dgvIMEI.Rows(i).Cells("SaleDate").Value = ds.Tables(0).Rows(i).Item("SaleDate").ToString
                dgvIMEI.Rows(i).Cells("MRP").Value = ds.Tables(0).Rows(i).Item("MRP").ToString
            Next
        Else


            ' Switches the form into edit mode: it shows the entry panel, hides the grid, turns
            ' cmdAdd into Cancel, disables closing and sets blnEdit.
            pnlEntry.Visible = True
            pnlEntry.BringToFront()
            cmdAdd.Text = "&Cancel"
            dgvProduct.Visible = False
            cmdSave.Enabled = True
            btclose.Enabled = False
            blnEdit = True
            cmdSave.Enabled = True
            lblProductID.Text = dgvProduct(0, e.RowIndex).Value
            Dim arData() As String
            ' The result is split on "~" and its pieces are mapped by position to the nine
            ' requested columns, in the order they are listed.
            arData = Split(GetColumnDataMulti("MainCategory,Category,[Brand],Description,StyleCode,sSize,Shade,Barcode,InnerQty", "ProductMaster", "ProductID=" & QuoteSqlText(lblProductID.Text)), "~")
            ' The text boxes are filled only when the split gives at least two pieces, and
            ' otherwise they keep their previous values.
            If UBound(arData) > 0 Then
                txtMain.Text = arData(0)
                txtCategory.Text = arData(1)
                txtBrand.Text = arData(2)
                txtDescription.Text = arData(3)
                txtStyleCode.Text = arData(4)
                txtSize.Text = arData(5)
                txtColor.Text = arData(6)
                txtShortname.Text = arData(7)
                txtInnerQty.Text = arData(8)
            End If

        End If
    End Sub

    Private Shared Function QuoteSqlText(ByVal value As Object) As String
        ' Wraps the value in single quotes and doubles any embedded quote, so O'Neil becomes
        ' 'O''Neil'; Nothing converts to "" and yields ''.
        Return "'" & Convert.ToString(value).Replace("'", "''") & "'"
    End Function

    Private Sub btnSerialClose_Click(sender As Object, e As EventArgs) Handles btnSerialClose.Click
        pnlSerialNo.Visible = False
    End Sub

    Private Sub dgvProduct_KeyDown(sender As Object, e As KeyEventArgs) Handles dgvProduct.KeyDown
        ' Delete asks for OK/Cancel confirmation, removes the ProductMaster record of the current
        ' cell's row, then reloads the grid with the current filter combo values.
        If e.KeyCode = Keys.Delete Then
            Dim result As DialogResult
            Dim strTitle As String = "Confirm"
            Dim strPrompt As String = "really delete row?"
            Dim vbButtons As MessageBoxButtons = MessageBoxButtons.OKCancel
            result = MessageBox.Show(strPrompt, strTitle, vbButtons)
            If result = DialogResult.OK Then
                Dim ind As Integer = dgvProduct.CurrentCell.RowIndex
                DeleteDetails("ProductMaster", "ProductID=" & QuoteSqlText(dgvProduct.Rows(ind).Cells("ProductID").Value))
                MsgBox("Deleted")
                DisplayData(cboMainCat.Text, cboCategory.Text, cboBrand.Text, cboType.Text, cboStyleCode.Text, cboColor.Text, cboSize.Text)
            End If
        End If
    End Sub

    Private Sub txtPDays_TextChanged(sender As Object, e As EventArgs) Handles txtPDays.TextChanged
        ' Re-queries on every keystroke, so typing "30" runs one query for "3" and another for
        ' "30".
        DisplayPurchase(lblScanProductID.Text)
    End Sub

    Private Sub txtSDays_TextChanged(sender As Object, e As EventArgs) Handles txtSDays.TextChanged
        DisplaySale(lblScanProductID.Text)
    End Sub

    Private Sub dgvProduct_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvProduct.CellContentClick
        ' Only clicks in the Barcode column open the price list panel.
        If dgvProduct.Columns(e.ColumnIndex).Name <> "Barcode" Then Exit Sub
        dgvBarcodes.Rows.Clear()
        dgvBarcodes.RowCount = 1
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM ProductPriceList WHERE ProductID=?", con)
        da.SelectCommand.Parameters.AddWithValue("?", dgvProduct.Rows(e.RowIndex).Cells("ProductID").Value & "")
        Dim ds As New DataSet
        da.Fill(ds)
        ' The grid is already cleared, so a product with no price rows leaves it empty and the
        ' panel hidden.
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        pnlBarcode.Visible = True
        pnlBarcode.BringToFront()

        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count


        For i = 0 To ds.Tables(0).Rows.Count - 1
            dgvBarcodes.RowCount = dgvBarcodes.RowCount + 1
            ' The gBarcodeSrNo cell receives the ProductID, not a running number.
            dgvBarcodes.Rows(i).Cells("gBarcodeSrNo").Value = ds.Tables(0).Rows(i).Item("ProductID").ToString
            dgvBarcodes.Rows(i).Cells("gBarcode").Value = ds.Tables(0).Rows(i).Item("Barcode").ToString
            dgvBarcodes.Rows(i).Cells("gBarcodeBill").Value = ds.Tables(0).Rows(i).Item("Transaction").ToString
            dgvBarcodes.Rows(i).Cells("gBarcodePurRate").Value = ds.Tables(0).Rows(i).Item("PurRate").ToString
            dgvBarcodes.Rows(i).Cells("gBarcodeMRP").Value = ds.Tables(0).Rows(i).Item("MRP").ToString
            dgvBarcodes.Rows(i).Cells("gBarcodeShopSale").Value = ds.Tables(0).Rows(i).Item("ShopSale").ToString
            ' Quantity is fetched per price row from the purchase line with the same ProductID and
            ' Transaction. Transaction is inserted without quotes, so it is compared as a number.
            dgvBarcodes.Rows(i).Cells("gBarcodeQty").Value = GetColumnData("Quantity", "PurchaseDetail", "ProductID=" & QuoteSqlText(ds.Tables(0).Rows(i).Item("ProductID").ToString) & " AND [Transaction]=" & ds.Tables(0).Rows(i).Item("Transaction").ToString) & ""
            mdiMain.PBLoad.PerformStep()
        Next
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    Private Sub txtSearchQty_TextChanged(sender As Object, e As EventArgs)
        DisplayData(cboMainCat.Text, cboCategory.Text, cboBrand.Text, cboType.Text, cboStyleCode.Text, cboColor.Text, cboSize.Text)
    End Sub

    Private Sub btnBarcodeExit_Click(sender As Object, e As EventArgs) Handles btnBarcodeExit.Click
        pnlBarcode.Visible = False
    End Sub

    Private Sub btnSetCutOff_Click(sender As Object, e As EventArgs) Handles btnSetCutOff.Click
        ' Writes the txtSetCutOff text into iCutOff for the ProductID of each dgvProduct row, one
        ' update per row.
        If MsgBox("Do You Want to Save the cut off for above all item?", vbYesNo, "Save Cut Off?") = vbYes Then
            For i = 0 To dgvProduct.RowCount - 1
                UpdateDetails("ProductMaster", "iCutOff", txtSetCutOff.Text, "ProductID=" & QuoteSqlText(dgvProduct.Item("ProductID", i).Value))
            Next

        End If
    End Sub

    Private Sub chkCutOff_CheckedChanged(sender As Object, e As EventArgs) Handles chkCutOff.CheckedChanged
        ' Only checking the box reloads the grid, and unchecking leaves the low-stock list in
        ' place.
        If chkCutOff.Checked = True Then
            ' Lists products whose Quantity is at or below CutOff. Price, MRP and ShopSale each
            ' come from a separate TOP 1 subquery on ProductPriceList.
            Dim da As New OleDb.OleDbDataAdapter("SELECT ProductID,MainCategory,Category,Brand,[Description],StyleCode,Shade,sSize,Quantity,(SELECT top 1 PurRate FROM ProductPriceList WHERE ProductID=ProductMaster.ProductID) AS Price,(SELECT top 1 MRP FROM ProductPriceList WHERE ProductID=ProductMaster.ProductID) AS MRP,(SELECT top 1 ShopSale FROM ProductPriceList WHERE ProductID=ProductMaster.ProductID) AS ShopSale FROM ProductMaster WHERE Quantity<=CutOff", con)
            Dim ds As New DataSet
            da.Fill(ds)
            dgvProduct.Rows.Clear()
            dgvProduct.RowCount = 1
            lblTotalQty.Text = 0
            lblTotalValue.Text = 0
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
            For i = 0 To ds.Tables(0).Rows.Count - 1
                dgvProduct.RowCount = dgvProduct.RowCount + 1
                dgvProduct.Rows(i).Cells("ProductID").Value = ds.Tables(0).Rows(i).Item("ProductID").ToString
                dgvProduct.Rows(i).Cells("MainCategory").Value = ds.Tables(0).Rows(i).Item("MainCategory").ToString
                dgvProduct.Rows(i).Cells("Category").Value = ds.Tables(0).Rows(i).Item("Category").ToString
                dgvProduct.Rows(i).Cells("Brand").Value = ds.Tables(0).Rows(i).Item("Brand").ToString
                dgvProduct.Rows(i).Cells("Description").Value = ds.Tables(0).Rows(i).Item("Description").ToString
                dgvProduct.Rows(i).Cells("StyleCode").Value = ds.Tables(0).Rows(i).Item("StyleCode").ToString
                dgvProduct.Rows(i).Cells("Shade").Value = ds.Tables(0).Rows(i).Item("Shade").ToString
                dgvProduct.Rows(i).Cells("Size").Value = ds.Tables(0).Rows(i).Item("sSize").ToString
                dgvProduct.Rows(i).Cells("Quantity").Value = ds.Tables(0).Rows(i).Item("Quantity").ToString
                dgvProduct.Rows(i).Cells("Price").Value = ds.Tables(0).Rows(i).Item("Price").ToString
                dgvProduct.Rows(i).Cells("SaleRate").Value = ds.Tables(0).Rows(i).Item("MRP").ToString
                dgvProduct.Rows(i).Cells("ShopSale").Value = ds.Tables(0).Rows(i).Item("ShopSale").ToString
                ' The Barcode cell gets a fixed label, and clicking it opens the barcode panel
                ' through dgvProduct_CellContentClick.
                dgvProduct.Rows(i).Cells("Barcode").Value = "Check Barcodes"
                lblTotalQty.Text = Val(lblTotalQty.Text) + Val(ds.Tables(0).Rows(i).Item("Quantity").ToString)
                ' The value total sums Quantity times Price: rows (5, 20) and (2, 30) give
                ' lblTotalQty 7 and lblTotalValue 160.
                lblTotalValue.Text = Val(lblTotalValue.Text) + (Val(ds.Tables(0).Rows(i).Item("Quantity").ToString) * Val(ds.Tables(0).Rows(i).Item("Price").ToString))
                mdiMain.PBLoad.PerformStep()
            Next
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
        End If
    End Sub
End Class
