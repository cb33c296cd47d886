' Stock windows: the stock list's cut-off listing and a scan there (frmProductMaster), and the Marathi names that
' frmLangConvert gives the products from its word list.
Public Class StockTests
    Public Sub New()
        FreshDatabase()
    End Sub

    <Fact>
    Public Sub CutOffListShowsEachLowProductOnceAndScanReadsUntaxedPrice()
        SaveDetails("ProductMaster", "wProductID,wCategory,cQuantity,iCutOff", "P1~SOAP~4~5")
        SaveDetails("ProductMaster", "wProductID,wCategory,cQuantity,iCutOff", "P2~OIL~10~5")
        SaveDetails("ProductMaster", "wProductID,wCategory,cQuantity,iCutOff", "P3~SALT~2~3")
        SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,wTax", "1~P1~100~120~110~")
        Using stock As New frmProductMaster
            stock.Show()
            stock.chkCutOff.Checked = True
            Assert.Equal({"P1", "P3", Nothing}, stock.dgvProduct.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("ProductID").Value))
            Assert.Equal("6", stock.lblTotalQty.Text)
            Assert.Equal("400", stock.lblTotalValue.Text)

            ' a product bought with no tax, and one with no price row
            stock.txtScan.Text = "P1"
            Assert.Equal("110", stock.lblShopSale.Text)
            Assert.Equal("0", stock.lblTax.Text)
            stock.txtScan.Text = "P3"
            Assert.Equal("P3", stock.lblScanProductID.Text)
            Assert.Equal("0", stock.lblShopSale.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SavedWordsGiveTheProductsTheirMarathiNames()
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,wDescription,wsSize", "P1~RICE~KING~BASMATI RICE~LARGE")
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,wDescription,wsSize", "P2~WHEAT~GOLD~SHARBATI~SMALL")
        Using f As New frmLangConvert
            f.Show()
            For Each pair As String() In {({"RICE", "tMdUL"}), ({"KING", "raja"}), ({"LARGE", "maoza"})}
                f.txtExpDate.Text = pair(0)
                f.txtMarathi.Text = pair(1)
                f.btnSave.PerformClick()
                While f.BackgroundWorker1.IsBusy
                    Application.DoEvents()
                End While
            Next
            Assert.Equal({"RICE", "KING", "LARGE", Nothing}, f.dgvDetails.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("English").Value))
        End Using
        Assert.Equal("tMdUL~raja~BASMATI tMdUL~maoza", GetColumnDataMulti("MarCategory,MarBrand,MarDescription,MarSize", "ProductMaster", "ProductID='P1'"))
        Assert.Equal("~~~", GetColumnDataMulti("MarCategory,MarBrand,MarDescription,MarSize", "ProductMaster", "ProductID='P2'"))
    End Sub
End Class
