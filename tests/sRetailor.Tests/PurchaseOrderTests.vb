' Purchase order (frmPurchaseOrder): an order of two products saved, found again by supplier and number, and deleted.

Public Class PurchaseOrderTests
    Implements IDisposable

    Private ReadOnly f As frmPurchaseOrder

    Public Sub New()
        FreshDatabase()
        strCompanyID = GetColumnData("CompanyID", "CompanyName")
        strUName = "admin"
        ' The supplier's address is held in ContactBook, and the saved order must copy it from
        ' there.
        SaveDetails("ContactBook", "iSrNo,wClientName,wCategory,wAddress", "1~RIVERSIDE~Vendor~MAIN ROAD")
        ' The two products are found by their barcodes, S1 and T1.
        SaveDetails("ProductMaster", "wProductID,wCategory,wBarcode", "000001~SHIRT~S1")
        SaveDetails("ProductMaster", "wProductID,wCategory,wBarcode", "000002~TROUSER~T1")
        f = New frmPurchaseOrder
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Sub AddProduct(ByVal barcode As String, ByVal qty As Integer, ByVal rate As Integer)
        f.txtBarcode.Text = barcode
        ' Leaving the barcode box looks the product up before the quantity and price are given.
        Handle(f, "txtBarcode_LostFocus")
        f.txtQuantity.Text = qty
        f.txtPrice.Text = rate
        Answered(Sub() f.btnSavePart.PerformClick())
    End Sub

    <Fact>
    Public Sub OrderOfTwoProductsIsSavedFoundAndDeleted()
        f.btnAdd.PerformClick()
        f.txtName.Text = "RIVERSIDE"
        ' Leaving the name box fills in the supplier's details from ContactBook.
        Handle(f, "txtName_LostFocus")
        AddProduct("S1", 10, 200)
        AddProduct("T1", 5, 300)
        Answered(Sub() f.btnSave.PerformClick())
        ' No message box appears on saving.
        Assert.Empty(Messages)
        Assert.Equal("MAIN ROAD", GetColumnData("Address", "PurchaseOrder", "Name='RIVERSIDE'"))
        ' This is 10 at 200 plus 5 at 300.
        Assert.Equal(3500, Val(GetColumnData("GrandTotal", "PurchaseOrder", "Name='RIVERSIDE'")))
        Assert.Equal("2", GetColumnData("COUNT(*)", "PurchaseOrderDetail", "ProductID IN ('000001','000002')"))

        f.lstName.SelectedItem = "RIVERSIDE"
        Assert.Equal("000001", f.cboTransaction.Text)
        Assert.Equal(2, f.dgvDetails.RowCount)
        ' The second row is the trouser line, 5 at 300.
        Assert.Equal(1500, Val(f.dgvDetails("Amount", 1).Value))

        Answered(Sub() f.btnDelete.PerformClick())
        ' A confirmation is answered first, then the notice of deletion is shown.
        Assert.Equal({"Really Delete This Order?", "Deleted"}, Messages)
        Assert.Equal("0", GetColumnData("COUNT(*)", "PurchaseOrder"))
        Assert.Equal("0", GetColumnData("COUNT(*)", "PurchaseOrderDetail"))
        ' With its only order gone, the supplier drops out of the list.
        Assert.Empty(f.lstName.Items)
    End Sub
End Class
