' The sale, purchase and stock reports (views and prints), File > Database Design deleting a wrong sale and the
' cash drawer's lists, each opened from its menu label after the seeded user logs in.
Public Class ReportTests
    Implements IDisposable

    ''' <summary>
    ''' Each test logs in on a fresh database and opens its report form from one of this window's
    ''' menu labels; Dispose closes the window again.
    ''' </summary>
    Private ReadOnly main As mdiMain

    Public Sub New()
        FreshDatabase()
        main = LogIn()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub SaleReportListsTheTaxViewAndPrintsTheCashTransactions()
        ' The tax names stored with the sale line, "CGST 2.5%" and "SGST 2.5%", become the names
        ' of the tax view's columns, as the assertion that reads them back shows.
        SaveDetails("SalesInformation", "wInvoiceNo,dDate,wTime,wName,cGrandtotal,cPaid", "002201~" & Today & "~10:30~RAVI~1050~1050")
        SaveDetails("SalesDetail", "wInvoiceNo,iSrNo,wProductID,cQuantity,cAmount,wTaxPer,cTax,wSGSTPer,cSGST", "002201~1~P1~2~1050~CGST 2.5%~25~SGST 2.5%~25")
        Dim f As frmReportSale = Opened(Of frmReportSale)(main.lblReportSale)
        f.rbTax.Checked = True
        Answered(Sub() Click(f.cmdView))
        Assert.Equal("002201", f.dgvReports(0, 0).Value)
        ' Val turns each cell into a number, so the check holds whether the grid stores the tax as
        ' text or as a number.
        Assert.Equal({25, 25}, {Val(f.dgvReports("CGST 2.5%", 0).Value), Val(f.dgvReports("SGST 2.5%", 0).Value)})
        ' lblV1 carries the sale's grand total of 1050.
        Assert.Equal("1050", f.lblV1.Text)

        f.rbCashTransaction.Checked = True
        Answered(Sub() Click(f.cmdView))
        ' The printed receipt for invoice 002201 must carry its 1050 total; the main window has to
        ' stay open after printing.
        Assert.Contains("1050", Printed(Sub() Click(f.btnPrintReciept), "002201"))
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Public Sub PurchaseReportListsVendorStockAndReturnsAndPrints()
        ' The seeded purchase is 10 units at 200 for a total of 2000, ProductMaster leaves 7 of
        ' them in stock, and the purchase return takes back 3.
        SaveDetails("PurchaseInformation", "iTransaction,wName,wBillNo,dDate,cGrandtotal", "1~RIVERSIDE~B1~" & Today & "~2000")
        SaveDetails("PurchaseDetail", "iTransaction,wName,wBillNo,wProductID,cQuantity,cPurRate,cAmount", "1~RIVERSIDE~B1~P1~10~200~2000")
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,wShade,wStyleCode,wDescription,wBarcode,cQuantity", "P1~SHIRT~ACE~BLUE~S1~COTTON~8901~7")
        SaveDetails("ProductPriceList", "wProductID,wBarcode,cPurRate", "P1~8901~200")
        SaveDetails("PurchaseReturn", "iPRNo,wPRName,dPRDate,wPRTime,cGrandtotal", "1~RIVERSIDE~" & Today & "~10:30~600")
        SaveDetails("PurchaseReturnDetail", "iPRNo,wProductID,cQuantity", "1~P1~3")
        Dim f As frmReportPurchase = Opened(Of frmReportPurchase)(main.lblReportPurchase)
        f.cboName.Text = "RIVERSIDE"
        f.rbStock.Checked = True
        Answered(Sub() Click(f.cmdView))
        ' Particulars joins category, brand, shade, style code, description and barcode, separated
        ' by spaces.
        Assert.Equal("SHIRT ACE BLUE S1 COTTON 8901", f.dgvReports("Particulars", 0).Value)
        ' The stock view sets the 10 units bought beside the 7 still in stock.
        Assert.Equal({10, 7}, {Val(f.dgvReports("Quantity", 0).Value), Val(f.dgvReports("BalanceQty", 0).Value)})

        f.rbReturn.Checked = True
        ' The return view must find the 3-unit return both for the one vendor and for ALL vendors.
        For Each name As String In {"RIVERSIDE", "ALL"}
            f.cboName.Text = name
            Answered(Sub() Click(f.cmdView))
            Assert.Equal(3, Val(f.dgvReports("Quantity", 0).Value))
        Next
        f.cboName.Text = "RIVERSIDE"
        f.rbSale.Checked = True
        Answered(Sub() Click(f.cmdView))
        ' For this vendor the purchase view totals 2000 in lblV1 and 10 units in lblV2.
        Assert.Equal({"2000", "10"}, {f.lblV1.Text, f.lblV2.Text})

        Answered(Sub() Click(f.btnPrintReciept))
        ' Printing from the purchase report must not raise any message.
        Assert.Empty(Messages)
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Public Sub StockReportGroupsCurrentStockFirstAndAfterAnotherView()
        SaveDetails("ProductMaster", "wProductID,wCategory,cQuantity", "P1~SHIRT~4")
        SaveDetails("ProductMaster", "wProductID,wCategory,cQuantity", "P2~SHIRT~2")
        SaveDetails("ProductMaster", "wProductID,wCategory,cQuantity", "P3~JEANS~-1")
        SaveDetails("ProductPriceList", "wProductID,cPurRate", "P1~100")
        SaveDetails("ProductPriceList", "wProductID,cPurRate", "P2~50")
        Dim f As frmReportStock = Opened(Of frmReportStock)(main.lblReportStock)
        ' Each grid row becomes "first cell=second cell", and the rows are joined with spaces, so
        ' the whole grouping can be checked in one string.
        Dim groups As Func(Of String) = Function() String.Join(" ", f.dgvReports.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & "=" & r.Cells(1).Value))
        f.chkCategory.Checked = True
        f.rbCurrent.Checked = True
        Answered(Sub() Click(f.cmdView))
        f.dgvReports.Refresh()
        ' Grouped by category, SHIRT is 4 + 2 = 6 and JEANS is −1; the trailing "=" is a last row
        ' whose first two cells are empty.
        Assert.Equal("SHIRT=6 JEANS=-1 =", groups())
        ' The first group's value is 4 × 100 + 2 × 50 = 500, using each product's purchase rate.
        Assert.Equal(500, Val(f.dgvReports(2, 0).Value))

        f.rbQty0.Checked = True
        Answered(Sub() Click(f.cmdView))
        ' The zero-quantity view puts P3, whose stock is −1, in its first row.
        Assert.Equal("P3", f.dgvReports("ProductID", 0).Value)
        f.rbCurrent.Checked = True
        Answered(Sub() Click(f.cmdView))
        f.dgvReports.Refresh()
        ' Going back to the current-stock view after another view has been shown must give the
        ' same grouping again.
        Assert.Equal("SHIRT=6 JEANS=-1 =", groups())
    End Sub

    <Fact>
    Public Sub DatabaseDesignDeletingAWrongSaleKeepsEachInvoicesLines()
        For Each sale As String In {"000001~1000", "000002~1750", "000003~2750"}
            SaveDetails("SalesInformation", "wInvoiceNo,dDate,cGrandtotal", Split(sale, "~")(0) & "~" & Today & "~" & Split(sale, "~")(1))
            ' Replacing every "~" with "~1~" turns "000001~1000" into "000001~1~1000", which gives
            ' each invoice one line with serial number 1 and an amount equal to its grand total.
            SaveDetails("SalesDetail", "wInvoiceNo,iSrNo,cAmount", sale.Replace("~", "~1~"))
        Next
        Dim f As frmDelete = Opened(Of frmDelete)(main.lblDatabaseDesign)
        f.rbSale.Checked = True
        f.rbWrong.Checked = True
        Answered(Sub() Click(f.cmdView))
        ' Once the first invoice is ticked and OK is pressed, invoice 000001 takes the total and
        ' lines that belonged to 000002, and 000002 takes those of 000003. A header and its lines
        ' move together, and 000003 is left with no lines.
        f.dgvReports.Rows(0).Cells("gCheck").Value = True
        Answered(Sub() Click(f.btnOk))
        Assert.Equal("1750~1750", GetColumnDataMulti("Grandtotal,(SELECT SUM(Amount) FROM SalesDetail WHERE InvoiceNo='000001')", "SalesInformation", "InvoiceNo='000001'"))
        Assert.Equal("2750~2750", GetColumnDataMulti("Grandtotal,(SELECT SUM(Amount) FROM SalesDetail WHERE InvoiceNo='000002')", "SalesInformation", "InvoiceNo='000002'"))
        Assert.Equal("0", GetColumnData("COUNT(*)", "SalesDetail", "InvoiceNo='000003'"))
    End Sub

    <Fact>
    Public Sub CashDrawerListsTheOpeningBalanceAndItsDatewiseSummary()
        Dim f As frmCashVoucher = Opened(Of frmCashVoucher)(main.lblCashVoucher)
        Assert.True(f.lstProduct.Visible)
        ' The opening balance's text is in the list's sixth column, at sub-item index 5.
        Assert.Equal("OPENING BALANCE", f.lstProduct.Items(0).SubItems(5).Text)
        Click(f.btnDatewise)
        Assert.Equal({"Account", "Amount", "CashIn"}, f.lstProduct.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
        ' The datewise summary shows the opening balance as 500 cashed in, although nothing in
        ' this test seeds that amount.
        Assert.Equal({"OPENING BALANCE", "500", "YES"}, f.lstProduct.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
    End Sub

    <Fact>
    Public Sub CashDrawerDeleteKeyLeavesTheDatewiseSummaryAlone()
        Dim f As frmCashVoucher = Opened(Of frmCashVoucher)(main.lblCashVoucher)
        Click(f.btnDatewise)
        f.lstProduct.Items(0).Selected = True
        ' The Delete key handler is called by name on the selected summary row; it must show no
        ' prompt and must leave the summary's columns in place.
        Answered(Sub() Handle(f, "lstProduct_KeyDown", New KeyEventArgs(Keys.Delete)))
        Assert.Empty(Messages)
        Assert.Equal("Account", f.lstProduct.Columns(0).Text)
    End Sub
End Class
