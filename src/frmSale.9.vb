' Drives the customer, search, scan, return and print parts of the sale form. Each scan or list
' pick ends by writing into txtScan. Its TextChanged handler turns that text into strProductID and
' sometimes strSerialNo, fills cboMRP with prices, and calls DisplayScanRecord when exactly one
' price is listed. The list lstProduct is shared by two searches. The product search puts
' ProductID in column 0, while the return search puts ProductID joined to SerialNo in column 2, so
' the key handlers read a different column in each mode. Queries use the shared connection con,
' some with positional OLE DB parameters and some as literals with single quotes doubled.
Imports System.Data.OleDb

Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a customer's sales history on the main window: the totals labels first, then one text
    ''' line per sale in lblTransaction.
    ''' </summary>
    Private Sub prevTransaction()
        ' Quotes in the name are doubled so the name can sit inside a single-quoted SQL literal.
        ' The reply is split on "~" and should hold the two sums in the order they are asked for.
        Dim str() As String = Split(GetColumnDataMulti("SUM(Grandtotal),SUM(Balance)", "SalesInformation", "Name='" & Replace(txtName.Text, "'", "''") & "'"), "~")
        ' The labels are written only when the split gives more than one part. Otherwise they keep
        ' the values from the last customer shown.
        If UBound(str) <> 0 Then
            mdiMain.lblNameGT.Text = str(0)
            mdiMain.lblNameBal.Text = str(1)
        End If

        Dim dsSearch As DataSet
        ' OLE DB parameters are positional, so the single "?" takes the one value added below,
        ' whatever its name.
        Dim daSearch As New OleDbDataAdapter("SELECT Grandtotal,Balance,Date" & " " & _
                "FROM SalesInformation WHERE Name=?", con)
        daSearch.SelectCommand.Parameters.AddWithValue("@Name", txtName.Text)

        dsSearch = New DataSet()
        daSearch.Fill(dsSearch)

        ' When no sale matches, the history text is cleared so no rows from an earlier customer
        ' remain.
        If dsSearch.Tables(0).Rows.Count = 0 Then
            mdiMain.lblTransaction.Text = ""
            Exit Sub
        Else
            ' The header is built first but joined on only after the loop. The loop appends to the
            ' label text with &=, so the header has to be put in front at the end.
            Dim line As String = "Date             Grandtotal  Balance" & vbCr
            mdiMain.lblTransaction.Text = ""
            For i As Integer = 0 To dsSearch.Tables(0).Rows.Count - 1
                ' Each date is turned into text, parsed back with CDate and shown in short-date
                ' form. The columns are lined up with fixed runs of spaces and each row ends with
                ' vbCr.
                mdiMain.lblTransaction.Text &= FormatDateTime(CDate(dsSearch.Tables(0).Rows(i)("Date").ToString), DateFormat.ShortDate) & "   " & dsSearch.Tables(0).Rows(i)("Grandtotal").ToString & _
                    "             " & dsSearch.Tables(0).Rows(i)("Balance").ToString & vbCr
            Next
            mdiMain.lblTransaction.Text = line & mdiMain.lblTransaction.Text
        End If
    End Sub

    ''' <summary>
    ''' Opens the name panel and fills lstName with each distinct customer name in SalesInformation,
    ''' showing progress on the main window's bar.
    ''' </summary>
    Private Sub btnNameSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNameSearch.Click
        pnlName.Visible = True : pnlName.Enabled = True : cboTransaction.Enabled = True
        pnlName.BringToFront()
        Dim dsSearch As DataSet
        Dim daSearch As New OleDbDataAdapter("SELECT DISTINCT [Name]" & " " & _
                "From SalesInformation", con)
        Dim i, c As Integer
        dsSearch = New DataSet()
        daSearch.Fill(dsSearch, "SalesInformation")
        ' c is the last row index, so it is -1 when the table is empty. The loop then does not run
        ' and the bar's Maximum becomes 0.
        c = dsSearch.Tables("SalesInformation").Rows.Count - 1
        lstName.Items.Clear()
        'Start Progress Bar
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        ' Maximum equals the row count, so one PerformStep per row fills the bar, as long as its
        ' Step is 1.
        mdiMain.PBLoad.Maximum = c + 1
        For i = 0 To c
            lstName.Items.Add(dsSearch.Tables("SalesInformation").Rows(i).ItemArray.GetValue(0).ToString & "")
            mdiMain.PBLoad.PerformStep()
        Next i
        ' The first name is selected so that pressing Enter at once in lstName_KeyDown has a
        ' SelectedItem to read.
        If lstName.Items.Count > 0 Then lstName.SelectedIndex = 0
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    Private Sub txtCash_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCash.KeyUp, txtCC.KeyUp
        ' Val reads the leading number of each box and gives 0 for blank or non-numeric text. For
        ' example, Paid 500, Cash 300 and CC 150 give 50. Both payment boxes share this handler,
        ' so the result updates after a key in either one.
        txtReturn.Text = Val(txtPaid.Text) - (Val(txtCash.Text) + Val(txtCC.Text))
    End Sub

    ''' <summary>
    ''' Enter loads cboTransaction with the chosen customer's invoice numbers, newest date first,
    ''' and then hides the name panel.
    ''' </summary>
    Private Sub lstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstName.KeyDown
        If e.KeyData = Keys.Enter Then
            FillCombo(cboTransaction, "SELECT [InvoiceNo] FROM SalesInformation WHERE Name='" & Replace(lstName.SelectedItem.ToString, "'", "''") & "' ORDER BY Date Desc", "SalesInformation", 0)
            pnlName.Visible = False
        End If
    End Sub

    Private Sub btnPrint2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint2.Click
        ' The printer for this button comes from the InvoicePrinter2 column of the company record.
        InvPrinter = GetColumnData("InvoicePrinter2", "CompanyName", "CompanyID=" & strCompanyID & "")
        ' The flag is set just before the test, so the report-file path runs here. It is set back
        ' to False at the end of the handler.
        PrintViaLaser = True
        If PrintViaLaser = True Then
            Dim SaleFile As String = GetColumnData("SaleFile", "CompanyName", "CompanyID=" & strCompanyID & "")
            ' Without a report file name nothing is printed; the user is told to choose one.
            If SaleFile = "" Then
                MsgBox("SELECT PROPER FILE FOR PRINTING INVOICE.") : Exit Sub
            End If
            ' InvoiceReport runs before the viewer opens the InvoiceReport query, so whatever it
            ' prepares is in place first.
            InvoiceReport()
            ReportView("SELECT * FROM InvoiceReport", "InvoiceReport", SaleFile)
        Else
            FixSizeBill = CInt(GetColumnData("FixSizeBill", "CompanySetup", "CompanyID=" & strCompanyID & ""))
            PrintReport()
        End If
        PrintViaLaser = False
    End Sub

    ''' <summary>
    ''' Runs on every change to the scan box, so each assignment to txtScan.Text elsewhere in this
    ''' form runs this logic at once.
    ''' </summary>
    Private Sub txtScan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScan.TextChanged
        ' Whitespace-only input is cleared and ignored.
        If Trim(txtScan.Text) = "" Then
            txtScan.Text = "" : Exit Sub
        End If
        ' When the add button still shows "&Add", Add is called first, so a scanned item begins a
        ' new entry.
        If cmdAdd.Text = "&Add" Then Add()
        ' "0" means no product found. Later steps compare against it, so the shared ID and serial
        ' are reset before each lookup.
        strProductID = "0"
        strSerialNo = ""
        ' In product-search mode the text is a search term, not a code. The list is rebuilt and
        ' the handler exits before any scan lookup.
        If chkProduct.Checked Then
            lstProduct.Visible = True

            With lstProduct
                'SETUP HEADER.
                .Clear()
                .View = View.Details
                .FullRowSelect = True
                .GridLines = True
                .Columns.Add("ProductID", 50, HorizontalAlignment.Center)
                .Columns.Add("Product", 300, HorizontalAlignment.Center)
                .Columns.Add("Quantity", 50, HorizontalAlignment.Center)
            End With

            ''LOAD FROM DATATABLE
            Dim drFilter() As DataRow
            Dim strFilter As String = Replace(txtScan.Text, "'", "''")

            ' Each of the seven columns is matched as a prefix with "LIKE 'text%'". For example,
            ' "Sh" matches a Brand or Shade that starts with Sh. Quotes are doubled because the
            ' filter is a literal string.
            drFilter = dtProd.Select("MainCategory Like '" & strFilter & "%' OR Category Like '" & strFilter & "%' OR Brand Like '" & strFilter & "%' OR Description Like '" & strFilter & "%' OR sSize Like '" & strFilter & "%' OR Stylecode Like '" & strFilter & "%' OR Shade Like '" & strFilter & "%'")
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = drFilter.Count
            Dim obj As New List(Of ListViewItem)
            For i As Integer = 0 To drFilter.Count - 1
                Dim lvi As New ListViewItem
                ' Rows without a ProductID are skipped before PerformStep, so the bar may stop
                ' short of its Maximum.
                If drFilter(i)("ProductID").ToString() = "" Then Continue For
                lvi.Text = drFilter(i)("ProductID").ToString
                ' The seven describing fields are joined with spaces into one Product column.
                lvi.SubItems.Add(drFilter(i)("MainCategory").ToString & " " & _
                                    drFilter(i)("Category").ToString & " " & _
                                    drFilter(i)("Brand").ToString & " " & _
                                    drFilter(i)("Description").ToString & " " & _
                                    drFilter(i)("sSize").ToString & " " & _
                                    drFilter(i)("StyleCode").ToString & " " & _
                                    drFilter(i)("Shade").ToString)
                lvi.SubItems.Add(drFilter(i)("Quantity").ToString)
                obj.Add(lvi)
                mdiMain.PBLoad.PerformStep()
            Next
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
            ' All items are added in one AddRange call after the loop, not one at a time.
            lstProduct.Items.AddRange(obj.ToArray())
            Exit Sub
        Else
            If SerialnEAN = True Then
                If blnBatchwise Then
                    strProductID = GetColumnData("ProductID", "ProductPriceList", "Trim(Barcode) ='" & Replace(txtScan.Text, "'", "''") & "'")
                    If strProductID <> "0" Then
                        Dim str() As String = txtScan.Text.Split("-")
                        If UBound(str) <> 0 Then

                        End If
                    End If
                End If

                ' In serial-number mode the ProductID comes from the price list by trimmed
                ' barcode. Otherwise the cached dtBarcode table is searched.
                If UseSerialNo = True Then
                    strProductID = GetColumnData("ProductID", "ProductPriceList", "Trim(Barcode) ='" & Replace(txtScan.Text, "'", "''") & "'")
                Else
                    ' The text is tried first as a barcode and then as a ProductID. If neither
                    ' matches, the handler exits with strProductID still "0".
                    Dim dr() As DataRow = dtBarcode.Select("Barcode ='" & Replace(txtScan.Text, "'", "''") & "'")
                    If dr.Count <> 0 Then
                        strProductID = dr(0)("ProductID").ToString
                    Else
                        dr = dtBarcode.Select("ProductID ='" & Replace(txtScan.Text, "'", "''") & "'")
                        If dr.Count <> 0 Then
                            strProductID = dr(0)("ProductID").ToString
                        Else
                            Exit Sub
                        End If
                    End If

                End If
                If strProductID <> "0" Then
                    ' This fills the price list with the distinct ShopSale values for the scanned
                    ' barcode.
                    FillCombo(cboMRP, "SELECT DISTINCT ShopSale FROM ProductPriceList WHERE Barcode ='" & Replace(txtScan.Text, "'", "''") & "'", "ProductPriceList", 0)
                    If cboMRP.Items.Count = 0 Then
                        cboMRP.Items.Clear()
                    End If
                    'Fix Sale Price
                    Dim da As New OleDb.OleDbDataAdapter("SELECT DISTINCT ShopSale FROM ProductPriceList WHERE ProductID =?", con)
                    ' This second query treats the scanned text itself as a ProductID. Its prices
                    ' are added to those already loaded from the barcode.
                    da.SelectCommand.Parameters.AddWithValue("@ProductID", txtScan.Text)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    Dim strMRPArray As String() = (From d In dt Select s = d(0).ToString).ToArray()
                    cboMRP.Items.AddRange(strMRPArray)
                    ' The first price is preselected. With exactly one price the record is shown
                    ' at once; with more, the user has to pick from cboMRP.
                    If cboMRP.Items.Count > 0 Then cboMRP.SelectedIndex = 0
                    If cboMRP.Items.Count = 1 Then
                        DisplayScanRecord()
                    End If
                    ' Once a product is found, the serial and IMEI handling below is skipped.
                    Exit Sub
                End If
            End If
            ' Reached when barcode mode is off or no product was found. A serial code is handled
            ' only once it reaches ten characters.
            If UseSerialNo Then
                If txtScan.Text.Length = 10 Then
                    'check exist or not
                    For i As Integer = 0 To dgvDetails.RowCount - 1
                        ' If the code is already in column 1 of the details grid, the handler
                        ' beeps twice and clears the scan box, so the same serial cannot be added
                        ' twice.
                        If dgvDetails.Item(1, i).Value = Trim(txtScan.Text) Then
                            Beep() : Beep() : txtScan.Text = "" : Exit Sub
                        End If
                    Next
                    ' The first six characters must be a ProductID that exists in ProductMaster.
                    ' For example, "1234560007" splits into product "123456" and serial "0007".
                    If CDbl(GetColumnData("COUNT(*)", "ProductMaster", "ProductID='" & Replace(txtScan.Text.Substring(0, 6), "'", "''") & "'")) = 0 Then
                    Else
                        strProductID = txtScan.Text.Substring(0, 6)
                        strSerialNo = txtScan.Text.Substring(6, 4)
                        DisplayScanRecord()
                        ' The scan box is cleared after the record is shown, ready for the next
                        ' scan.
                        txtScan.Text = ""
                    End If
                End If
            Else    'EAN based
            End If
            If UseIMEI Then
                ' The scan is matched against either trimmed IMEI column. The reply is split on
                ' "~" into ProductID and SerialNo.
                Dim str() As String = GetColumnDataMulti("ProductID,SerialNo", "StockSerialNo", "Trim(IMEI1) ='" & Replace(txtScan.Text, "'", "''") & "' OR Trim(IMEI2) ='" & Replace(txtScan.Text, "'", "''") & "'").Split("~")
                If UBound(str) <> 0 Then
                    strProductID = str(0)
                    strSerialNo = str(1)
                End If

                If strProductID <> "0" Then
                    FillCombo(cboMRP, "SELECT DISTINCT ShopSale FROM ProductPriceList WHERE ProductID ='" & Replace(strProductID, "'", "''") & "'", "ProductMaster", 0)
                    ' As with barcodes, DisplayScanRecord runs on its own only when exactly one
                    ' price is listed.
                    If cboMRP.Items.Count = 1 Then
                        DisplayScanRecord()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub chkInvoiceNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInvoiceNo.CheckedChanged
        checkInvoice()
    End Sub

    ''' <summary>
    ''' When checked, fills the invoice box with the value GetID returns, padded to six digits: 42
    ''' becomes "000042". When unchecked, it empties the box.
    ''' </summary>
    Private Sub checkInvoice()
        If chkInvoiceNo.Checked Then
            txtInvoiceNo.Text = Format(GetID("SalesInformation", "Invoice", ""), "000000")
        Else
            txtInvoiceNo.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The column read depends on what filled the list. In return mode, column 2 is ProductID
    ''' joined to SerialNo from dtpTo_ValueChanged. In search mode, column 0 is the ProductID.
    ''' </summary>
    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        If e.KeyCode = Keys.Enter Then
            If chkReturn.Checked = True Then
                ' Writing to txtScan.Text runs txtScan_TextChanged straight away, which resolves
                ' the code as if it had been scanned.
                If UseSerialNo = True Or UseIMEI = True Then
                    'SERIAL NO
                    txtScan.Text = lstProduct.SelectedItems.Item(0).SubItems(2).Text
                Else
                    ' The seven fields come back in the order of the SELECT list, so str(0) to
                    ' str(6) line up with the conditions in the price query below. Prices are then
                    ' listed for every product that shares all seven fields.
                    Dim str() As String = GetColumnDataMulti("MainCategory,Category,Brand,Description,StyleCode,sSize,Shade", "ProductMaster", "ProductID='" & Replace(lstProduct.SelectedItems.Item(0).SubItems(2).Text, "'", "''") & "'").Split("~")
                    txtScan.Text = lstProduct.SelectedItems.Item(0).SubItems(2).Text
                    FillCombo(cboMRP, "SELECT ShopSale FROM ProductPriceList,ProductMaster WHERE ProductPriceList.ProductID=ProductMaster.ProductID AND MainCategory='" & Replace(str(0), "'", "''") & "' AND Category='" & Replace(str(1), "'", "''") & "' AND Brand='" & Replace(str(2), "'", "''") & "' AND Description='" & Replace(str(3), "'", "''") & "' AND StyleCode='" & Replace(str(4), "'", "''") & "' AND sSize='" & Replace(str(5), "'", "''") & "' AND Shade='" & Replace(str(6), "'", "''") & "'", "ProductPriceList", 0)
                    cboMRP.Focus()
                End If
            Else
                ' Serialised products open the serial list for the chosen ProductID. Other
                ' products go straight to choosing a price.
                If UseSerialNo = True Or UseIMEI = True Then
                    lstSerial.Visible = True
                    LoadSerialFromProductList(lstProduct.SelectedItems.Item(0).SubItems(0).Text)
                Else
                    Dim str() As String = GetColumnDataMulti("MainCategory,Category,Brand,Description,StyleCode,sSize,Shade", "ProductMaster", "ProductID='" & Replace(lstProduct.SelectedItems.Item(0).SubItems(0).Text, "'", "''") & "'").Split("~")
                    txtScan.Text = lstProduct.SelectedItems.Item(0).SubItems(0).Text
                    FillCombo(cboMRP, "SELECT ShopSale FROM ProductPriceList,ProductMaster WHERE ProductPriceList.ProductID=ProductMaster.ProductID AND MainCategory='" & Replace(str(0), "'", "''") & "' AND Category='" & Replace(str(1), "'", "''") & "' AND Brand='" & Replace(str(2), "'", "''") & "' AND Description='" & Replace(str(3), "'", "''") & "' AND StyleCode='" & Replace(str(4), "'", "''") & "' AND sSize='" & Replace(str(5), "'", "''") & "' AND Shade='" & Replace(str(6), "'", "''") & "'", "ProductPriceList", 0)
                    lstProduct.Visible = False
                    cboMRP.Focus()
                End If
            End If
        ElseIf e.KeyData = Keys.Escape Then
            lstProduct.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Fills lstSerial with the serial number and both IMEI values of each stock row for the given
    ''' ProductID.
    ''' </summary>
    Private Sub LoadSerialFromProductList(ByVal ProductID As String)
        With lstSerial
            'SETUP HEADER.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("S.No", 40, HorizontalAlignment.Left)
            .Columns.Add("IMEI1", 150, HorizontalAlignment.Left)
            .Columns.Add("IMEI2", 150, HorizontalAlignment.Left)

        End With

        Dim dsSearch As DataSet
        Dim daSearch As New OleDbDataAdapter("SELECT SerialNo,IMEI1,IMEI2" & " " & _
                "FROM StockSerialNo WHERE ProductID=?", con)
        daSearch.SelectCommand.Parameters.AddWithValue("@ProductID", ProductID)

        dsSearch = New DataSet()
        daSearch.Fill(dsSearch)

        If dsSearch.Tables(0).Rows.Count = 0 Then
            Exit Sub
        Else
            'START PROGRESS BAR
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = dsSearch.Tables(0).Rows.Count

            Dim obj As New List(Of ListViewItem)

            For i As Integer = 0 To dsSearch.Tables(0).Rows.Count - 1
                Dim lvi As New ListViewItem
                lvi.Text = dsSearch.Tables(0).Rows(i)("SerialNo").ToString
                lvi.SubItems.Add(dsSearch.Tables(0).Rows(i)("IMEI1").ToString)
                lvi.SubItems.Add(dsSearch.Tables(0).Rows(i)("IMEI2").ToString)

                obj.Add(lvi)
                mdiMain.PBLoad.PerformStep()
            Next
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
            ' The rows are added in one batch after the progress bar is hidden.
            lstSerial.Items.AddRange(obj.ToArray())
        End If

    End Sub

    ''' <summary>
    ''' One handler serves the original, duplicate and triplicate buttons. Only the report title
    ''' differs, chosen by the sender's name.
    ''' </summary>
    Private Sub btnOriginalCopy_Click(sender As System.Object, e As System.EventArgs) Handles btnOriginalCopy.Click, btnDuplicateCopy.Click, btnTriplicateCopy.Click
        Dim SaleFile As String = GetColumnData("SaleFile", "CompanyName", "CompanyID=" & strCompanyID & "")
        If SaleFile = "" Then
            MsgBox("SELECT PROPER FILE FOR PRINTING INVOICE.") : Exit Sub
        End If
        InvoiceReport()

        ' sender is an Object here, so .name is resolved at run time. A button with any other name
        ' leaves ReportTitle as it was.
        If sender.name = "btnOriginalCopy" Then
            ReportTitle = GetColumnData("OriginalReportTitle", "CompanySetup", "CompanyID=" & strCompanyID & "")
        ElseIf sender.name = "btnDuplicateCopy" Then
            ReportTitle = GetColumnData("DupReportTitle", "CompanySetup", "CompanyID=" & strCompanyID & "")
        ElseIf sender.name = "btnTriplicateCopy" Then
            ReportTitle = GetColumnData("TripReportTitle", "CompanySetup", "CompanyID=" & strCompanyID & "")
        End If

        ReportView("SELECT * FROM InvoiceReport", "InvoiceReport", SaleFile)
        ' The copy panel is hidden only after a report opens. When no report file is set, the
        ' early exit leaves it showing.
        pnlDuplicateTriplicate.Visible = False
    End Sub
    Private Sub cntrl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboMRP.KeyPress, txtCC.KeyPress, txtPaid.KeyPress, txtCash.KeyPress, txtDiscount.KeyPress, txtTax.KeyPress, txtDiscountPer.KeyPress, txtOther.KeyPress, txtReturn.KeyPress
        ' Keys that ValidateInput rejects in mode "N" are replaced with Chr(0) so the typed
        ' character does not reach the box. The same check covers every amount box listed in
        ' Handles.
        If ValidateInput("N", e.KeyChar) = False Then e.KeyChar = Chr(0)
    End Sub
    Private Sub chkProduct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProduct.CheckedChanged
        ' The return search panel appears only when return mode and product mode are both on.
        ' Turning either one off hides the list and the panel.
        If chkReturn.Checked = True And chkProduct.Checked = True Then
            lstProduct.Visible = True
            pnlReturnSearch.Visible = True
            ' dtpFrom is set before dtpTo because setting dtpTo fires dtpTo_ValueChanged, which
            ' queries with both dates. If dtpTo already holds today, ValueChanged does not fire,
            ' so the list is loaded directly.
            dtpFrom.Value = Date.Today().AddMonths(-6)
            If dtpTo.Value = Date.Today() Then
                dtpTo_ValueChanged(dtpTo, EventArgs.Empty)
            Else
                dtpTo.Value = Date.Today()
            End If
        Else
            lstProduct.Visible = False
            pnlReturnSearch.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Lists sale lines with negative quantity dated from dtpFrom to dtpTo, limited to invoices
    ''' that have a StockSerialNo row with Flag 1.
    ''' </summary>
    Private Sub dtpTo_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpTo.ValueChanged
        lstProduct.Visible = True
        With lstProduct
            'SETUP HEADER.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("InvoiceNo", 50, HorizontalAlignment.Center)
            .Columns.Add("Date", 80, HorizontalAlignment.Center)
            .Columns.Add("ProductID", 50, HorizontalAlignment.Center)
            .Columns.Add("Product", 300, HorizontalAlignment.Left)
            .Columns.Add("Quantity", 50, HorizontalAlignment.Center)
            .Columns.Add("Rate", 50, HorizontalAlignment.Center)
        End With


        Dim dsSearch As DataSet
        ' ProductID+SerialNo joins the two into one code. For example, "123456" and "0007" give
        ' "1234560007", the ten-character form txtScan_TextChanged splits again. The escaped
        ' slashes in "MM\/dd\/yyyy" keep "/" whatever the culture's date separator, as Access
        ' #date# literals need.
        Dim daSearch As New OleDbDataAdapter("SELECT SalesDetail.InvoiceNo,[Date],ProductID+SerialNo," & _
        "Particulars,Quantity,ShopSale" & " " & _
                "FROM SalesDetail,SalesInformation WHERE SalesDetail.InvoiceNo=SalesInformation.InvoiceNo " & _
                "AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND Quantity < 0 AND SalesDetail.InvoiceNo IN (SELECT InvoiceNo FROM StockSerialNo WHERE Flag=1)", con)

        dsSearch = New DataSet()
        daSearch.Fill(dsSearch)

        ' With no rows the list keeps only its new header and lblReturnQty keeps its old value.
        If dsSearch.Tables(0).Rows.Count = 0 Then
            Exit Sub
        Else
            'START PROGRESS BAR
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = dsSearch.Tables(0).Rows.Count

            ' The label shows the number of return lines found, not a sum of quantities.
            lblReturnQty.Text = dsSearch.Tables(0).Rows.Count

            Dim obj As New List(Of ListViewItem)

            For i As Integer = 0 To dsSearch.Tables(0).Rows.Count - 1
                Dim lvi As New ListViewItem
                lvi.Text = dsSearch.Tables(0).Rows(i)(0).ToString
                lvi.SubItems.Add(dsSearch.Tables(0).Rows(i)(1).ToString)
                lvi.SubItems.Add(dsSearch.Tables(0).Rows(i)(2).ToString)
                lvi.SubItems.Add(dsSearch.Tables(0).Rows(i)(3).ToString)
                lvi.SubItems.Add(dsSearch.Tables(0).Rows(i)(4).ToString)
                lvi.SubItems.Add(dsSearch.Tables(0).Rows(i)(5).ToString)
                obj.Add(lvi)
                mdiMain.PBLoad.PerformStep()
            Next

            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
            lstProduct.Items.AddRange(obj.ToArray())
        End If
    End Sub

    ''' <summary>
    ''' Turns the chosen serial row into a scan. chkProduct is unchecked first, so when txtScan
    ''' changes its handler takes the scan branch and not the product search.
    ''' </summary>
    Private Sub lstSerial_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstSerial.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Unchecking hides lstProduct through chkProduct_CheckedChanged, but its selected item
            ' can still be read on the next line.
            chkProduct.Checked = False
            Dim mainProductID As String = lstProduct.SelectedItems.Item(0).SubItems(0).Text
            Dim strSerialNo As String = lstSerial.SelectedItems.Item(0).SubItems(0).Text
            Dim strIMEI1 As String = lstSerial.SelectedItems.Item(0).SubItems(1).Text
            Dim strIMEI2 As String = lstSerial.SelectedItems.Item(0).SubItems(2).Text
            If UseSerialNo Then
                ' ProductID followed by SerialNo gives the ten-character serial form, when the ID
                ' has six characters and the serial four.
                txtScan.Text = mainProductID & strSerialNo
            ElseIf UseIMEI Then
                ' IMEI1 is used when present; otherwise IMEI2 is used.
                If strIMEI1 <> "" Then
                    txtScan.Text = strIMEI1
                Else
                    txtScan.Text = strIMEI2
                End If
                ' The prices for the IMEI product are listed by its seven describing fields, in
                ' the same order as the SELECT list.
                Dim str() As String = GetColumnDataMulti("MainCategory,Category,Brand,Description,StyleCode,sSize,Shade", "ProductMaster", "ProductID='" & Replace(lstProduct.SelectedItems.Item(0).SubItems(0).Text, "'", "''") & "'").Split("~")
                FillCombo(cboMRP, "SELECT ShopSale FROM ProductPriceList,ProductMaster WHERE ProductPriceList.ProductID=ProductMaster.ProductID AND MainCategory='" & Replace(str(0), "'", "''") & "' AND Category='" & Replace(str(1), "'", "''") & "' AND Brand='" & Replace(str(2), "'", "''") & "' AND Description='" & Replace(str(3), "'", "''") & "' AND StyleCode='" & Replace(str(4), "'", "''") & "' AND sSize='" & Replace(str(5), "'", "''") & "' AND Shade='" & Replace(str(6), "'", "''") & "'", "ProductPriceList", 0)
                cboMRP.Focus()
            Else
                Dim str() As String = GetColumnDataMulti("MainCategory,Category,Brand,Description,StyleCode,sSize,Shade", "ProductMaster", "ProductID='" & Replace(lstProduct.SelectedItems.Item(0).SubItems(0).Text, "'", "''") & "'").Split("~")
                FillCombo(cboMRP, "SELECT ShopSale FROM ProductPriceList,ProductMaster WHERE ProductPriceList.ProductID=ProductMaster.ProductID AND MainCategory='" & Replace(str(0), "'", "''") & "' AND Category='" & Replace(str(1), "'", "''") & "' AND Brand='" & Replace(str(2), "'", "''") & "' AND Description='" & Replace(str(3), "'", "''") & "' AND StyleCode='" & Replace(str(4), "'", "''") & "' AND sSize='" & Replace(str(5), "'", "''") & "' AND Shade='" & Replace(str(6), "'", "''") & "'", "ProductPriceList", 0)
                cboMRP.Focus()
            End If
            lstProduct.Visible = False
            lstSerial.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the contact fields from ContactBook for the current name and the chosen phone. The
    ''' positional parameters must be added in the order of the ? marks.
    ''' </summary>
    Private Sub cboPhone_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboPhone.SelectedIndexChanged
        Dim cmd As New OleDbCommand("SELECT [Address],EmailID,DOB,Anniversary,CouponNo FROM ContactBook WHERE ClientName=? AND PhoneNo=?", con)
        cmd.Parameters.AddWithValue("@ClientName", txtName.Text)
        cmd.Parameters.AddWithValue("@PhoneNo", cboPhone.Text)
        Dim dr As OleDbDataReader
        ' ExecuteReader needs con to be open already, since this method neither opens nor closes
        ' it.
        dr = cmd.ExecuteReader()
        If dr.HasRows = True Then
            ' Each matching row overwrites the boxes, so the last row read wins. With no match,
            ' the boxes keep their earlier text.
            Do While dr.Read
                txtAddress.Text = dr(0).ToString
                txtEmail.Text = dr(1).ToString
                txtDOB.Text = dr(2).ToString
                txtAnn.Text = dr(3).ToString
                txtMemNo.Text = dr(4).ToString
            Loop
        End If
        dr.Close() : cmd.Dispose()
    End Sub
End Class
