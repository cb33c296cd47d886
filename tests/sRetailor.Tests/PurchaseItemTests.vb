' Item-wise purchase (frmPurchaseItem): a bill of two products entered, saved, found, printed, edited and deleted.
Imports System.Reflection

Public Class PurchaseItemTests
    Implements IDisposable

    Private ReadOnly f As frmPurchaseItem

    Public Sub New()
        FreshDatabase()
        strCompanyID = GetColumnData("CompanyID", "CompanyName")
        strUName = "admin"
        f = New frmPurchaseItem
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Sub AddProduct(ByVal category As String, ByVal qty As Integer, ByVal rate As Integer)
        f.cboMain.Text = "GARMENT"
        f.cboCategory.Text = category
        f.txtQuantity.Text = qty
        f.txtPrice.Text = rate
        ' MRP and shop sale are both set 50 above the purchase rate.
        f.txtMRP.Text = rate + 50
        f.txtShopSale.Text = rate + 50
        Answered(Sub() f.btnSavePart.PerformClick())
    End Sub

    ''' <summary>Bill B1 from RIVERSIDE: 10 SHIRT at 200 and 5 TROUSER at 300, 1000 paid.</summary>
    Private Sub SaveBill()
        f.btnAdd.PerformClick()
        f.txtName.Text = "RIVERSIDE"
        f.cboBillNo.Text = "B1"
        AddProduct("SHIRT", 10, 200)
        ' The description is given before the second product, so it belongs to the TROUSER line,
        ' as the printed bill later shows.
        f.cboDescription.Text = "WIDE LEG STRETCH DENIM MIDNIGHT RELAXED"
        AddProduct("TROUSER", 5, 300)
        f.txtPaid.Text = 1000
        ' 10 at 200 plus 5 at 300 make 3500, and paying 1000 leaves 2500.
        Answered(Sub() f.btnSave.PerformClick())
    End Sub

    <Fact>
    Public Sub BillOfTwoProductsRaisesStockAndIsWritten()
        SaveBill()
        Assert.Equal(10, Stock("SHIRT"))
        Assert.Equal(5, Stock("TROUSER"))
        Assert.Equal(3500, Val(GetColumnData("Grandtotal", "PurchaseInformation", "BillNo='B1' AND Name='RIVERSIDE'")))
        Assert.Equal(2500, Val(GetColumnData("Balance", "PurchaseInformation", "BillNo='B1'")))
        Assert.Equal("2", GetColumnData("COUNT(*)", "PurchaseDetail", "BillNo='B1'"))
        ' There is one price list row for each of the two products.
        Assert.Equal("2", GetColumnData("COUNT(*)", "ProductPriceList"))
        ' The payment is also written to RecieptDetail, with the bill amount beside the part paid.
        Assert.Equal(1000, Val(GetColumnData("Paid", "RecieptDetail", "BillNo='B1'")))
        Assert.Equal(3500, Val(GetColumnData("Amount", "RecieptDetail", "BillNo='B1'")))
    End Sub

    <Fact>
    Public Sub BillFoundBySupplierAndBillNoIsEditedAndDeleted()
        SaveBill()
        ' The selection is cleared first so that choosing RIVERSIDE is a change and raises the
        ' selection handler; choosing the item already selected would not raise it.
        f.lstName.SelectedIndex = -1
        f.lstName.SelectedItem = "RIVERSIDE"
        f.cboBillNo.SelectedItem = "B1"
        ' 15 is 10 shirts and 5 trousers.
        Assert.Equal("Total Qty:  15", f.lblTotalQty.Text)

        ' the bill printed on the receipt printer, no label being designed
        InvPrinter = "PDF"
        Dim bill As String = Printed(Sub() f.btnPrint.PerformClick(), "Bill No: B1")
        Assert.Contains("Balance: 2500", bill)
        ' The TROUSER row is 5 at 300 for 1500, with its long description wrapped over the next
        ' two lines.
        Assert.Matches("GARMENT TROUSER +5 +300 +1500\s+WIDE LEG STRETCH DENIM\s+MIDNIGHT RELAXED\s", bill)

        ' a line: 10 shirts become 12, with a serial each
        f.dgvDetails.CurrentCell = f.dgvDetails("SrNo", 0)
        ' The grid's double-click handler is private, so it is found and invoked by reflection
        ' with the grid as sender, which opens row 0 for editing.
        f.GetType.GetMethod("dgvDetails_CellContentDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.dgvDetails, New DataGridViewCellEventArgs(0, 0)})
        f.txtQuantity.Text = 12
        Answered(Sub() f.btnSavePart.PerformClick())
        Assert.Equal(12, Stock("SHIRT"))
        ' There are 17 serials, one per unit: 12 shirts and 5 trousers.
        Assert.Equal("17", GetColumnData("COUNT(*)", "StockSerialNo"))

        ' the bill: paid 1000 becomes 1500
        f.btnEdit.PerformClick()
        f.txtPaid.Text = 1500
        Answered(Sub() f.btnSave.PerformClick())
        Assert.Equal(1500, Val(GetColumnData("Paid", "PurchaseInformation", "BillNo='B1'")))

        ' Reselecting the supplier loads the bill that the Delete button then removes.
        f.lstName.SelectedIndex = -1
        f.lstName.SelectedItem = "RIVERSIDE"
        Answered(Sub() f.btnDelete.PerformClick())
        Assert.Equal(0, Stock("SHIRT"))
        Assert.Equal(0, Stock("TROUSER"))
        Assert.Equal("0", GetColumnData("COUNT(*)", "PurchaseInformation"))
        Assert.Equal("0", GetColumnData("COUNT(*)", "PurchaseDetail"))
    End Sub

    <Fact>
    Public Sub DeletedLineTakesItsFreeUnitsFromStock()
        f.btnAdd.PerformClick()
        f.txtName.Text = "RIVERSIDE"
        f.cboBillNo.Text = "B1"
        ' Free units given before the line is saved are stocked with it, so 10 bought and 2 free
        ' make 12.
        f.txtFreeQty.Text = 2 ' 10 shirts and 2 free
        AddProduct("SHIRT", 10, 200)
        Answered(Sub() f.btnSave.PerformClick())
        Assert.Equal(12, Stock("SHIRT"))
        f.lstName.SelectedIndex = -1
        f.lstName.SelectedItem = "RIVERSIDE"
        f.cboBillNo.SelectedItem = "B1"
        f.dgvDetails.CurrentCell = f.dgvDetails("SrNo", 0)
        Handle(f, "dgvDetails_CellContentDoubleClick", New DataGridViewCellEventArgs(0, 0))
        Answered(Sub() f.btnDeletePart.PerformClick())
        ' Deleting the line takes the free units away too, bringing stock to 0 rather than 2.
        Assert.Equal(0, Stock("SHIRT"))
    End Sub

    <Fact>
    Public Sub NewRateOfOneBarcodeLeavesTheOtherBarcodesPrice()
        f.btnAdd.PerformClick()
        f.txtName.Text = "RIVERSIDE"
        f.cboBillNo.Text = "B1"
        f.txtBarcode.Text = "111"
        AddProduct("SHIRT", 10, 200)
        f.txtBarcode.Text = "222"
        AddProduct("SHIRT", 10, 200)
        ' barcode 111 again, bought at 210, sold at the same 250
        f.txtBarcode.Text = "111"
        f.cboMain.Text = "GARMENT"
        f.cboCategory.Text = "SHIRT"
        f.txtQuantity.Text = 10
        f.txtPrice.Text = 210
        f.txtMRP.Text = 250
        f.txtShopSale.Text = 250
        Answered(Sub() f.btnSavePart.PerformClick())
        Assert.Equal(200, Val(GetColumnData("PurRate", "ProductPriceList", "Barcode='222'")))
        ' Each barcode keeps its own price row, so only 111 takes the new rate.
        Assert.Equal(210, Val(GetColumnData("PurRate", "ProductPriceList", "Barcode='111'")))
    End Sub

    <Fact>
    Public Sub TaxCountsPriceWrittenWithSlashDashAsItsFigureAndClearedPriceAsZero()
        SaveDetails("TaxMaster", "iSrNo,wTaxName,cTaxRate", "1~GST 5~0.05")
        f.cboTaxPer.Items.Add("GST 5")
        f.txtQuantity.Text = 2
        f.txtPrice.Text = "50/-"
        ' 2 at 50/- reads as 100, and 5% of it is 5.
        f.cboTaxPer.SelectedItem = "GST 5"
        Assert.Equal("5", f.txtTax.Text)
        f.txtPrice.Text = ""
        Assert.Equal("0", f.txtTax.Text)
        Assert.Equal("0", f.lblAmount.Text)
    End Sub

    <Fact>
    Public Sub SalePercentWithMrpClearedGivesNoShopSale()
        f.txtMRP.Text = ""
        f.txtShopSalePer.Text = "10%"
        ' With no MRP the percentage has nothing to apply to, so the shop sale is 0.
        Assert.Equal("0", f.txtShopSale.Text)
    End Sub

    <Fact>
    Public Sub LetterInRateFieldIsRefused()
        f.txtMRP.Text = ""
        ' The letter typed between the digits is dropped.
        TypeKeys(f.txtMRP, "1a2")
        Assert.Equal("12", f.txtMRP.Text)
    End Sub
End Class
