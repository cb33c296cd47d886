' Masters: the stock list, coupons and the discount master, users' rights, the sizes of a category, the tax master and
' the contact book.
Imports System.Reflection

Public Class MasterTests
    <Fact>
    Public Sub StockWindowListsTheSavedProductsFilteredByCategory()
        FreshDatabase()
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,cQuantity", "P1~GARMENT~SHIRT~4")
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,cQuantity", "P2~GARMENT~JEANS~6")
        ' The total quantity starts as the sum over all products, 4 + 6 = 10, and once JEANS is
        ' picked it is 6.
        Dim stock As New frmProductMaster
        stock.Show()
        Assert.Equal("10", stock.lblTotalQty.Text)
        ' GotFocus is fired so the category list is filled before an item is picked.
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
        ' Typing the name is enough: the phone is found from the ContactBook customer of that
        ' name.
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
        ' Only the third item of the rights list, index 2, is checked, and it lands in Invoice as
        ' 1 while Purchase and Masters stay 0.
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
        ' The itemwise save writes the HSN and GST fields only to products of the chosen category,
        ' so P2 in JEANS keeps an empty HSN code and a CGST of 0.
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
        ' Each contact goes through the same steps: Add, fill the fields, then save with its
        ' message box answered.
        Dim add = Sub(name As String, category As String, phone As String)
                      book.cmdAdd.PerformClick()
                      book.txtName.Text = name
                      book.cboCategory.SelectedItem = category
                      book.txtPhoneNo.Text = phone
                      Answered(Sub() book.cmdSave.PerformClick())
                  End Sub
        ' The first contact saved gets SrNo 1 and the second SrNo 2.
        add("ASHA", "Customer", "9800011122")
        add("RIVERSIDE", "Vendor", "0202345678")
        Assert.Equal("ASHA~Customer~9800011122", GetColumnDataMulti("ClientName,Category,PhoneNo", "ContactBook", "SrNo=1"))
        Assert.Equal("RIVERSIDE~Vendor~0202345678", GetColumnDataMulti("ClientName,Category,PhoneNo", "ContactBook", "SrNo=2"))
        ' The first row is selected and Delete is sent straight to the list's KeyDown handler,
        ' which removes ASHA and leaves one row.
        book.lstProduct.Items(0).Selected = True
        Answered(Sub() Handle(book, "lstProduct_KeyDown", New KeyEventArgs(Keys.Delete)))
        Assert.Equal("1~RIVERSIDE", GetColumnDataMulti("COUNT(*),MAX(ClientName)", "ContactBook"))
        book.Dispose()
    End Sub

    <Fact>
    Public Sub DiscountMasterListsTheCouponsAndTheDeadStock()
        FreshDatabase()
        ' The coupon is valid from today for 30 days, so its list row shows today plus 30 in the
        ' third column.
        SaveDetails("Coupon", "iCNo,dFromDate,iValidFor,wName,wCType", "1~" & Date.Today & "~30~ASHA~AMOUNT")
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,cQuantity", "101~SHIRT~CEDAR~4")
        Dim main As mdiMain = LogIn()
        Dim discount As frmDiscountMaster = Opened(Of frmDiscountMaster)(main.lblDiscount)
        Assert.Equal(Date.Today.AddDays(30), CDate(discount.lstProduct.Items(0).SubItems(2).Text))
        discount.cmdAdd.PerformClick()
        ' Product 101 has no sale, so it is listed as dead stock.
        discount.btnDeadstock.PerformClick()
        Assert.Equal("101", discount.dgvDetails.Rows(0).Cells("ProductID").Value)
        ' dead since a month ago: 102 last sold two months ago is listed, 103 sold today is not
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,cQuantity", "102~JEANS~CEDAR~2")
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,cQuantity", "103~TEE~CEDAR~1")
        SaveDetails("SalesInformation", "wInvoiceNo,dDate", "S1~" & Date.Today.AddDays(-60))
        SaveDetails("SalesInformation", "wInvoiceNo,dDate", "S2~" & Date.Today)
        SaveDetails("SalesDetail", "wInvoiceNo,wProductID", "S1~102")
        SaveDetails("SalesDetail", "wInvoiceNo,wProductID", "S2~103")
        ' The date moves to 30 days back: 102, last sold 60 days ago, is listed as dead, while
        ' 103, sold today, is not, and the grid ends with 3 rows and 102 second.
        discount.dtpDS.Value = Date.Today.AddDays(-30)
        discount.btnDeadstock.PerformClick()
        Assert.Equal("102", discount.dgvDetails.Rows(1).Cells("ProductID").Value)
        Assert.Equal(3, discount.dgvDetails.RowCount)
        discount.cmdAdd.PerformClick()
        discount.lstProduct.Items(0).Selected = True
        ' With the form reset by Add, the first coupon row is deleted through the KeyDown handler.
        Answered(Sub() Handle(discount, "lstProduct_KeyDown", New KeyEventArgs(Keys.Delete)))
        ' Deleting from the list removes the coupon row from the table itself.
        Assert.Equal("0", GetColumnData("COUNT(*)", "Coupon"))
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub EverySizeTypedIntoTheGridIsSaved()
        FreshDatabase()
        Dim main As mdiMain = LogIn()
        Dim sizes As frmSizes = Opened(Of frmSizes)(main.lblSizes)
        sizes.cmdAdd.PerformClick()
        sizes.cboMain.Text = "GARMENT"
        sizes.cboCategory.Text = "SHIRT"
        ' each value typed into a cell of the grid and left with Tab
        Dim tabKey As MethodInfo = GetType(DataGridView).GetMethod("ProcessTabKey", BindingFlags.NonPublic Or BindingFlags.Instance)
        sizes.dgvSize.CurrentCell = sizes.dgvSize(0, 0)
        ' The values go in pairs, a number then a size, and the four sizes are saved and come back
        ' from GROUP_CONCAT as S,M,L,XL.
        For Each typed As String In {"1", "S", "2", "M", "3", "L", "4", "XL"}
            ' BeginEdit(True) selects the cell's text, so the typed keys replace it.
            sizes.dgvSize.BeginEdit(True)
            TypeKeys(CType(sizes.dgvSize.EditingControl, TextBox), typed)
            tabKey.Invoke(sizes.dgvSize, {Keys.Tab})
        Next
        Answered(Sub() sizes.cmdSave.PerformClick())
        Assert.Equal("4~S,M,L,XL", GetColumnDataMulti("COUNT(*),GROUP_CONCAT(sSize)", "SizeMaster", "MainCategory='GARMENT' AND Category='SHIRT'"))
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub GroupedCouponSavesEachFilterWithItsData()
        FreshDatabase()
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory", "101~GARMENT~SHIRT")
        Dim main As mdiMain = LogIn()
        Dim coupon As frmCouponMaster = Opened(Of frmCouponMaster)(main.lblCouponMaster)
        coupon.cmdAdd.PerformClick()
        ' Choosing Grouped opens frmFilters, whose ticked Category and its text become the
        ' coupon's filter.
        coupon.rbProduct.Checked = True
        coupon.rbGrouped.Checked = True
        Dim filters As frmFilters = Application.OpenForms.OfType(Of frmFilters).Single
        filters.chkCategory.Checked = True
        filters.cboCategory.Text = "SHIRT"
        coupon.txtPercentage.Text = "10"
        Answered(Sub() coupon.cmdSave.PerformClick())
        ' One filter is saved as the criterion Category with the data SHIRT and the 10 percent.
        Assert.Equal("Category~SHIRT~10", GetColumnDataMulti("FilterCriteria,FilterData,Percentage", "Coupon"))
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub EditedGroupedCouponKeepsEachFilter()
        FreshDatabase()
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand", "101~GARMENT~SHIRT~CEDAR")
        ' A coupon saved with two filters, where Category,Brand pairs in order with SHIRT,CEDAR.
        SaveDetails("Coupon", "iCNo,dFromDate,wCType,wCSubType,wFilterCriteria,wFilterData,cPercentage", "1~" & Date.Today & "~PRODUCT~GROUPED~Category,Brand~SHIRT,CEDAR~10")
        Dim main As mdiMain = LogIn()
        Dim coupon As frmCouponMaster = Opened(Of frmCouponMaster)(main.lblCouponMaster)
        coupon.lstProduct.Items(0).Focused = True
        Fire(coupon.lstProduct, "DoubleClick")
        ' Saving the loaded coupon unchanged must keep both criteria and both values.
        Answered(Sub() coupon.cmdSave.PerformClick())
        Assert.Equal("Category,Brand~SHIRT,CEDAR", GetColumnDataMulti("FilterCriteria,FilterData", "Coupon"))
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub CouponEditedWithoutASubtypeIsKept()
        FreshDatabase()
        ' An AMOUNT coupon saved without a subtype; after it is loaded, switched to product and
        ' saved, its name and type still read as before.
        SaveDetails("Coupon", "iCNo,dFromDate,wName,cAmount,wCType", "1~" & Date.Today & "~ASHA~500~AMOUNT")
        Dim main As mdiMain = LogIn()
        Dim coupon As frmCouponMaster = Opened(Of frmCouponMaster)(main.lblCouponMaster)
        coupon.lstProduct.Items(0).Focused = True
        Fire(coupon.lstProduct, "DoubleClick")
        coupon.rbProduct.Checked = True
        Answered(Sub() coupon.cmdSave.PerformClick())
        Assert.Equal("ASHA~AMOUNT", GetColumnDataMulti("Name,CType", "Coupon"))
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub DeletedSizeLeavesTheSameOrderNoOfOtherCategories()
        FreshDatabase()
        SaveDetails("SizeMaster", "iSrNo,wMainCategory,wCategory,wsSize", "1~GARMENT~SHIRT~S")
        ' Both sizes share SrNo 1 under different categories, so the delete must go by category
        ' and not by the number alone.
        SaveDetails("SizeMaster", "iSrNo,wMainCategory,wCategory,wsSize", "1~GARMENT~JEANS~28")
        Dim main As mdiMain = LogIn()
        Dim sizes As frmSizes = Opened(Of frmSizes)(main.lblSizes)
        sizes.cboSMain.SelectedItem = "GARMENT"
        sizes.cboSCategory.SelectedItem = "SHIRT"
        sizes.lstProduct.Items(0).Selected = True
        ' The delete removes only the SHIRT size, leaving a single row under JEANS.
        Answered(Sub() Handle(sizes, "lstProduct_KeyDown", New KeyEventArgs(Keys.Delete)))
        Assert.Equal("1~JEANS", GetColumnDataMulti("COUNT(*),MAX(Category)", "SizeMaster"))
        CloseMain(main)
    End Sub
End Class
