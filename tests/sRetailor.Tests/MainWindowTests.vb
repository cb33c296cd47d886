''' <summary>
''' Checks that the main window shows each menu only by the user's rights and fills its dashboard.
''' Menus gathers the menu labels from all tabs, and each label's visibility is checked only after
''' its parent tab page is selected. The dashboard test saves a product whose quantity 2 is below
''' its cut-off 5 and two deleted purchase bills, one from today and one from yesterday, then pumps
''' messages with DoEvents for up to 10 seconds until the cut-off count reads 1; the deleted-bill
''' count then also reads 1, counting only today's. Setting Purchase to 0 for admin hides the
''' Purchase label, while Purchase Return on the same tab stays. Each test closes the main window in
''' a Finally block.
''' </summary>
Public Class MainWindowTests
    Private Shared Function Menus(ByVal main As mdiMain) As Label()
        Return {main.lblSale, main.lblPurchase, main.lblPurchaseSize, main.lblPurchaseReturn, main.lblPurchaseOrder, main.lblStock, main.lblStockVerification, main.lblPriceChange, main.lblScrap, main.lblProductPriceList, main.lblPacking, main.lblCashVoucher, main.lblJobCard, main.lblReportSale, main.lblReportPurchase, main.lblReportStock, main.lblClientOS, main.lblVendorOS, main.lblUser, main.lblCompany, main.lblDiscount, main.lblCouponMaster, main.lblEmail, main.lblContactBook, main.lblTax, main.lblSizes}
    End Function

    <Fact>
    Public Sub SeededUserSeesEveryMenuAndTheDashboardFills()
        FreshDatabase()
        SaveDetails("ProductMaster", "wProductID,cQuantity,iCutOff", "P1~2~5")
        ' a purchase bill deleted today and one deleted yesterday
        SaveEntries("B1", "Bill Deleted.", "PurchaseInformation")
        SaveDetails("Entries", "wBillNo,wDescription,dDate,wtName", "B2~Bill Deleted.~" & Format(Date.Today.AddDays(-1), "dd/MM/yyyy") & "~PurchaseInformation")
        Dim main As mdiMain = LogIn()
        Try
            For Each menu As Label In Menus(main)
                main.tbMenus.SelectedTab = CType(menu.Parent, TabPage)
                Assert.True(menu.Visible, menu.Name)
            Next
            Dim waited As Stopwatch = Stopwatch.StartNew
            While main.lblCutOff.Text <> "1" And waited.ElapsedMilliseconds < 10000
                Application.DoEvents()
            End While
            Assert.Equal("1", main.lblCutOff.Text)
            Assert.Equal("1", main.lblPurD.Text)
            Assert.Contains("admin", main.lblLogin.Text)
        Finally
            CloseMain(main)
        End Try
    End Sub

    <Fact>
    Public Sub UserWithoutARightDoesNotSeeThatMenu()
        FreshDatabase()
        UpdateDetails("Users", "iPurchase", "0", "UserName='admin'")
        Dim main As mdiMain = LogIn()
        Try
            main.tbMenus.SelectedTab = main.tbPurchase
            Assert.False(main.lblPurchase.Visible)
            Assert.True(main.lblPurchaseReturn.Visible)
        Finally
            CloseMain(main)
        End Try
    End Sub

    <Fact>
    Public Sub MenuLabelOpensItsForm()
        FreshDatabase()
        Dim main As mdiMain = LogIn()
        Try
            main.tbMenus.SelectedTab = main.tbMasters
            Assert.True(Opened(Of frmTaxMaster)(main.lblTax).Visible)
        Finally
            CloseMain(main)
        End Try
    End Sub
End Class
