' Printing on the receipt and barcode printers (CompanyName's InvoicePrinter and BarcodePrinter, the CUPS queue PDF
' whose cups-pdf backend writes each job to ~/PDF): a sale invoice, a purchase-return note and a changed-price label.
Public Class PrintingTests
    ''' <summary>
    ''' Each test gets an empty database and sets the company, user and shop name globals before any
    ''' form opens.
    ''' </summary>
    Public Sub New()
        FreshDatabase()
        strCompanyID = GetColumnData("CompanyID", "CompanyName")
        strUName = "admin"
        strCompanyName = "SHOP ONE"
    End Sub

    <Fact>
    Public Sub SaleInvoicePrintsItsItemsAndTotal()
        SaveDetails("SalesInformation", "wInvoiceNo,dDate,wTime,wName,cTotal,cGrandTotal,cPaid,wStatus", "000001~~10:30~RAVI~900~900~900~CASH")
        ' There are two lines: 2 shirts at 250 make 500 and 1 trouser at 400 makes 400, which
        ' gives the invoice's 900.
        SaveDetails("SalesDetail", "wInvoiceNo,iSrNo,wProductID,wParticulars,cShopSale,cQuantity,cAmount,cMRP", "000001~1~000001~BLUE SHIRT~250~2~500~250")
        SaveDetails("SalesDetail", "wInvoiceNo,iSrNo,wProductID,wParticulars,cShopSale,cQuantity,cAmount,cMRP", "000001~2~000002~GREY TROUSER~400~1~400~400")

        Using f As New frmSale
            f.Show()
            ' The printed text is checked with regular expressions, where ' +' stands for the
            ' spaces between columns.
            Dim text As String = Printed(Sub() Click(f.cmdPrint), "No.: 000001")
            Assert.Matches("BLUE SHIRT +250 +2 +500", text)
            Assert.Matches("GREY TROUSER +400 +1 +400", text)
            Assert.Matches("Total +900", text)
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseReturnPrintsItsNote()
        SaveDetails("PurchaseReturn", "iPRNo,wPRName,dPRDate,wPRTime,wStatus,cGrandtotal,wAction", "1~RIVERSIDE~~10:30~RETURNED~700~CREDIT NOTES")
        ' The return lines are 2 at 200 and 1 at 300, which give a quantity of 3 and an amount of
        ' 700.
        SaveDetails("PurchaseReturnDetail", "iPRNo,wProductID,cQuantity,cPurRate,cAmount,wParticulars", "1~000001~2~200~400~BLUE SHIRT")
        SaveDetails("PurchaseReturnDetail", "iPRNo,wProductID,cQuantity,cPurRate,cAmount,wParticulars", "1~000002~1~300~300~GREY TROUSER")

        Using f As New frmPurchaseReturn
            f.Show()
            Dim text As String = Printed(Sub() Click(f.cmdPrint), "Purchase Return No.: 1")
            ' The supplier and the return's action appear on one line of the note.
            Assert.Matches("To: RIVERSIDE +CREDIT NOTES", text)
            Assert.Matches("BLUE SHIRT +2 +200 +400", text)
            Assert.Matches("GREY TROUSER +1 +300 +300", text)
            Assert.Matches("Total +3 +700", text)
        End Using
    End Sub

    <Fact>
    Public Sub PriceChangePrintsTheChangedPriceLabel()
        UpdateDetails("CompanyName", "wBarcodeSetting", "LABEL", "CompanyID=1")
        SaveDetails("BarcodeSetting", "wSettingName,cWidth,cHeight,iLCols,iSrNo,wDType,wBarData,wLFont,cLFontSize,cATop", "LABEL~3.8~2.5~1~1~TEXT~RS.~Arial~8~0.2")
        ' The label has three parts by SrNo: the fixed text RS., the changed price looked up in
        ' PriceChange for the label's product and serial, and the serial as a barcode.
        SaveDetails("BarcodeSetting", "wSettingName,cWidth,cHeight,iLCols,iSrNo,wDType,wPriceChange,wLFont,cLFontSize,cALeft,cATop", "LABEL~3.8~2.5~1~2~TEXTDATA~(SELECT Changed FROM PriceChange WHERE ProductID=StockSerialNo.ProductID AND SerialNo=StockSerialNo.SerialNo)~Arial~8~0.8~0.2")
        SaveDetails("BarcodeSetting", "wSettingName,cWidth,cHeight,iLCols,iSrNo,wDType,wPriceChange,wLFont,cLFontSize,cATop", "LABEL~3.8~2.5~1~3~BARCODE~SerialNo~Arial~12~0.8")
        SaveDetails("StockSerialNo", "wProductID,wSerialNo", "000001~0007")
        SaveDetails("PriceChange", "iTransaction,wProductID,wSerialNo,wDescription,cMRP,cChanged,dDate,wTime", "1~000001~0007~BLUE SHIRT~250~275~~10:30")

        Using f As New frmPriceChange
            f.Show()
            Dim text As String = Printed(Sub() Click(f.cmdPrint), "0007")
            ' The label must show the changed 275, not the MRP of 250, and the dot is escaped for
            ' the regular expression.
            Assert.Matches("RS\. +275", text)
        End Using
    End Sub
End Class
