Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class frmPurchaseItem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Insert command for a row of RecieptDetail, bound to the shared connection con. OleDb matches
    ''' parameters by position, not by name, so any code that fills it must add the fourteen
    ''' parameters in the same order as the VALUES list.
    ''' </summary>
    Private rdCmd As New OleDbCommand("INSERT INTO RecieptDetail ([RecieptNo],[Person],[RecieptDate],[RecieptAmount],[ChequeNo],[BillNo],[Name],[BillDate],[Amount],[Paid],[Balance],[Sale],[User],[CheqDate]) " & _
    "VALUES (@RecieptNo,@Person,@RecieptDate,@RecieptAmount,@ChequeNo,@BillNo,@Name,@BillDate,@Amount,@Paid,@Balance,@Sale,@User,@CheqDate)", con)

    ''' <summary>
    ''' The print objects are created after InitializeComponent, and their events are wired here
    ''' with AddHandler rather than Handles. QueryPageSettings fires before each page is printed, so
    ''' the barcode label size can be set per page before PrintPage draws it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        prnDialog = New PrintDialog
        prnPreview = New PrintPreviewDialog
        prnDocument = New PrintDocument
        AddHandler prnDocument.PrintPage, AddressOf prnDocument_PrintPage
        AddHandler prnDocument.QueryPageSettings, AddressOf prnDocument_QueryPageSettings
    End Sub

    ''' <summary>
    ''' Loads the double-clicked bill line into the entry fields and puts the form into edit mode.
    ''' Product details come from ProductMaster, while quantities, rates and taxes come from the
    ''' grid row itself.
    ''' </summary>
    Private Sub dgvDetails_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetails.CellContentDoubleClick
        Dim iLoop As Integer
        Dim sAry() As String

        iLoop = dgvDetails.CurrentCell.RowIndex
        ' A blank SrNo marks the spare empty row at the end of the grid. Under late binding a
        ' Nothing cell also compares equal to "", so the method stops there.
        If dgvDetails.Rows(iLoop).Cells("SrNo").Value = "" Then Exit Sub
        cboSrNo.Text = dgvDetails.Rows(iLoop).Cells("SrNo").Value
        txtBarcode.Text = dgvDetails.Rows(iLoop).Cells("Barcode").Value
        ' GetColumnDataMulti returns the requested columns joined by "~", so the index follows the
        ' column order: 0 is MainCategory, 6 is Shade, 8 is CutOff and 11 is ServiceAfter. Single
        ' quotes in the ProductID are doubled so they stay inside the SQL literal.
        sAry = Split(GetColumnDataMulti("MainCategory,Category,Brand,[Description],sSize,StyleCode,Shade,Quantity,CutOff,ProductID,Warranty,ServiceAfter", "ProductMaster", "ProductID='" & Replace("" & dgvDetails.Rows(iLoop).Cells("ProductID").Value, "'", "''") & "'"), "~")
        ' UBound > 0 needs at least two fields; a miss returns a single element and leaves the
        ' combos unchanged. Index 7 (Quantity) and index 9 (ProductID) are not copied, because the
        ' quantity shown is taken from the bill line below.
        If UBound(sAry) > 0 Then
            cboMain.Text = sAry(0)
            cboCategory.Text = sAry(1)
            cboBrand.Text = sAry(2)
            cboDescription.Text = sAry(3)
            cboSize.Text = sAry(4)
            cboStyleCode.Text = sAry(5)
            cboColor.Text = sAry(6)
            txtCutOff.Text = sAry(8)
            txtWarranty.Text = sAry(10)
            txtServiceAfter.Text = sAry(11)
        End If
        txtInnerQty.Text = dgvDetails.Rows(iLoop).Cells("InnerQty").Value
        txtQuantity.Text = dgvDetails.Rows(iLoop).Cells("Quantity").Value
        txtPrice.Text = dgvDetails.Rows(iLoop).Cells("Price").Value
        txtMRP.Text = dgvDetails.Rows(iLoop).Cells("MRP").Value
        lblAmount.Text = dgvDetails.Rows(iLoop).Cells("Amount").Value
        txtExpDate.Text = dgvDetails.Rows(iLoop).Cells("ExpDate").Value
        txtFreeQty.Text = dgvDetails.Rows(iLoop).Cells("FreeQty").Value
        txtDiscPer.Text = dgvDetails.Rows(iLoop).Cells("DiscPer").Value
        txtDisc.Text = dgvDetails.Rows(iLoop).Cells("Discount").Value
        cboSGST.Text = dgvDetails.Rows(iLoop).Cells("TaxPer").Value
        txtTax.Text = dgvDetails.Rows(iLoop).Cells("Tax").Value
        txtShopSalePer.Text = dgvDetails.Rows(iLoop).Cells("SalePer").Value
        txtShopSale.Text = dgvDetails.Rows(iLoop).Cells("Sale").Value
        ' This second assignment overwrites the TaxPer value set a few lines above, so cboSGST
        ' ends up holding gSGSTPer. The "" & prefix turns a Nothing cell into an empty string.
        cboSGST.Text = "" & dgvDetails.Rows(iLoop).Cells("gSGSTPer").Value
        txtSGST.Text = dgvDetails.Rows(iLoop).Cells("gSGST").Value

        ' Finds the price-list entry whose purchase rate, MRP and shop sale price all match the
        ' line. Val reads only the leading number, so "12.50" gives 12.5 but "1,200" gives 1, and
        ' a grouped figure would then match no row.
        lblPID.Text = GetColumnData("PNo", "ProductPriceList", "ProductID='" & Replace("" & dgvDetails.Rows(iLoop).Cells("ProductID").Value, "'", "''") & "' AND PurRate=" & Val(txtPrice.Text) & " AND MRP=" & Val(txtMRP.Text) & " AND ShopSale=" & Val(txtShopSale.Text) & "")

        ' Serial numbers are reloaded only when the serial entry button is shown for this product.
        If btnSerial.Visible Then
            dgvSrNo.Rows.Clear()
            ' The serial grid always keeps one empty row at the bottom. It starts with one row,
            ' and each loaded serial fills row iSNo and then adds another. Three serials leave
            ' four rows, the last one blank for a new entry.
            dgvSrNo.RowCount = dgvSrNo.RowCount + 1
            ' JobNo is the bill's transaction number passed through Val, and JobSrNo is the line's
            ' SrNo, so only serials saved against this exact bill line are listed.
            Dim adp As New OleDbDataAdapter("SELECT IMEI1,IMEI2 FROM StockSerialNo WHERE ProductID=@ProductID AND JobNo=" & Val(cboTransaction.Text) & " AND JobSrNo=" & dgvDetails.Rows(iLoop).Cells("SrNo").Value & "", modConDiscon.con)
            adp.SelectCommand.Parameters.Add("@ProductID", OleDbType.VarWChar).Value = "" & dgvDetails.Rows(iLoop).Cells("ProductID").Value
            Dim ds As New DataSet
            adp.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
            Dim iSNo As Integer
            For iSNo = 0 To ds.Tables(0).Rows.Count - 1
                dgvSrNo.Item("SN", iSNo).Value = iSNo + 1
                dgvSrNo.Item("IMEI1", iSNo).Value = ds.Tables(0).Rows(iSNo).Item(0).ToString
                dgvSrNo.Item("IMEI2", iSNo).Value = ds.Tables(0).Rows(iSNo).Item(1).ToString
                dgvSrNo.RowCount = dgvSrNo.RowCount + 1
            Next iSNo
            End If
        End If
        ' Edit mode keeps the product identity fields locked, so only quantities, rates and taxes
        ' can change for the loaded line. btnCancel_Click unlocks them again.
        btnDeletePart.Enabled = True
        btnSavePart.Text = "&Save"
        blnEdit = True
        txtBarcode.Enabled = False
        cboMain.Enabled = False
        cboCategory.Enabled = False
        cboBrand.Enabled = False
        cboDescription.Enabled = False
        cboSize.Enabled = False
        cboStyleCode.Enabled = False
        cboColor.Enabled = False


    End Sub

    ''' <summary>
    ''' Fills lstProduct with every earlier purchase of the scanned barcode, newest bill first, so
    ''' past rates and discounts can be compared. Nothing happens while the barcode box is blank.
    ''' </summary>
    Private Sub DisplayItemDetails()
        If Trim(txtBarcode.Text) = "" Then Exit Sub
        Dim ll As Integer, Ctr1 As Integer, fItems(3) As String
        Dim strTempId As String, strPath As String, strTarget As String
        Dim lstProductItems As New List(Of ListViewItem)
        Dim lstTemp As ListViewItem, strQuery As String
        Dim ct As Integer

        strTempId = "" : strTarget = ""
        Ctr1 = 0
        Dim optCustom As Integer
        ' PurchaseDetail is joined to PurchaseInformation on both supplier Name and BillNo. The
        ' inner lookup requires a ProductMaster row whose ProductID equals the barcode text.
        strQuery = "SELECT * FROM PurchaseDetail,PurchaseInformation WHERE PurchaseDetail.Name=PurchaseInformation.Name AND PurchaseDetail.BillNo=PurchaseInformation.BillNo AND ProductID='" & Replace(GetColumnData("ProductID", "ProductMaster", "ProductID='" & Replace(txtBarcode.Text, "'", "''") & "'"), "'", "''") & "' AND Barcode='" & Replace(txtBarcode.Text, "'", "''") & "' ORDER BY Date Desc"
        Dim adp As New OleDbDataAdapter(strQuery, con)
        Dim ds As New DataSet
        adp.Fill(ds)

        optCustom = CInt(lstProduct.Width * 0.12)
        With lstProduct
            .Clear()
            .View = View.Details
            .FullRowSelect = True : .GridLines = True
            ' The column headers use a 6-point bold font, while each item sets its own 8-point
            ' font below.
            .Font = New Font(.Font.FontFamily, 6, FontStyle.Bold)
            .ForeColor = Color.Maroon
            .Columns.Add("Name", 120, HorizontalAlignment.Center)
            .Columns.Add("BillNo", 70, HorizontalAlignment.Center)
            .Columns.Add("Date", 55, HorizontalAlignment.Center)
            .Columns.Add("Qty", 35, HorizontalAlignment.Center)
            .Columns.Add("FreeQty", 40, HorizontalAlignment.Center)
            .Columns.Add("Disc%", 40, HorizontalAlignment.Center)
            .Columns.Add("CGST%", 30, HorizontalAlignment.Center)
            .Columns.Add("S/I GST%", 30, HorizontalAlignment.Center)
            .Columns.Add("Rate", 50, HorizontalAlignment.Center)
            .Columns.Add("MRP", 50, HorizontalAlignment.Center)
        End With
        With mdiMain
            ' The main window's progress bar is sized to the row count and hidden again once the
            ' list is filled.
            .PBLoad.Visible = True : .PBLoad.Value = 0 : .PBLoad.Maximum = ds.Tables(0).Rows.Count
            For ll = 0 To ds.Tables(0).Rows.Count - 1
                lstTemp = New ListViewItem
                ' A row without a ProductID is still added, as an empty item, so the alternating
                ' colours stay in step with the row index.
                If ds.Tables(0).Rows(ll)("ProductID").ToString <> "" Then
                    lstTemp.Font = New Font("Microsoft Sans Serif", 8)
                    ' Both joined tables have Name and BillNo columns, so the result set names
                    ' them with a table prefix; the unprefixed names would not resolve.
                    lstTemp.Text = ds.Tables(0).Rows(ll)("PurchaseDetail.Name").ToString
                    lstTemp.SubItems.Add(ds.Tables(0).Rows(ll)("PurchaseDetail.BillNo").ToString)
                    lstTemp.SubItems.Add(Format(ds.Tables(0).Rows(ll)("Date"), "dd-MM-yy"))
                    ' Quantities and rates are rounded to two decimals for display, e.g. 3.456
                    ' shows as 3.46.
                    lstTemp.SubItems.Add(Math.Round(ds.Tables(0).Rows(ll)!Quantity, 2))
                    lstTemp.SubItems.Add(Math.Round(ds.Tables(0).Rows(ll)!FreeQty, 2))
                    lstTemp.SubItems.Add(Math.Round(ds.Tables(0).Rows(ll)!DiscPer, 2))
                    lstTemp.SubItems.Add(ds.Tables(0).Rows(ll)("TaxPer").ToString)
                    lstTemp.SubItems.Add(ds.Tables(0).Rows(ll)("SGSTPer").ToString)
                    lstTemp.SubItems.Add(Math.Round(ds.Tables(0).Rows(ll)!PurRate, 2))
                    ' The column headed MRP is filled from SaleRate.
                    lstTemp.SubItems.Add(Math.Round(ds.Tables(0).Rows(ll)!SaleRate, 2))

                End If
                ' Even rows are Lavender and odd rows White, giving striped lines.
                If ll Mod 2 = 0 Then
                    lstTemp.BackColor = Color.Lavender
                Else
                    lstTemp.BackColor = Color.White
                End If
                lstProductItems.Add(lstTemp)
                .PBLoad.PerformStep()
            Next ll
        End With
        ' The items are added in one AddRange call rather than one at a time during the loop.
        lstProduct.Items.AddRange(lstProductItems.ToArray)
        mdiMain.PBLoad.Value = 0 : mdiMain.PBLoad.Visible = False

    End Sub

    ''' <summary>
    ''' Leaves edit mode: it clears the entry fields, restores the two-line "Add Product" caption
    ''' (Chr(13) breaks the line), re-enables the bill buttons and identity fields, and empties the
    ''' serial grid completely.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ClearPartFields()
        blnEdit = False
        btnSavePart.Text = "&Add" & Chr(13) & "Product"
        btnAdd.Enabled = True
        btnEdit.Enabled = True
        btnDelete.Enabled = True
        btnSave.Enabled = True
        txtBarcode.Enabled = True
        cboMain.Enabled = True
        cboCategory.Enabled = True
        cboBrand.Enabled = True
        cboDescription.Enabled = True
        cboSize.Enabled = True
        cboStyleCode.Enabled = True
        cboColor.Enabled = True
        dgvSrNo.RowCount = 0
    End Sub

    ''' <summary>
    ''' Removes one product from the open bill. The order of steps matters: delete the detail rows,
    ''' take the stock back out, drop the serials, log the change, reload the grid, recalculate the
    ''' totals, then write those totals to the bill header.
    ''' </summary>
    Private Sub btnDeletePart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePart.Click
        Dim strConfirmation, strTitle As String
        strTitle = "Confirm"
        strConfirmation = "really delete this product?"
        Dim dlrMessage As DialogResult
        Dim strProductID As String

        dlrMessage = MessageBox.Show(strConfirmation, strTitle, MessageBoxButtons.OKCancel)
        If dlrMessage = DialogResult.OK Then
            Dim icmd As New OleDbCommand
            ' The ProductID comes from the grid's current row, but the quantity comes from the
            ' text boxes. Both therefore depend on the double-click having loaded this same row.
            strProductID = dgvDetails.Rows(dgvDetails.CurrentRow.Index).Cells("ProductID").Value
            ' Every PurchaseDetail row for this product in this transaction is deleted, not only
            ' the line that was loaded.
            icmd.CommandText = "DELETE * FROM PurchaseDetail WHERE ProductID=@ProductID AND Transaction =" & Val(cboTransaction.Text) & ""
            icmd.Parameters.Clear()
            icmd.Parameters.Add("@ProductID", OleDbType.VarWChar).Value = "" & strProductID
            icmd.Connection = con
            icmd.ExecuteNonQuery()
            icmd.Dispose()
            icmd.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID"
            icmd.Parameters.Clear()
            ' Stock is reduced by paid plus free quantity. For example, 10 bought and 2 free
            ' lowers ProductMaster.Quantity by 12.
            icmd.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(txtQuantity.Text) + Val(txtFreeQty.Text)
            icmd.Parameters.Add("@ProductID", OleDbType.VarWChar).Value = "" & strProductID
            icmd.Connection = con
            icmd.ExecuteNonQuery()
            icmd.Dispose()
            '******If Any Serial Nos are there, then delete them****
            DeleteDetails("StockSerialNo", "JobNo=" & Val(cboTransaction.Text) & " AND ProductID='" & Replace("" & dgvDetails.Rows(dgvDetails.CurrentRow.Index).Cells("ProductID").Value, "'", "''") & "'")
            SaveEntries(cboTransaction.Text, "Item Deleted: " & strProductID, "PurchaseDetail")
            DisplayBillDetails()
            CalculateAmount()
            ' CalculateAmount must run first so the labels hold the new totals. The eight column
            ' names and the eight "~"-joined values are matched by position.
            UpdateDetails("PurchaseInformation", "cTotal,cGrandTotal,cDiscountPercent,cDiscount,cPaid,cBalance,iCompanyID,cOthers", lblTotal.Text & "~" & lblGrandtotal.Text & "~" & txtDiscountPercent.Text & "~" & txtDiscount.Text & "~" & txtPaid.Text & "~" & lblBalance.Text & "~" & strCompanyID & "~" & txtOther.Text, "Transaction=" & Val(cboTransaction.Text) & "")
            MsgBox("Deleted")
            ClearPartFields()
        End If
    End Sub

    Private Sub cboTransaction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTransaction.SelectedIndexChanged
        DisplayBillDetails()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ViewChildForm(frmContactBook)
    End Sub

    ''' <summary>
    ''' A blank, zero or non-numeric inner quantity becomes 1. For example, "abc" becomes 1, while
    ''' "0.5" is kept.
    ''' </summary>
    Private Sub txtInnerQty_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInnerQty.LostFocus
        If Val(txtInnerQty.Text.Trim) = 0 Then txtInnerQty.Text = 1
    End Sub

    ''' <summary>
    ''' Deletes the whole bill. Serials with Flag=1 are counted first, and if any exist a second
    ''' confirmation is required. Stock is reversed for every line before the header, detail and
    ''' serial rows are removed and the form is reloaded.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim strConfirmation, strTitle As String
        strTitle = "Confirm"
        strConfirmation = "Really Delete This Bill?"
        Dim dlrMessage As DialogResult
        dlrMessage = MessageBox.Show(strConfirmation, strTitle, MessageBoxButtons.OKCancel)
        If dlrMessage = DialogResult.OK Then
            Dim iCounter As Integer
            iCounter = GetColumnData("Count(*)", "StockSerialNo", "JobNo=" & Val(cboTransaction.Text) & " AND Flag=1")
            If iCounter > 0 Then
                Dim msgs As MsgBoxResult = MsgBox("Few Items in this bill had sold, Do you still want to delete?", MsgBoxStyle.YesNo, "Warning")
                If msgs = vbNo Then Exit Sub
            End If
            Dim Ctr1 As Integer
            For Ctr1 = 0 To dgvDetails.Rows.Count - 1
                ' Rows with zero quantity are skipped, which includes the blank last row, since
                ' Val of an empty cell is 0.
                If Val(dgvDetails.Rows(Ctr1).Cells("Quantity").Value) = 0 Then Continue For
                Dim Cmd As New OleDb.OleDbCommand
                Cmd.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID"
                Cmd.Parameters.Clear()
                Cmd.Parameters.Add("@Quantity", OleDb.OleDbType.Currency).Value = Val(dgvDetails.Rows(Ctr1).Cells("Quantity").Value) + dgvDetails.Rows(Ctr1).Cells("FreeQty").Value
                Cmd.Parameters.Add("@ProductID", OleDb.OleDbType.VarWChar).Value = "" & dgvDetails.Rows(Ctr1).Cells("ProductID").Value
                Cmd.Connection = con
                Cmd.ExecuteNonQuery()
                Cmd.Dispose()
            Next Ctr1
            ' The stock loop reads the grid rather than the database, so deleting the rows
            ' afterwards does not change the quantities it used.
            DeleteDetails("PurchaseInformation", "Transaction=" & Val(cboTransaction.Text) & "")
            DeleteDetails("PurchaseDetail", "Transaction=" & Val(cboTransaction.Text) & "")
            DeleteDetails("StockSerialNo", "JobNo=" & Val(cboTransaction.Text) & "")
            SaveEntries(cboTransaction.Text, "Bill Deleted.", "PurchaseInformation")
            MsgBox("Deleted")
            LoadForm()
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' blnBarcode is reset after printing, so the next print goes to the invoice printer unless
        ' barcode mode is set again.
        PrintReport()
        blnBarcode = False
    End Sub

    Private gotF As Boolean = False
    Dim BlackBrush As New SolidBrush(Color.Black)
    Dim myPen As New Pen(Color.Blue, 1)
    Dim BlueBrush As New SolidBrush(Color.Blue)
    Dim RedBrush As New SolidBrush(Color.Red)
    ''' <summary>
    ''' Selects the print path. When it is true, the job goes to the company's barcode printer and
    ''' each page takes the label size from BarcodeSetting.
    ''' </summary>
    Public blnBarcode As Boolean = False
    Dim pAdp As New OleDbDataAdapter("SELECT * FROM ProductMaster", con)

    ''' <summary>
    ''' Both printing paths report any exception in a message box instead of letting it escape the
    ''' click handler.
    ''' </summary>
    Private Sub PrintReport()
        If blnBarcode = False Then
            Try
                prnDocument.PrinterSettings.PrinterName = InvPrinter
                prnDocument.Print()
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
        ElseIf blnBarcode = True Then
            Try
                prnDocument.PrinterSettings.PrinterName = GetColumnData("BarcodePrinter", "CompanyName", "CompanyID=" & strCompanyID & "")
                prnDocument.Print()
                prnDocument.Dispose()
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
        End If
    End Sub

    Public blnBatchwise As Boolean = False

    ''' <summary>
    ''' Runs only for barcode printing. It looks up the company's barcode printer and setting name,
    ''' then the label's Width and Height for that pair, and applies them as a custom paper size.
    ''' </summary>
    Private Sub prnDocument_QueryPageSettings(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs)
        If blnBarcode = False Then Exit Sub
        Dim PrinterName As String = ""
        Dim sAry() As String
        sAry = GetColumnDataMulti("BarcodePrinter,BarcodeSetting", "CompanyName", "CompanyID=" & strCompanyID & "").Split("~")
        ' When the lookup misses, PrinterName stays "" and strSettingName keeps whatever value it
        ' held before, since it is not a local variable.
        If UBound(sAry) <> 0 Then
            strSettingName = sAry(1) : PrinterName = sAry(0)
        End If

        sAry = GetColumnDataMulti("Width,Height", "BarcodeSetting", "PrinterName='" & PrinterName & "' AND SettingName='" & strSettingName & "'").Split("~")

        ' PaperSize takes hundredths of an inch, and the stored sizes are multiplied by Fct to
        ' reach that unit. A stored 3.8 gives 149.606, which CInt rounds to 150. Both values must
        ' be present and numeric, otherwise sAry(1) or Convert.ToDecimal throws.
        Const Fct As Double = 39.37
        Dim customPaperSize As New PaperSize("38x38", CInt(Convert.ToDecimal(sAry(0)) * Fct), CInt(Convert.ToDecimal(sAry(1)) * Fct))
        e.PageSettings.PaperSize = customPaperSize
        ' Portrait is forced, so the stored Width runs across the label and the Height runs down
        ' it.
        e.PageSettings.Landscape = False
    End Sub

End Class
