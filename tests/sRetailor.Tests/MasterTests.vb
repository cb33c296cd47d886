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

    <Fact>
    Public Sub TaxMasterWritesItemwiseGstToTheFilteredProducts()
        FreshDatabase()
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory", "P1~GARMENT~SHIRT")
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory", "P2~GARMENT~JEANS")
        Dim tax As New frmTaxMaster
        tax.Show()
        tax.cmdAdd.PerformClick()
        tax.cboCategory.SelectedItem = "SHIRT"
        tax.txtHSNCode.Text = "6205"
        tax.txtCGSTPer.Text = "CGST 2.5%"
        tax.txtCGST.Text = "2.5"
        tax.txtSGSTPer.Text = "SGST 2.5%"
        tax.txtSGST.Text = "2.5"
        tax.btnSaveItemwise.PerformClick()
        Assert.Equal("6205~CGST 2.5%~2.5~SGST 2.5%~2.5", GetColumnDataMulti("HSNCode,CGSTPer,CGST,SGSTPer,SGST", "ProductMaster", "ProductID='P1'"))
        Assert.Equal("~0", GetColumnDataMulti("HSNCode,CGST", "ProductMaster", "ProductID='P2'"))
        tax.Dispose()
    End Sub

    <Fact>
    Public Sub ContactBookSavesACustomerAndASupplierAndDeletesOne()
        FreshDatabase()
        Dim book As New frmContactBook
        book.Show()
        Dim add = Sub(name As String, category As String, phone As String)
                      book.cmdAdd.PerformClick()
                      book.txtName.Text = name
                      book.cboCategory.SelectedItem = category
                      book.txtPhoneNo.Text = phone
                      Answered(Sub() book.cmdSave.PerformClick())
                  End Sub
        add("ASHA", "Customer", "9800011122")
        add("RIVERSIDE", "Vendor", "0202345678")
        Assert.Equal("ASHA~Customer~9800011122", GetColumnDataMulti("ClientName,Category,PhoneNo", "ContactBook", "SrNo=1"))
        Assert.Equal("RIVERSIDE~Vendor~0202345678", GetColumnDataMulti("ClientName,Category,PhoneNo", "ContactBook", "SrNo=2"))
        book.lstProduct.Items(0).Selected = True
        Answered(Sub() Handle(book, "lstProduct_KeyDown", New KeyEventArgs(Keys.Delete)))
        Assert.Equal("1~RIVERSIDE", GetColumnDataMulti("COUNT(*),MAX(ClientName)", "ContactBook"))
        book.Dispose()
    End Sub
End Class
