' Stock tab: price list, scrap, stock verification, brand items, barcode problems, the label design, the stock list's
' cut-off listing and a scan there (frmProductMaster), and the Marathi names that frmLangConvert gives the products.
Public Class StockTests
    Public Sub New()
        ' There is no login here, so the company ID and user name that the forms read are set
        ' directly after each fresh database.
        FreshDatabase()
        strCompanyID = GetColumnData("CompanyID", "CompanyName")
        strUName = "admin"
    End Sub

    <Fact>
    Public Sub PriceListRowIsSavedAndDeleted()
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBarcode", "000001~GARMENT~SHIRT~8901")
        Using f As New frmPriceList
            f.Show()
            f.cmdAdd.PerformClick()
            ' The scan box is given the barcode, 8901, and the row is saved under product 000001,
            ' the product that has that barcode.
            f.txtScan.Text = "8901"
            f.txtPurRate.Text = 200
            f.txtMRP.Text = 250
            f.txtShopSale.Text = 240
            Answered(Sub() f.cmdSave.PerformClick())
            Assert.Equal("000001~200~250~240", GetColumnDataMulti("ProductID,PurRate,MRP,ShopSale", "ProductPriceList"))
            f.lstProduct.Items(0).Selected = True
            ' The Delete key on the selected list row removes the price-list row from the table.
            Answered(Sub() Handle(f, "lstProduct_KeyDown", New KeyEventArgs(Keys.Delete)))
            Assert.Equal("0", GetColumnData("COUNT(*)", "ProductPriceList"))
        End Using
    End Sub

    <Fact>
    Public Sub ScrapEntryIsSaved()
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wDescription,wStyleCode,wsSize", "000001~GARMENT~SHIRT~CEDAR~FORMAL~CS~40")
        Using f As New frmScrap
            f.Show()
            f.cmdAdd.PerformClick()
            f.txtScan.Text = "000001"
            f.txtName.Text = "RAVI"
            f.txtRemark.Text = "TORN"
            f.txtQuantity.Text = 2
            f.txtAmount.Text = 300
            Answered(Sub() f.cmdSave.PerformClick())
            ' Product is saved as main category, category, brand, description, style code and
            ' size, joined with spaces.
            Assert.Equal("GARMENT SHIRT CEDAR FORMAL CS 40~RAVI~TORN~2~300", GetColumnDataMulti("Product,ScrapName,Remark,Quantity,Amount", "Scrap", "SrNo=1"))
            Assert.Equal("2", f.lblTotalQty.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StockVerificationAdjustsStockToTheCountAndResets()
        SaveDetails("ProductMaster", "wProductID,wCategory,cQuantity", "000001~SHIRT~1")
        SaveDetails("ProductMaster", "wProductID,wCategory,cQuantity", "000002~JEANS~2")
        Using f As New frmStockVerification
            f.Show()
            ' Each time the scan box text changes, one scan is recorded: two shirts and one pair
            ' of jeans make 3 StockCheck rows.
            f.txtScan.Text = "000001"
            f.txtScan.Text = "000001"
            f.txtScan.Text = "000002"
            Assert.Equal("3", GetColumnData("COUNT(*)", "StockCheck"))
            Answered(Sub() f.btnAdjust.PerformClick())
            ' Stock is set to the counted quantity: SHIRT goes from 1 to 2 and JEANS from 2 to 1.
            Assert.Equal(2, Stock("SHIRT"))
            Assert.Equal(1, Stock("JEANS"))
            ' The difference is booked as transactions: 1 shirt is bought under the name "Stock
            ' Verification", and 1 pair of jeans is sold.
            Assert.Equal(1, Val(GetColumnData("Quantity", "PurchaseDetail", "ProductID='000001' AND Name='Stock Verification'")))
            Assert.Equal(1, Val(GetColumnData("Quantity", "SalesDetail", "ProductID='000002'")))
            Answered(Sub() f.btnReset.PerformClick())
            Assert.Equal("0", GetColumnData("COUNT(*)", "StockCheck"))
        End Using
    End Sub

    <Fact>
    Public Sub StockVerificationBySerialCountsAnImeiScanAndAdjustsOnlyUnscannedSerials()
        SaveDetails("ProductMaster", "wProductID,wCategory,cQuantity", "000001~SHIRT~2")
        SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wIMEI1", "000001~0001~0~351234567890123")
        SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag", "000001~0002~0")
        SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wInvoiceNo", "000001~0003~1~000005")
        ' UseSerialNo is set back to False in Finally, so a failure here cannot leave
        ' serial-number counting switched on for later tests.
        UseSerialNo = True
        Try
            Using f As New frmStockVerification
                f.Show()
                ' the scanner types the IMEI, then Enter
                TypeKeys(f.txtScan, "351234567890123")
                Handle(f, "txtScan_KeyDown", New KeyEventArgs(Keys.Enter))
                ' Scanning the IMEI finds serial 0001 and marks it DONE, as the single StockCheck
                ' row shows.
                Assert.Equal("DONE", GetColumnDataMulti("Remark", "StockCheck"))
                Assert.Equal("1", GetColumnData("COUNT(*)", "StockCheck"))
                Answered(Sub() f.btnAdjust.PerformClick())
            End Using
        Finally
            UseSerialNo = False
        End Try
        ' Adjusting lowers stock from 2 to 1. Only 0002, which is in stock but was not scanned, is
        ' flagged 1 with invoice 000001; the scanned 0001 is left alone, and 0003 keeps its
        ' earlier invoice.
        Assert.Equal(1, Stock("SHIRT"))
        Assert.Equal("0~", GetColumnDataMulti("Flag,InvoiceNo", "StockSerialNo", "SerialNo='0001'"))
        Assert.Equal("1~000001", GetColumnDataMulti("Flag,InvoiceNo", "StockSerialNo", "SerialNo='0002'"))
        Assert.Equal("1~000005", GetColumnDataMulti("Flag,InvoiceNo", "StockSerialNo", "SerialNo='0003'"))
    End Sub

    <Fact>
    Public Sub BrandItemIsSavedAndListed()
        Using f As New frmBrandStock
            f.Show()
            f.cmdAdd.PerformClick()
            f.txtBrand.Text = "CEDAR"
            f.txtItem.Text = "SHIRT"
            f.txtColor.Text = "BLUE"
            f.txtSizes.Text = "38-44"
            f.txtDetails.Text = "FORMAL"
            f.txtRate.Text = "899"
            Answered(Sub() f.cmdSave.PerformClick())
            ' The first brand item gets number 1, and the list shows its brand in the second
            ' column.
            Assert.Equal("CEDAR~SHIRT~BLUE~38-44~FORMAL~899", GetColumnDataMulti("Brand,Item,Color,Sizes,Details,Rate", "BrandItemMaster", "BINo=1"))
            Assert.Equal("CEDAR", f.lstProduct.Items(0).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub BarcodeProblemIsLoggedAndDeleted()
        Using f As New frmBarcodeProblem
            f.Show()
            f.btnNew.PerformClick()
            f.txtScan.Text = "0000010001"
            f.cboProblem.Text = "LABEL TORN"
            f.cmdSave.PerformClick()
            ' The problem is stored under the scanned code, as number 1.
            Assert.Equal("0000010001~LABEL TORN", GetColumnDataMulti("Product,Problem", "BarcodeProblem", "BNo=1"))
            f.lstProduct.Items(0).Selected = True
            Answered(Sub() Handle(f, "lstProduct_KeyDown", New KeyEventArgs(Keys.Delete)))
            Assert.Equal("0", GetColumnData("COUNT(*)", "BarcodeProblem"))
        End Using
    End Sub

    <Fact>
    Public Sub SavedLabelDesignIsTheLayoutTheNextLabelPrintsWith()
        UpdateDetails("CompanyName", "wBarcodeSetting", "LABEL", "CompanyID=1")
        SaveDetails("StockSerialNo", "wProductID,wSerialNo", "000001~0009")
        ' Serial 0009 has had its price changed from 250 to 275, which is the value the label must
        ' print.
        SaveDetails("PriceChange", "iTransaction,wProductID,wSerialNo,wDescription,cMRP,cChanged,dDate,wTime", "1~000001~0009~BLUE SHIRT~250~275~~10:30")
        Using f As New frmBarcodeSetting
            f.Show()
            ' The rows below are added straight to the grid's DataTable, as typing them in would
            ' do.
            Dim layout As DataTable = f.dgvSetting.DataSource
            ' the rows typed into the grid: the text OFFER RS. and, right of it, the changed price
            Dim part = Sub(srNo As Integer, dType As String, barData As String, priceChange As String, left As Double)
                           Dim row As DataRow = layout.NewRow
                           row("SettingName") = "LABEL" : row("Width") = 3.8 : row("Height") = 2.5 : row("LCols") = 1 : row("LFont") = "Arial" : row("LFontSize") = 8 : row("ATop") = 0.2
                           row("SrNo") = srNo : row("DType") = dType : row("BarData") = barData : row("PriceChange") = priceChange : row("ALeft") = left
                           layout.Rows.Add(row)
                       End Sub
            part(1, "TEXT", "OFFER RS.", "", 0.2)
            ' The TEXTDATA part reads the changed price through a subquery tied to the row's own
            ' StockSerialNo product and serial, which gives 275 for serial 0009.
            part(2, "TEXTDATA", "", "(SELECT Changed FROM PriceChange WHERE ProductID=StockSerialNo.ProductID AND SerialNo=StockSerialNo.SerialNo)", 2.2)
            Answered(Sub() f.cmdSave.PerformClick())
        End Using
        Using f As New frmPriceChange
            f.Show()
            ' The printed label must show "OFFER RS." followed, after any number of spaces, by
            ' 275.
            Assert.Matches("OFFER RS\. *275", Printed(Sub() Click(f.cmdPrint), "OFFER RS."))
        End Using
    End Sub

    <Fact>
    Public Sub CutOffListShowsEachLowProductOnceAndScanReadsUntaxedPrice()
        ' P1 (4 against a cut-off of 5) and P3 (2 against 3) are below their cut-offs, but P2 (10
        ' against 5) is not.
        SaveDetails("ProductMaster", "wProductID,wCategory,cQuantity,iCutOff", "P1~SOAP~4~5")
        SaveDetails("ProductMaster", "wProductID,wCategory,cQuantity,iCutOff", "P2~OIL~10~5")
        SaveDetails("ProductMaster", "wProductID,wCategory,cQuantity,iCutOff", "P3~SALT~2~3")
        SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,wTax", "1~P1~100~120~110~")
        Using stock As New frmProductMaster
            stock.Show()
            stock.chkCutOff.Checked = True
            ' Each low product is listed once, followed by a last row with no product ID.
            Assert.Equal({"P1", "P3", Nothing}, stock.dgvProduct.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("ProductID").Value))
            Assert.Equal("6", stock.lblTotalQty.Text)
            ' The quantity is 4 + 2 = 6, and the value is 4 × 100 = 400 because P3 has no price
            ' row.
            Assert.Equal("400", stock.lblTotalValue.Text)

            ' a product bought with no tax, and one with no price row
            stock.txtScan.Text = "P1"
            ' P1's price row has an empty tax, so the scan shows its shop-sale price of 110 with a
            ' tax of 0.
            Assert.Equal("110", stock.lblShopSale.Text)
            Assert.Equal("0", stock.lblTax.Text)
            stock.txtScan.Text = "P3"
            ' P3 has no price row, but the scan still shows its ID, with a shop-sale price of 0.
            Assert.Equal("P3", stock.lblScanProductID.Text)
            Assert.Equal("0", stock.lblShopSale.Text)
        End Using
    End Sub

    ''' <summary>Saves the word pair typed in frmLangConvert, runs meanwhile while its worker may still run,
    ''' and waits for the worker to finish.</summary>
    Private Sub SaveWord(ByVal f As frmLangConvert, Optional ByVal meanwhile As Action = Nothing)
        f.btnSave.PerformClick()
        ' The action runs while the save's worker may still be busy, so it can change the boxes in
        ' the middle of a save.
        If meanwhile IsNot Nothing Then meanwhile()
        While f.BackgroundWorker1.IsBusy
            ' DoEvents is pumped until BackgroundWorker1 stops, so the worker's work that runs on
            ' this thread finishes before the caller checks anything.
            Application.DoEvents()
        End While
    End Sub

    <Fact>
    Public Sub SavedWordsGiveTheProductsTheirMarathiNames()
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,wDescription,wsSize", "P1~RICE~KING~BASMATI RICE~LARGE")
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,wDescription,wsSize", "P2~WHEAT~GOLD~SHARBATI~SMALL")
        Using f As New frmLangConvert
            f.Show()
            For Each pair As String() In {({"RICE", "tMdUL"}), ({"KING", "raja"}), ({"LARGE", "maoza"})}
                ' txtExpDate takes the English word and txtMarathi its Marathi text.
                f.txtExpDate.Text = pair(0)
                f.txtMarathi.Text = pair(1)
                SaveWord(f)
            Next
            ' The saved English words are listed in the order they were saved, followed by an
            ' empty last row.
            Assert.Equal({"RICE", "KING", "LARGE", Nothing}, f.dgvDetails.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("English").Value))
        End Using
        ' Every matched word is replaced inside each field, so "BASMATI RICE" becomes "BASMATI
        ' tMdUL", while P2 has no saved words and keeps four empty fields.
        Assert.Equal("tMdUL~raja~BASMATI tMdUL~maoza", GetColumnDataMulti("MarCategory,MarBrand,MarDescription,MarSize", "ProductMaster", "ProductID='P1'"))
        Assert.Equal("~~~", GetColumnDataMulti("MarCategory,MarBrand,MarDescription,MarSize", "ProductMaster", "ProductID='P2'"))
    End Sub

    <Fact>
    Public Sub SavedWordIsAppliedThoughTheBoxesChangeWhileItsWorkerRuns()
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,wDescription,wsSize", "P1~RICE~KING~BASMATI RICE~LARGE")
        Using f As New frmLangConvert
            f.Show()
            f.txtExpDate.Text = "RICE"
            f.txtMarathi.Text = "tMdUL"
            SaveWord(f, Sub()
                            f.txtExpDate.Text = "KING"
                            f.txtMarathi.Text = "raja"
                        End Sub)
        End Using
        ' Only the pair that was in the boxes when Save was pressed is applied, so KING is never
        ' given a Marathi brand.
        Assert.Equal("tMdUL~~BASMATI tMdUL~", GetColumnDataMulti("MarCategory,MarBrand,MarDescription,MarSize", "ProductMaster", "ProductID='P1'"))
    End Sub

    <Fact>
    Public Sub BarcodeProblemDeletedWhileEditedIsSavedAsNew()
        FreshDatabase()
        Using f As New frmBarcodeProblem
            f.Show()
            f.txtScan.Text = "0000010001"
            f.cboProblem.Text = "LABEL TORN"
            f.cmdSave.PerformClick()
            f.lstProduct.Items(0).Focused = True
            f.lstProduct.Items(0).Selected = True
            ' Double-clicking loads the selected problem for editing, and Delete then removes it.
            Fire(f.lstProduct, "DoubleClick")
            Answered(Sub() Handle(f, "lstProduct_KeyDown", New KeyEventArgs(Keys.Delete)))
            ' Saving after the row has been deleted adds the problem back as a new row with the
            ' same values.
            Answered(Sub() f.cmdSave.PerformClick())
        End Using
        Assert.Equal("0000010001~LABEL TORN", GetColumnDataMulti("Product,Problem", "BarcodeProblem"))
    End Sub

    <Fact>
    Public Sub PickedPairIsChangedWhenSavedAgain()
        FreshDatabase()
        Using f As New frmLangConvert
            f.Show()
            f.txtExpDate.Text = "RICE"
            f.txtMarathi.Text = "tMdUL"
            SaveWord(f)
            f.dgvDetails.CurrentCell = f.dgvDetails.Rows(0).Cells("English")
            ' Clicking the first row's English cell loads that pair back into the boxes.
            Handle(f, "dgvDetails_CellContentClick", New DataGridViewCellEventArgs(0, 0))
            f.txtMarathi.Text = "tMdULa"
            SaveWord(f)
        End Using
        ' Saving the picked pair again changes it in place: there is one row, and its Marathi word
        ' is the new one.
        Assert.Equal("1~tMdULa", GetColumnDataMulti("COUNT(*),MAX(MarWord)", "EnglishMarathi"))
    End Sub

    <Fact>
    Public Sub LibraryWordKeepsTheMarathiTextAlreadyThere()
        FreshDatabase()
        SaveDetails("LibraryMaster", "wProductID,wAuthor,wMarAuthor", "L1~SANE GURUJI~saanao GURUJI")
        Using f As New frmLangConvert
            f.Show()
            f.txtExpDate.Text = "GURUJI"
            f.txtMarathi.Text = "gaurujaI"
            ' The handler is called by name with no event arguments.
            Handle(f, "Button79_Click")
        End Using
        ' Only the English word is replaced inside the Marathi author already stored, so "saanao"
        ' is kept.
        Assert.Equal("saanao gaurujaI", GetColumnData("MarAuthor", "LibraryMaster"))
    End Sub
End Class
