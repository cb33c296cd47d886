Public Class MasterTests
    <Fact>
    Public Sub StockWindowListsTheSavedProductsFilteredByCategory()
        FreshDatabase()
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,cQuantity", "P1~GARMENT~SHIRT~4")
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,cQuantity", "P2~GARMENT~JEANS~6")
        Dim stock As New frmProductMaster
        stock.Show()
        Assert.Equal("10", stock.lblTotalQty.Text)
        Fire(stock.cboCategory, "GotFocus")
        stock.cboCategory.SelectedItem = "JEANS"
        Assert.Equal("P2", stock.dgvProduct.Rows(0).Cells("ProductID").Value)
        Assert.Equal("6", stock.lblTotalQty.Text)
        stock.Dispose()
    End Sub

    <Fact>
    Public Sub CouponFormFindsTheCustomersPhone()
        FreshDatabase()
        SaveDetails("ContactBook", "iSrNo,wClientName,wCategory,wPhoneNo", "1~ASHA~Customer~9800011122")
        Dim coupon As New frmCouponMaster
        coupon.Show()
        coupon.txtName.Text = "ASHA"
        Assert.Equal("9800011122", coupon.lblPhoneNo.Text)
        coupon.Dispose()
    End Sub

    <Fact>
    Public Sub UserMasterSavesEachRightInItsColumn()
        FreshDatabase()
        Dim users As New frmusermaster
        users.Show()
        users.cmdAdd.PerformClick()
        users.txtName.Text = "CLERK"
        users.txtUser.Text = "clerk"
        users.txtPassword.Text = "pw"
        users.chklstProgram.SetItemChecked(2, True)
        Answered(Sub() users.cmdSave.PerformClick())
        Assert.Equal("1~0~0", GetColumnDataMulti("Invoice,Purchase,Masters", "Users", "UserName='clerk'"))
        users.Dispose()
    End Sub
End Class
