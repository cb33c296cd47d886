' Purchase from stock (frmPurchaseStockwise): a bill of two products in stock saved, found, edited and deleted.
Public Class PurchaseStockwiseTests
    Implements IDisposable

    Private ReadOnly f As frmPurchaseStockwise

    Public Sub New()
        FreshDatabase()
        strCompanyID = GetColumnData("CompanyID", "CompanyName")
        strUName = "admin"
        For Each p As String() In {New String() {"000001", "SHIRT", "1001"}, New String() {"000002", "TROUSER", "1002"}}
            SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wsSize,wStyleCode,wDescription,wShade", p(0) & "~GARMENT~" & p(1) & "~ACME~40~S1~COTTON~BLUE")
            SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,wBarcode", p(0).Substring(5) & "~" & p(0) & "~100~150~150~" & p(2))
        Next
        f = New frmPurchaseStockwise
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    ''' <summary>Types a purchase quantity into a stock grid row, as the user does.</summary>
    Private Sub Buy(ByVal row As Integer, ByVal qty As String)
        ' Selecting the gPurQty cell and calling BeginEdit creates the grid's editing control, and
        ' the text typed into that control only reaches the cell on EndEdit, so the three calls
        ' must run in this order.
        f.dgvStock.CurrentCell = f.dgvStock("gPurQty", row)
        f.dgvStock.BeginEdit(True)
        f.dgvStock.EditingControl.Text = qty
        ' OnKeyPress is protected on Control, so it is reached through reflection with NonPublic
        ' and Instance flags; it gets the last typed character (for "10" that is '0'), so the
        ' form's key-press handling runs as if the user had typed it.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.dgvStock.EditingControl, {New KeyPressEventArgs(qty.Last)})
        f.dgvStock.EndEdit()
    End Sub

    Private Sub Find()
        ' Picking the vendor's name in the list loads that vendor's saved bill back into the form,
        ' as the transaction number checked next shows.
        f.lstName.SelectedItem = "RIVERSIDE"
    End Sub

    <Fact>
    Public Sub BillFromStockIsSavedFoundEditedAndDeleted()
        ' The stock grid is filled when the form opens, so both products seeded before the form
        ' was made must already be listed, in product ID order.
        Assert.Equal({"000001", "000002"}, {f.dgvStock("gProductID", 0).Value, f.dgvStock("gProductID", 1).Value})
        f.txtName.Text = "RIVERSIDE"
        f.cboBillNo.Text = "B1"
        Buy(0, "10")
        Buy(1, "5")
        ' The quantities of the two rows are added, 10 + 5 = 15, and the label keeps two spaces
        ' after the colon.
        Assert.Equal("Total Qty:  15", f.lblTotPurQty.Text)
        f.txtPaid.Text = 500
        Answered(Sub() f.btnSave.PerformClick())
        Assert.Equal(10, Stock("SHIRT"))
        Assert.Equal(5, Stock("TROUSER"))
        Assert.Equal("2", GetColumnData("COUNT(*)", "PurchaseDetail", "BillNo='B1' AND Name='RIVERSIDE'"))
        ' Both products cost 100, so the bill is 10 × 100 + 5 × 100 = 1500, and paying 500 of it
        ' leaves 1000 owed.
        Assert.Equal("1500", GetColumnData("Total", "PurchaseInformation"))
        Assert.Equal("1000", GetColumnData("Balance", "PurchaseInformation"))
        ' One serial row is written per unit bought, 10 + 5 = 15, and all of them carry the first
        ' transaction number.
        Assert.Equal("15", GetColumnData("COUNT(*)", "StockSerialNo", "JobNo=1"))
        ' After saving, the form clears the vendor's name, and the stock grid shows the 10 shirts
        ' now in stock.
        Assert.Equal("", f.txtName.Text)
        Assert.Equal("10", f.dgvStock("gQuantity", 0).Value)

        Find()
        Assert.Equal("1", f.cboTransaction.Text)
        Assert.Equal("Total Qty:  15", f.lblTotPurQty.Text)

        ' 10 shirts become 12: stock and the bill's serials follow
        f.btnEdit.PerformClick()
        ' The new quantity replaces the old one, so the bill's serials grow from 15 to 12 + 5 = 17
        ' rather than gaining another 12.
        Buy(0, "12")
        Answered(Sub() f.btnSave.PerformClick())
        Assert.Equal(12, Stock("SHIRT"))
        Assert.Equal("17", GetColumnData("COUNT(*)", "StockSerialNo", "JobNo=1"))

        Find()
        Answered(Sub() f.btnDelete.PerformClick())
        ' The messages are kept in order: first the confirmation question, then the report that
        ' the bill was deleted.
        Assert.Equal({"Really Delete This Bill?", "Deleted"}, Messages)
        Assert.Equal(0, Stock("SHIRT"))
        Assert.Equal(0, Stock("TROUSER"))
        Assert.Equal("0", GetColumnData("COUNT(*)", "PurchaseInformation"))
        Assert.Equal("0", GetColumnData("COUNT(*)", "PurchaseDetail"))
        Assert.Equal("0", GetColumnData("COUNT(*)", "StockSerialNo"))
        ' The vendor list is now empty because its only bill has been removed.
        Assert.Empty(f.lstName.Items)
    End Sub
End Class
