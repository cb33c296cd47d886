' The sale window (frmSale, opened from the main window after login): a sale of two products and a free-text line
' scanned, paid and saved; found again, changed in the grid and by scanning, and saved; deleted; and its original,
' duplicate and triplicate copies printed through the report stand-in.
Public Class SaleTests
    Implements IDisposable

    Private ReadOnly main As mdiMain
    ''' <summary>
    ''' Unlike main, this field can be reassigned, because some tests close the sale window and open
    ''' a new one.
    ''' </summary>
    Private f As frmSale

    ''' <summary>SHIRT (10 in stock, 250), TROUSER (4, 400) and CAP (5, 150) bought; the sale window opened.</summary>
    Public Sub New()
        FreshDatabase()
        ' Each array holds a product ID, category, stock quantity and price, and the price is used
        ' as both the shop-sale rate and the MRP.
        For Each p As String() In {({"000001", "SHIRT", "10", "250"}), ({"000002", "TROUSER", "4", "400"}), ({"000003", "CAP", "5", "150"})}
            SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wDescription,cQuantity", p(0) & "~GARMENT~" & p(1) & "~RIVERSIDE~PLAIN~" & p(2))
            SaveDetails("ProductPriceList", "wProductID,cShopSale,cMRP", p(0) & "~" & p(3) & "~" & p(3))
        Next
        ' The products are seeded before login so that the sale window, opened afterwards, can
        ' find them.
        main = LogIn()
        f = Opened(Of frmSale)(main.lblSale)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMain(main)
    End Sub

    ''' <summary>Types the code in the scan box and the price in the price box, and takes it with Enter.</summary>
    Private Sub Scan(ByVal code As String, ByVal price As Integer)
        f.txtScan.Text = code
        f.cboMRP.Text = price
        ' Enter in the price box adds the scanned line. A code that matches no product, such as
        ' "GIFT WRAP", becomes a free-text line with quantity 1 at the typed price.
        Handle(f, "cboMRP_KeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Types the quantity into the first line's Quantity cell, which stays in edit.</summary>
    Private Sub TypeQuantity(ByVal quantity As String)
        f.dgvDetails.CurrentCell = f.dgvDetails("Quantity", 0)
        f.dgvDetails.BeginEdit(True)
        ' The cell is left in edit, so callers end the edit themselves or let the next scan or
        ' payment commit it.
        TypeKeys(f.dgvDetails.EditingControl, quantity)
    End Sub

    ''' <summary>F4, then Enter in the cash box of the payment panel.</summary>
    Private Sub Pay()
        ' F4 opens the payment panel, and Enter in its cash box saves the sale, whose message is
        ' collected through Answered.
        Handle(f, "frmSale_KeyDown", New KeyEventArgs(Keys.F4))
        Answered(Sub() Handle(f, "txtPayCash_KeyUp", New KeyEventArgs(Keys.Enter)))
    End Sub

    ''' <summary>Invoice 000001: SHIRT ×2, TROUSER ×1 and a free-text GIFT WRAP at 20, paid in cash; then found again.</summary>
    Private Sub SaleFound()
        Scan("000001", 250)
        ' Scanning the same product twice raises its line to quantity 2 instead of adding a second
        ' line, so SHIRT is saved as 2 for 500.
        Scan("000001", 250)
        Scan("000002", 400)
        Scan("GIFT WRAP", 20)
        Pay()
        Click(f.btnLoad)
    End Sub

    ''' <summary>Invoice 000001's lines 1 to 4, each "Particulars~Quantity~Amount" ("" where none).</summary>
    Private Function Lines() As String()
        Return Enumerable.Range(1, 4).Select(Function(n) GetColumnDataMulti("Particulars,Quantity,Amount", "SalesDetail", "InvoiceNo='000001' AND SrNo=" & n)).ToArray
    End Function

    <Fact>
    Public Sub SaleTakesItsLinesOffStock()
        SaleFound()
        Assert.Equal({"Transaction Added."}, Messages)
        Assert.Equal({"SHIRT RIVERSIDE PLAIN~2~500", "TROUSER RIVERSIDE PLAIN~1~400", "GIFT WRAP~1~20", ""}, Lines())
        ' Stock falls by what was sold, SHIRT 10 − 2 = 8 and TROUSER 4 − 1 = 3, while the
        ' free-text line touches no stock.
        Assert.Equal({8.0, 3.0}, {Stock("SHIRT"), Stock("TROUSER")})
        ' The sale is also entered in Expenses under the account SALE with a total of 500 + 400 +
        ' 20 = 920.
        Assert.Equal(920, Val(GetColumnData("Amount", "Expenses", "Account='SALE' AND Details='000001'")))
    End Sub

    <Fact>
    Public Sub SaleOpenedAfterPackingNamesTheScannedProduct()
        f.Close()
        Click(main.lblPacking)
        f = Opened(Of frmSale)(main.lblSale)
        Scan("000001", 250)
        Assert.Equal("SHIRT RIVERSIDE PLAIN", f.dgvDetails("Particulars", 0).Value)
    End Sub

    <Fact>
    Public Sub EditedSaleKeepsEachLineAndTakesOnlyTheChangeOffStock()
        SaleFound()
        Click(f.cmdEdit)
        TypeQuantity("3")
        Scan("000002", 400)
        Scan("000003", 150)
        Pay()
        Assert.Equal({"Transaction has been Updated successfully."}, Messages)
        Assert.Equal({"SHIRT RIVERSIDE PLAIN~3~750", "TROUSER RIVERSIDE PLAIN~2~800", "GIFT WRAP~1~20", "CAP RIVERSIDE PLAIN~1~150"}, Lines())
        ' Only the difference leaves stock: SHIRT 8 − 1 = 7, TROUSER 3 − 1 = 2 and CAP 5 − 1 = 4;
        ' the SALE entry becomes 750 + 800 + 20 + 150 = 1720.
        Assert.Equal({7.0, 2.0, 4.0}, {Stock("SHIRT"), Stock("TROUSER"), Stock("CAP")})
        Assert.Equal(1720, Val(GetColumnData("Amount", "Expenses", "Account='SALE' AND Details='000001'")))
    End Sub

    <Fact>
    Public Sub DeletedSaleTakesItsLinesAndReturnsTheirStock()
        SaleFound()
        Answered(Sub() Click(f.cmdDelete))
        Assert.Equal({"really delete Sale?", "Transaction Deleted."}, Messages)
        ' A single query counts the sale headers, the sale lines, the contact-book rows and the
        ' SALE expense rows together, and all four must be zero.
        Assert.Equal("0~0~0~0", GetColumnDataMulti("(SELECT COUNT(*) FROM SalesInformation),(SELECT COUNT(*) FROM SalesDetail),(SELECT COUNT(*) FROM ContactBookDetail),COUNT(*)", "Expenses", "Account='SALE'"))
        Assert.Equal({10.0, 4.0}, {Stock("SHIRT"), Stock("TROUSER")})
    End Sub

    <Fact>
    Public Sub EachCopyPrintsWithItsTitle()
        ' This turns on the three printed copies and laser printing and gives each copy its title;
        ' the next line names the report file used for sales.
        UpdateDetails("CompanySetup", "iDuplicateTriplicate,iPrintViaLaser,wOriginalReportTitle,wDupReportTitle,wTripReportTitle", "1~1~ORIGINAL FOR RECIPIENT~DUPLICATE FOR TRANSPORTER~TRIPLICATE FOR SUPPLIER", "CompanyID=1")
        UpdateDetails("CompanyName", "wSaleFile", "Sale.rpt", "CompanyID=1")
        SaleFound()
        Dim titles As New Dictionary(Of Button, String) From {{f.btnOriginalCopy, "ORIGINAL FOR RECIPIENT"}, {f.btnDuplicateCopy, "DUPLICATE FOR TRANSPORTER"}, {f.btnTriplicateCopy, "TRIPLICATE FOR SUPPLIER"}}
        For Each copy As KeyValuePair(Of Button, String) In titles
            Click(f.cmdPrint)
            ' Each copy is printed by pressing Print and then the copy's button, and its output,
            ' identified by the copy's title, must contain the free-text line.
            Assert.Contains("GIFT WRAP", Printed(Sub() Click(copy.Key), copy.Value))
        Next
    End Sub

    <Fact>
    Public Sub TaxExclusiveLineAddsItsTaxOnTopOfItsValue()
        f.Close()
        UpdateDetails("CompanySetup", "iTaxExclusive", "1", "CompanyID=1")
        UpdateDetails("ProductMaster", "wCGSTPer", "12%", "ProductID='000001'")
        SaveDetails("TaxMaster", "iSrNo,wTaxName,cTaxRate", "1~12%~12")
        f = Opened(Of frmSale)(main.lblSale)
        ' With tax-exclusive pricing, 2 units at 900 are worth 1800, 12% tax on that is 216, and
        ' the line amount becomes 1800 + 216 = 2016.
        Scan("000001", 900)
        TypeQuantity("2")
        f.dgvDetails.EndEdit()
        Pay()
        Assert.Equal("2016~216", GetColumnDataMulti("Amount,Tax", "SalesDetail", "InvoiceNo='000001'"))
    End Sub

    <Fact>
    Public Sub GarmentLineSplitsItsFivePercentTaxIntoCgstAndSgst()
        f.Close()
        UpdateDetails("CompanySetup", "iGarmentTax", "1", "CompanyID=1")
        f = Opened(Of frmSale)(main.lblSale)
        Scan("000001", 1050)
        ' The 5% garment tax on a 1050 unit price works out to 25 CGST and 25 SGST per unit.
        Assert.Equal({25.0, 25.0}, {Val(f.dgvDetails("Tax", 0).Value), Val(f.dgvDetails("gSGST", 0).Value)})
        TypeQuantity("2")
        f.dgvDetails.EndEdit()
        Pay()
        ' For two units the line is 2100, with tax 50 and SGST 50.
        Assert.Equal("2100~50~50", GetColumnDataMulti("Amount,Tax,SGST", "SalesDetail", "InvoiceNo='000001'"))
    End Sub

    <Fact>
    Public Sub PointsAddUpOverEveryPointRule()
        SaveDetails("Coupon", "iCNo,wCType,wName,wMainCategory,wCategory,wBrand,wDescription,iMulti,iMultiPoint,iProdPoint", "1~POINT~ALL~ALL~SHIRT~ALL~ALL~0~0~5")
        ' The first rule gives 5 points for the category SHIRT, and the second rule covers the
        ' brand RIVERSIDE.
        SaveDetails("Coupon", "iCNo,wCType,wName,wMainCategory,wCategory,wBrand,wDescription,iMulti,iMultiPoint,iProdPoint", "2~POINT~ALL~ALL~ALL~RIVERSIDE~ALL~100~1~3")
        Click(f.cmdAdd)
        f.cboType.Text = "POINT"
        Scan("000002", 400)
        ' TROUSER is a RIVERSIDE product but not a SHIRT, so only the brand rule counts, and it
        ' gains 3 points.
        Assert.Equal("3", f.lblPointsGain.Text)
    End Sub

    <Fact>
    Public Sub FreeTextLineIsSavedWithoutTax()
        Scan("GIFT WRAP", 20)
        ' A free-text line carries no tax, both on screen and in the saved line.
        Assert.Equal("0", f.lblTotalTax.Text)
        Pay()
        Assert.Equal("20~0", GetColumnDataMulti("Amount,Tax", "SalesDetail", "InvoiceNo='000001'"))
    End Sub

    <Fact>
    Public Sub EditedSaleKeepsEachFreeTextLine()
        Scan("GIFT WRAP", 20)
        Scan("CARRY BAG", 5)
        Pay()
        Click(f.btnLoad)
        Click(f.cmdEdit)
        ' Saving the edit without changing anything must keep both free-text lines and must not
        ' add any copies of them.
        Pay()
        Assert.Equal({"GIFT WRAP~1~20", "CARRY BAG~1~5", "", ""}, Lines())
        Assert.Equal("2", GetColumnData("COUNT(*)", "SalesDetail", "InvoiceNo='000001'"))
    End Sub

    <Fact>
    Public Sub DeletingOneOfTwoLikeFreeTextLinesKeepsTheOther()
        Scan("GIFT WRAP", 20)
        Scan("GIFT WRAP", 20)
        Pay()
        Click(f.btnLoad)
        Click(f.cmdEdit)
        f.dgvDetails.CurrentCell = f.dgvDetails("Particulars", 1)
        ' The second of two identical GIFT WRAP lines is deleted, and the first one, with the same
        ' text, must remain.
        Answered(Sub() Handle(f, "dgvDetails_KeyDown", New KeyEventArgs(Keys.Delete)))
        Assert.Equal({"GIFT WRAP~1~20", "", "", ""}, Lines())
    End Sub

    <Fact>
    Public Sub LineAddedInApprovalBillModeTakesItsQuantityOffStockAndApproval()
        ' Giving CAP an approval quantity of 1 before the sale lets the approval-bill line take
        ' its quantity from that.
        UpdateDetails("ProductMaster", "cApproval", "1", "ProductID='000003'")
        SaleFound()
        Click(f.cmdEdit)
        f.rbAB.Checked = True
        Scan("000003", 150)
        Pay()
        ' In approval-bill mode, adding CAP takes one unit both off stock (5 → 4) and off approval
        ' (1 → 0).
        Assert.Equal("4~0", GetColumnDataMulti("Quantity,Approval", "ProductMaster", "ProductID='000003'"))
    End Sub

    <Fact>
    Public Sub DeletingAnUnsavedLineLeavesOtherApprovalsAlone()
        Click(f.cmdAdd)
        f.rbApproval.Checked = True
        f.txtName.Text = "RAVI"
        Scan("000003", 150)
        ' This approval for RAVI is saved, and it is the only one that should remain at the end.
        Pay()
        f.txtName.Text = "RAVI"
        Scan("000003", 150)
        f.dgvDetails.CurrentCell = f.dgvDetails("Particulars", 0)
        Answered(Sub() Handle(f, "dgvDetails_KeyDown", New KeyEventArgs(Keys.Delete)))
        f.rbAB.Checked = True
        f.txtName.Text = "SUNIL"
        Scan("000003", 150)
        f.dgvDetails.CurrentCell = f.dgvDetails("Particulars", 1)
        ' Deleting the unsaved lines, first RAVI's and then SUNIL's approval-bill line, must leave
        ' the saved approval count of 1 unchanged.
        Answered(Sub() Handle(f, "dgvDetails_KeyDown", New KeyEventArgs(Keys.Delete)))
        Assert.Equal(1.0, Val(GetColumnData("Approval", "ProductMaster", "ProductID='000003'")))
    End Sub

    <Fact>
    Public Sub DeleteOnTheEmptyGridIsIgnored()
        ' This is not wrapped in Answered: a Delete on the empty grid must show no prompt and must
        ' leave the grid with no rows.
        Handle(f, "dgvDetails_KeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Equal(0, f.dgvDetails.RowCount)
    End Sub

    <Fact>
    Public Sub OpeningCountsTodaysLogOnTheMainWindowsProgressBar()
        For i As Integer = 1 To 6
            SaveEntries("B" & i, "Invoice Edited", "SalesInformation")
        Next
        ' The window is reopened so that its opening work runs again after six log entries for
        ' SalesInformation.
        f.Dispose()
        f = Opened(Of frmSale)(main.lblSale)
        While f.bwSale.IsBusy
            Application.DoEvents()
        End While
        ' The loop waits until bwSale is done, and one more DoEvents lets its pending completion
        ' work reach the main window's progress bar.
        Application.DoEvents()
        Assert.Equal(5, main.PBLoad.Maximum)
    End Sub
End Class
