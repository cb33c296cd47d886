' Purchase return (frmPurchaseReturn): a product scanned twice into a new return, saved with F4 from the scan box; and, from
' the login, a second return whose long-named product is picked in the filter (F12), saved and printed with F5.
Imports System.Reflection

Public Class PurchaseReturnTests
    <Fact>
    Public Sub ScannedReturnIsSavedByF4AndLowersStock()
        FreshDatabase()
        strCompanyID = GetColumnData("CompanyID", "CompanyName")
        strUName = "admin"
        ' UseSerialNo is a global shared by all tests, so it is set explicitly here.
        UseSerialNo = False
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wsSize,wStyleCode,wDescription,wShade,cQuantity", "000001~GARMENT~SHIRT~ACME~40~S1~COTTON~BLUE~10")
        SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction", "1~000001~200~250~250~1")

        Using f As New frmPurchaseReturn
            f.Show()
            f.cmdAdd.PerformClick()
            f.txtName.Text = "RIVERSIDE"
            f.txtScan.Text = "000001"
            ' The same product is scanned twice, and a quantity of 2 at the 200 purchase rate
            ' gives the 400 total checked below.
            f.txtScan.Text = "000001"
            ' &H100 is the Windows WM_KEYDOWN message. Sending it through the text box's WndProc,
            ' found by reflection, makes F4 pass through the box's own key handling as a real key
            ' press would.
            Dim keyDown As Message = Message.Create(f.txtScan.Handle, &H100, New IntPtr(Keys.F4), IntPtr.Zero)
            Answered(Sub() GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtScan, {keyDown}))
            Assert.Equal({"Save ?", "Transaction Added."}, Messages)
        End Using
        Assert.Equal(400, Val(GetColumnData("Grandtotal", "PurchaseReturn", "PRName='RIVERSIDE'")))
        Assert.Equal(2, Val(GetColumnData("Quantity", "PurchaseReturnDetail", "ProductID='000001'")))
        ' This is the 10 in stock less the 2 returned.
        Assert.Equal(8, Stock("SHIRT"))
    End Sub

    <Fact>
    Public Sub F5PrintsTheNewReturnWithTheProductPickedInTheFilter()
        FreshDatabase()
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,wsSize,wStyleCode,wDescription,wShade,cQuantity", "000001~SHIRT~ACME~40~S1~COTTON~BLUE~10")
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,wsSize,wStyleCode,wDescription,wShade,cQuantity", "000002~TROUSER~ACME~32~T1~WIDE LEG STRETCH DENIM MIDNIGHT RELAXED~BLACK~5")
        SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,iTransaction", "1~000001~200~1")
        SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,iTransaction", "2~000002~300~2")
        Dim main As mdiMain = LogIn()
        Dim f As frmPurchaseReturn = Opened(Of frmPurchaseReturn)(main.lblPurchaseReturn)
        f.cmdAdd.PerformClick()
        f.txtScan.Text = "000001"
        ' A first return is saved so that the one built next is number 2.
        Answered(Sub() f.cmdSave.PerformClick())

        f.cmdAdd.PerformClick()
        Handle(f, "frmPurchaseReturn_KeyDown", New KeyEventArgs(Keys.F12))
        ' F12 opened the filter window, and Single fails the test unless exactly one is open.
        Dim filters As frmFilters = Application.OpenForms.OfType(Of frmFilters).Single
        filters.txtProduct.Text = "TROUSER"
        filters.lstProduct.Items(0).Selected = True
        ' Return on the first match takes the TROUSER product into the return.
        Handle(filters, "lstProduct_KeyDown", New KeyEventArgs(Keys.Return))
        InvPrinter = "PDF"
        Dim note As String = Printed(Sub() Handle(f, "frmPurchaseReturn_KeyDown", New KeyEventArgs(Keys.F5)), "Purchase Return No.: 2")
        ' This is one trouser at 300, with its long description wrapped across lines and followed
        ' by the style code, shade and size.
        Assert.Matches("TROUSER ACME WIDE LEG +1 +300 +300\s+STRETCH DENIM\s+MIDNIGHT RELAXED T1\s+BLACK 32\s", note)
        CloseMain(main)
    End Sub
End Class
