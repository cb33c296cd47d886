' Laser printing of a sale (frmSale cmdPrint with CompanySetup.PrintViaLaser set): the invoice rows go through the
' report stand-in to the CUPS queue PDF, whose cups-pdf backend writes them to ~/PDF.
Public Class CrystalReportTests
    <Fact>
    Public Sub SalePrintedViaLaserPrintsItsInvoiceRows()
        FreshDatabase()
        strCompanyID = GetColumnData("CompanyID", "CompanyName")
        strUName = "admin"
        UpdateDetails("CompanySetup", "iPrintViaLaser,wSalesPrintItem", "1~Particulars", "CompanyID=1")
        UpdateDetails("CompanyName", "wSaleFile", "Sale.rpt", "CompanyID=1")
        SaveDetails("SalesDetail", "wInvoiceNo,wProductID,wParticulars,cShopSale,cQuantity,cAmount", "S1~P1~BLUE SHIRT~250~2~500")
        SaveDetails("SalesDetail", "wInvoiceNo,wProductID,wParticulars,cShopSale,cQuantity,cAmount", "S1~P2~GREY TROUSER~400~1~400")
        Using f As New frmSale
            f.Show()
            f.cboTransaction.Text = "S1"
            Dim text As String = Printed(Sub() Click(f.cmdPrint), "BLUE SHIRT")
            Assert.Contains("GREY TROUSER", text)
        End Using
    End Sub
End Class
