' Size-wise purchase (frmPurchaseSize), opened from the main window: a bill of one design in two sizes typed, saved, found again, printed, edited and deleted; a supplier's bill file imported.

Public Class PurchaseSizeTests
    Implements IDisposable

    Private ReadOnly main As mdiMain
    Private f As frmPurchaseSize

    Public Sub New()
        FreshDatabase()
        main = LogIn()
        f = Opened(Of frmPurchaseSize)(main.lblPurchaseSize)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMain(main)
        f.Dispose()
    End Sub

    ''' <summary>Types the text into the cell of the sizes grid, as the user does.</summary>
    Private Sub Type(ByVal col As Object, ByVal row As Integer, ByVal text As String)
        f.dgvSize.CurrentCell = f.dgvSize(col, row)
        f.dgvSize.BeginEdit(True)
        f.dgvSize.EditingControl.Text = text
        f.dgvSize.EndEdit()
    End Sub

    ''' <summary>Enters bill B1 of RIVERSIDE in the form and saves its part: design D1, 2 of size 40 and 3 of size 42 at 500,
    ''' labels printed.</summary>
    Private Sub EnterBillOfTwoSizes()
        SaveDetails("SizeMaster", "iSrNo,wMainCategory,wCategory,wsSize", "1~MEN~SHIRT~40")
        SaveDetails("SizeMaster", "iSrNo,wMainCategory,wCategory,wsSize", "2~MEN~SHIRT~42")
        ' the label the save prints: the product and its serial number
        UpdateDetails("CompanyName", "wBarcodeSetting", "LABEL", "CompanyID=1")
        SaveDetails("BarcodeSetting", "wSettingName,wPrinterName,cWidth,cHeight,iLCols,iSrNo,wDType,wLinkedTo,wLFont,cLFontSize,cATop", "LABEL~PDF~3.8~2.5~1~1~TEXTDATA~ProductID~Arial~8~0.2")
        SaveDetails("BarcodeSetting", "wSettingName,wPrinterName,cWidth,cHeight,iLCols,iSrNo,wDType,wLinkedTo,wLFont,cLFontSize,cATop", "LABEL~PDF~3.8~2.5~1~2~BARCODE~SerialNo~Arial~12~0.8")

        f.cmdAdd.PerformClick()
        f.txtName.Text = "RIVERSIDE"
        f.cboBillNo.Text = "B1"
        f.cboMain.Text = "MEN"
        f.cboCategory.Text = "SHIRT"
        f.cboBrand.Text = "CEDAR"
        f.cboDescription.Text = "FORMAL"
        UpdateDetails("CompanySetup", "iPMRP", "1", "CompanyID=1")
        Handle(f, "cboCategory_LostFocus")
        Type("DesignNo", 0, "D1")
        Type(3, 0, "2")
        Type(4, 0, "3")
        Type("C.P.", 0, "500")
        Type("M.R.P.", 0, "999")
        f.dgvSize("ShopSale", 0).Value = 899
        Assert.Equal({"5", "2500", "5", "2500"}, {f.dgvSize("Quantity", 0).Value.ToString, f.dgvSize("Amount", 0).Value.ToString, f.lblTQty.Text, f.lblTAmt.Text})
        ' a letter in a size cell is refused, and given up
        Answered(Sub() Type(3, 1, "x"))
        Assert.Equal({"Enter Numeric Only"}, Messages)
        f.dgvSize.CancelEdit()
        Answered(Sub() f.cmdSavePart.PerformClick())
    End Sub

    <Fact>
    Public Sub BillOfTwoSizesRaisesStockAndIsWritten()
        EnterBillOfTwoSizes()
        Assert.Equal({"Do You Want to Save More Items in This Bill?", "Do You Want to Print Barcode?"}, Messages)
        Answered(Sub() f.cmdSave.PerformClick())

        Assert.Equal(2500, Val(GetColumnData("Grandtotal", "PurchaseInformation", "BillNo='B1' AND Name='RIVERSIDE'")))
        Assert.Equal("2", GetColumnData("COUNT(*)", "PurchaseDetail", "BillNo='B1'"))
        Assert.Equal(2, Val(GetColumnData("Quantity", "ProductMaster", "sSize='40'")))
        Assert.Equal(3, Val(GetColumnData("Quantity", "ProductMaster", "sSize='42'")))
        Assert.Equal("5", GetColumnData("COUNT(*)", "StockSerialNo"))
        Assert.Equal(999, Val(GetColumnData("SaleRate", "PurchaseDetail", "SrNo=1")))

        ' the main window's panel shows the supplier's balance and the credit notes not yet returned
        SaveDetails("PurchaseReturn", "iPRNo,wStatus,wAction,cGrandtotal", "1~UNRETURNED~CREDIT NOTES~300")
        Handle(f, "txtName_LostFocus")
        Do While f.bwDetails.IsBusy : Application.DoEvents() : Loop
        Assert.Equal({2500, 300}, {Val(main.lblPTBalance.Text), Val(main.lblPGRAmt.Text)})
    End Sub

    <Fact>
    Public Sub SavedBillIsFoundEditedAndDeleted()
        EnterBillOfTwoSizes()
        Answered(Sub() f.cmdSave.PerformClick())
        UpdateDetails("PurchaseInformation", "cPaid,cBalance", "1000~1500", "BillNo='B1'")
        ' a new bill begun and given up leaves the form empty; the supplier list is read again and the bill found by its supplier
        f.cmdAdd.PerformClick()
        f.cmdAdd.PerformClick()
        f.btnAZ.PerformClick()
        f.cboName.SelectedItem = "RIVERSIDE"
        Assert.Equal("B1", f.cboBillNo.Text)
        Assert.Equal(2500, Val(f.lblGrandtotal.Text))

        ' the bill, not a label, printed after the save's labels
        InvPrinter = "PDF"
        Dim text As String = Printed(Sub() f.btnPrint.PerformClick(), "Bill No: B1")
        Assert.Matches("500 +1000", text)
        Assert.Contains("Grand total: 2500", text)

        ' its size 40 line edited from 2 to 5
        f.cmdEdit.PerformClick()
        Handle(f, "dgvDetails_CellContentDoubleClick", New DataGridViewCellEventArgs(3, 0))
        f.txtEQty.Text = 5
        Handle(f, "txtEQty_TextChanged")
        Answered(Sub() f.btnUpdate.PerformClick())
        Assert.Equal(5, Val(GetColumnData("Quantity", "ProductMaster", "sSize='40'")))
        Assert.Equal(4000, Val(GetColumnData("Grandtotal", "PurchaseInformation", "BillNo='B1'")))
        Assert.Equal("1000~3000", GetColumnDataMulti("Paid,Balance", "PurchaseInformation", "BillNo='B1'"))
        Assert.Equal("8", GetColumnData("COUNT(*)", "StockSerialNo"))

        Answered(Sub() f.cmdDelete.PerformClick())
        Assert.Equal("0", GetColumnData("COUNT(*)", "PurchaseInformation"))
        Assert.Equal(0, Val(GetColumnData("SUM(Quantity)", "ProductMaster")))
        Assert.Equal("0", GetColumnData("COUNT(*)", "StockSerialNo"))
    End Sub

    <Fact>
    Public Sub ProductOfALetterLedSerialIsFoundAgain()
        UpdateDetails("CompanySetup", "iDifferSerial", "1", "CompanyID=1")
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wDescription,wStyleCode,wShade,wsSize,cQuantity,wBarcode", "p00001~MEN~SHIRT~CEDAR~FORMAL~D1~~40~4~")
        EnterBillOfTwoSizes()
        Assert.Equal(6, Val(GetColumnData("Quantity", "ProductMaster", "ProductID='p00001'")))
        Assert.Equal("2", GetColumnData("COUNT(*)", "ProductMaster"))
    End Sub

    <Fact>
    Public Sub SupplierBillFileIsImported()
        ' a window of its own: Mono's file dialog hangs when shown from a child of the main window
        f = New frmPurchaseSize
        f.Show()
        f.btnImport.PerformClick()
        f.ofdOpen.FileName = IO.Path.Combine(Application.StartupPath, "data", "supplier-bill.txt")
        Answered(Sub() f.btnManual.PerformClick())

        Assert.Equal(1575, Val(GetColumnData("Grandtotal", "PurchaseInformation", "BillNo='004512' AND Name='CEDAR TEXTILES'")))
        Assert.Equal(1500, Val(GetColumnData("SUM(Amount)", "PurchaseDetail", "BillNo='004512'")))
        Assert.Equal(1, Val(GetColumnData("Quantity", "ProductMaster", "ProductID='100002' AND sSize='32'")))
        Assert.Equal("0001", GetColumnData("SerialNo", "StockSerialNo", "ProductID='100001'"))
    End Sub
End Class
