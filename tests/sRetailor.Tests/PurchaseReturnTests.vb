' Purchase return (frmPurchaseReturn): a product scanned twice into a new return, saved with F4 from the scan box.
Imports System.Reflection

Public Class PurchaseReturnTests
    <Fact>
    Public Sub ScannedReturnIsSavedByF4AndLowersStock()
        FreshDatabase()
        strCompanyID = GetColumnData("CompanyID", "CompanyName")
        strUName = "admin"
        UseSerialNo = False
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wsSize,wStyleCode,wDescription,wShade,cQuantity", "000001~GARMENT~SHIRT~ACME~40~S1~COTTON~BLUE~10")
        SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction", "1~000001~200~250~250~1")

        Using f As New frmPurchaseReturn
            f.Show()
            f.cmdAdd.PerformClick()
            f.txtName.Text = "RIVERSIDE"
            f.txtScan.Text = "000001"
            f.txtScan.Text = "000001"
            Dim keyDown As Message = Message.Create(f.txtScan.Handle, &H100, New IntPtr(Keys.F4), IntPtr.Zero)
            Answered(Sub() GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtScan, {keyDown}))
            Assert.Equal({"Save ?", "Transaction Added."}, Messages)
        End Using
        Assert.Equal(400, Val(GetColumnData("Grandtotal", "PurchaseReturn", "PRName='RIVERSIDE'")))
        Assert.Equal(2, Val(GetColumnData("Quantity", "PurchaseReturnDetail", "ProductID='000001'")))
        Assert.Equal(8, Stock("SHIRT"))
    End Sub
End Class
