' Packing (frmPacking) in a shop with no tax defined: a bulk product re-packed into packs, saved, edited and deleted,
' and the packs' labels printed.
Imports System.Reflection

Public Class PackingTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so the constructor and Dispose give
    ''' every test its own form.
    ''' </summary>
    Private ReadOnly f As frmPacking

    Public Sub New()
        FreshDatabase()
        strCompanyID = GetColumnData("CompanyID", "CompanyName")
        strUName = "admin"
        ' This is the bulk product, 100 of RICE in stock, which each pack draws down.
        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,cQuantity", "000001~GROCERY~RICE~100")
        f = New frmPacking
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    ''' <summary>Pack 1: 10 of the bulk RICE made into 10 packs of RICE 1KG.</summary>
    Private Sub SavePack()
        f.btnAdd.PerformClick()
        f.chkProduct.Checked = True
        ' RIC is part of a name; the first match in the search list is selected, and Enter takes
        ' it as the source product.
        f.txtFromBarcode.Text = "RIC"
        f.lstProduct.Items(0).Selected = True
        Handle(f, "lstProduct_KeyDown", New KeyEventArgs(Keys.Enter))
        f.txtFromQty.Text = 10
        f.cboMain.Text = "GROCERY"
        f.cboCategory.Text = "RICE 1KG"
        f.txtQuantity.Text = 10
        f.txtPrice.Text = 50
        f.txtMRP.Text = 60
        f.txtShopSale.Text = 60
        Answered(Sub() f.btnSavePart.PerformClick())
        ' Messages holds the texts of the message boxes answered during the click above, and
        ' saving the line shows just this one.
        Assert.Equal({"Packing Details Added."}, Messages)
        Answered(Sub() f.btnSave.PerformClick())
    End Sub

    <Fact>
    Public Sub PackOfBulkProductMovesStock()
        SavePack()
        ' 10 of the 100 bulk units became 10 packs, leaving 90 of RICE and 10 of RICE 1KG.
        Assert.Equal(90, Stock("RICE"))
        Assert.Equal(10, Stock("RICE 1KG"))
        Assert.Equal("000001", GetColumnData("PackID", "PackInformation", "PackNo=1"))
        Assert.Equal(10, Val(GetColumnData("PackQty", "PackInformation", "PackNo=1")))
        Assert.Equal(10, Val(GetColumnData("Quantity", "PackDetail", "PackNo=1")))
        ' There is one serial number per pack, 10 in all.
        Assert.Equal("10", GetColumnData("COUNT(*)", "StockSerialNo", "PackNo=1"))
        ' back to browsing, showing the pack just saved
        Assert.Equal("1", f.cboPackNo.Text)
        Assert.Equal("10", f.lblTotalQty.Text)
        Assert.True(f.btnAdd.Enabled And f.btnEdit.Enabled And Not f.btnSave.Enabled)
    End Sub

    <Fact>
    Public Sub PackIsEdited()
        SavePack()
        f.btnEdit.PerformClick()
        ' a line: 10 packs become 12
        f.dgvDetails.CurrentCell = f.dgvDetails("SrNo", 0)
        Handle(f, "dgvDetails_CellContentDoubleClick", New DataGridViewCellEventArgs(0, 0))
        f.txtQuantity.Text = 12
        Answered(Sub() f.btnSavePart.PerformClick())
        ' The line's change reaches stock as soon as the line is saved, before the pack itself is
        ' saved.
        Assert.Equal(12, Stock("RICE 1KG"))

        ' the pack: 12 of the bulk taken instead of 10, once
        f.txtFromQty.Text = 12
        Answered(Sub() f.btnSave.PerformClick())
        ' 88 is 100 less 12: the earlier 10 are put back before the 12 are taken, rather than 12
        ' more being taken on top of them, which would leave 78.
        Assert.Equal(88, Stock("RICE"))
        Assert.Equal(12, Val(GetColumnData("PackQty", "PackInformation", "PackNo=1")))
        Assert.Equal("Packing Edited.", GetColumnData("Description", "Entries", "tName='PackInformation'"))
    End Sub

    <Fact>
    Public Sub DeletedLineTakesOffItsSavedQuantityNotTheQuantityBox()
        SavePack()
        f.btnEdit.PerformClick()
        f.dgvDetails.CurrentCell = f.dgvDetails("SrNo", 0)
        Handle(f, "dgvDetails_CellContentDoubleClick", New DataGridViewCellEventArgs(0, 0))
        f.txtQuantity.Text = 4
        Answered(Sub() f.btnDeletePart.PerformClick())
        ' The box says 4, but the line saved 10, so all 10 leave stock and the result is 0, not 6.
        Assert.Equal(0, Stock("RICE 1KG"))
    End Sub

    <Fact>
    Public Sub DeletedPackPutsStockBack()
        SavePack()
        Answered(Sub() f.btnDelete.PerformClick())
        Assert.Equal(100, Stock("RICE"))
        Assert.Equal(0, Stock("RICE 1KG"))
        Assert.Equal("0", GetColumnData("COUNT(*)", "PackInformation"))
    End Sub

    <Fact>
    Public Sub PackLabelsPrintOnePerSerial()
        ' the label: the pack's product and its serial number
        UpdateDetails("CompanyName", "wBarcodeSetting", "PACK", "CompanyID=1")
        ' The label's text comes from a SQL expression on StockSerialNo: the product's category, a
        ' space and the serial number.
        SaveDetails("BarcodeSetting", "wSettingName,cWidth,cHeight,iLCols,iSrNo,wDType,wLinkedTo,wLFont,cLFontSize,cATop", "PACK~3.8~2.5~1~1~TEXTDATA~(SELECT Category FROM ProductMaster WHERE ProductID=StockSerialNo.ProductID) + ' ' + SerialNo~Arial~8~0.2")
        SavePack()
        ' a second line: 2 packs of RICE 5KG
        f.btnEdit.PerformClick()
        f.cboMain.Text = "GROCERY"
        f.cboCategory.Text = "RICE 5KG"
        f.txtQuantity.Text = 2
        f.txtPrice.Text = 250
        f.txtMRP.Text = 300
        f.txtShopSale.Text = 300
        Answered(Sub() f.btnSavePart.PerformClick())
        Answered(Sub() f.btnSave.PerformClick())
        Assert.Equal(2, Stock("RICE 5KG"))

        ' Printed runs the click and gives back the printed text, which must hold the label of the
        ' second RICE 5KG pack.
        Assert.Contains("RICE 5KG 0002", Printed(Sub() f.btnPrint.PerformClick(), "RICE 5KG 0002"))
        Assert.Equal({"Printing Successful."}, Messages)
    End Sub

    <Fact>
    Public Sub PackLabelsTwoAcrossPrintHalfTheQuantity()
        ' labels from the pack lines (barcode without serials), two to a row: 10 packs take 5 rows
        UpdateDetails("CompanyName", "wBarcodeSetting", "PACK", "CompanyID=1")
        SaveDetails("BarcodeSetting", "wSettingName,cWidth,cHeight,iLCols,iSrNo,wDType,wLinkedTo,wLFont,cLFontSize,cATop", "PACK~3.8~2.5~2~1~TEXTDATA~MRP~Arial~8~0.2")
        SavePack()
        Dim labels As Integer = 0
        ' The print document is a private field reached by reflection. Each PrintPage event is
        ' counted, so 5 counts mean five pages, one for each row of two labels.
        AddHandler CType(f.GetType.GetField("prnDocument", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Printing.PrintDocument).PrintPage, Sub() labels += 1
        ' SerialnEAN is a global shared across tests, and it is reset in Finally so a failed print
        ' cannot leave it set.
        SerialnEAN = True
        Try
            Answered(Sub() f.btnPrint.PerformClick())
        Finally
            SerialnEAN = False
        End Try
        Assert.Equal({"Printing Successful."}, Messages)
        Assert.Equal(5, labels)
    End Sub

    <Fact>
    Public Sub PackHistoryShowsEachValueUnderItsHeader()
        SavePack()
        f.txtBarcode.Text = GetColumnData("ProductID", "ProductMaster", "Category='RICE 1KG'")
        ' Leaving the barcode box fills the history list for that product.
        Handle(f, "txtBarcode_LostFocus")
        Assert.Equal({"PackNo", "Date", "Qty", "Tax%", "SGST%", "Rate", "MRP"}, f.lstDetails.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
        ' Tax% shows 0 because no tax was defined for the pack, SGST% stays empty, and Rate and
        ' MRP are the 50 and 60 of the saved line.
        Assert.Equal({"1", Format(Today, "dd-MM-yy"), "10", "0", "", "50", "60"}, f.lstDetails.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
    End Sub

    ''' <summary>A tax of 5% defined and picked for the line.</summary>
    Private Sub PickTax()
        SaveDetails("TaxMaster", "iSrNo,wTaxName,cTaxRate", "1~GST 5~0.05")
        ' The form was built before this row existed, so the tax name is added to its combo by
        ' hand.
        f.cboTaxPer.Items.Add("GST 5")
        f.cboTaxPer.SelectedItem = "GST 5"
    End Sub

    <Fact>
    Public Sub ClearingPriceWithTaxPickedLeavesNoTax()
        PickTax()
        f.txtQuantity.Text = 2
        f.txtPrice.Text = 50
        f.txtPrice.Text = ""
        ' With the price cleared, tax and amount fall to 0 even though a tax is still picked.
        Assert.Equal("0", f.txtTax.Text)
        Assert.Equal("0", f.lblAmount.Text)
    End Sub

    <Fact>
    Public Sub PickingTaxWithPriceClearedGivesNoTax()
        f.txtQuantity.Text = 2
        f.txtPrice.Text = ""
        PickTax()
        Assert.Equal("0", f.txtTax.Text)
    End Sub

    <Fact>
    Public Sub QuantityAfterPriceWrittenWithSlashDashTaxesThePrice()
        PickTax()
        f.txtPrice.Text = "50/-"
        f.txtQuantity.Text = 2
        ' 50/- reads as 50: 2 at 50 is 100, 5% of that is 5, and the amount with tax is 105.
        Assert.Equal("5", f.txtTax.Text)
        Assert.Equal("105", f.lblAmount.Text)
    End Sub

    <Fact>
    Public Sub SalePercentTakesOffMrpAndEmptyMrpGivesNoSale()
        f.txtMRP.Text = 60
        f.txtShopSalePer.Text = "10%"
        ' 10% off an MRP of 60 is 6, which gives 54, and the percent sign is accepted.
        Assert.Equal("54", f.txtShopSale.Text)
        f.txtMRP.Text = ""
        f.txtShopSalePer.Text = "20"
        Assert.Equal("0", f.txtShopSale.Text)
    End Sub

    <Fact>
    Public Sub LetterInQuantityFieldIsRefused()
        f.txtFromQty.Text = ""
        ' TypeKeys sends the characters as key presses, so the letter goes through the box's key
        ' filtering and is dropped.
        TypeKeys(f.txtFromQty, "1a2")
        Assert.Equal("12", f.txtFromQty.Text)
    End Sub
End Class
