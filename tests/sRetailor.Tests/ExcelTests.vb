' Excel exports, through the Excel stand-in: the brand-wise daily stock files written when the main window closes, and
' the stock report's pivot of the products.
Imports System.Globalization

Public Class ExcelTests

    Public Sub New()
        FreshDatabase()
        strCompanyID = GetColumnData("CompanyID", "CompanyName")
        strUName = "admin"
    End Sub

    ''' <summary>
    ''' Reads an export line by line and strips trailing tabs, so a row whose last cells are empty
    ''' compares as its filled cells only.
    ''' </summary>
    Private Shared Function Lines(ByVal path As String) As String()
        Return IO.File.ReadAllLines(path).Select(Function(l) l.TrimEnd(ControlChars.Tab)).ToArray
    End Function

    <Fact>
    Public Sub ClosingWithBrandwiseWritesEachBrandsStockGrid()
        ' Brandwise holds a comma list of brands, and closing the main window writes one .xls per
        ' listed brand into a DailyStock folder named by today's date as ddMMyyyy, such as
        ' 05032016.
        UpdateDetails("CompanySetup", "wBrandwise", "AMANTE,ENAMOR", "CompanyID=" & strCompanyID)
        SaveDetails("ProductMaster", "wProductID,wBrand,wStyleCode,wShade,wsSize,cQuantity", "000001~AMANTE~A10~BLACK~32B~5")
        SaveDetails("ProductMaster", "wProductID,wBrand,wStyleCode,wShade,wsSize,cQuantity", "000002~AMANTE~A10~BLACK~34B~3")
        ' A zero-quantity product still gets its row (A20 RED C), but no quantity goes in its 32
        ' cell, which is why Lines trims the tabs.
        SaveDetails("ProductMaster", "wProductID,wBrand,wStyleCode,wShade,wsSize,cQuantity", "000003~AMANTE~A20~RED~32C~0")
        SaveDetails("ProductMaster", "wProductID,wBrand,wStyleCode,wShade,wsSize,cQuantity", "000004~ENAMOR~E5~WHITE~36D~2")
        Dim day As String = IO.Path.Combine(Application.StartupPath, "DailyStock", Date.Today.ToString("ddMMyyyy", CultureInfo.InvariantCulture))
        ' The day's folder is removed first, so the asserts read only what this close writes.
        If IO.Directory.Exists(day) Then IO.Directory.Delete(day, True)

        Dim main As mdiMain = LogIn()
        CloseMain(main, True)

        ' Each size code is split into band and cup: 32B and 34B become the columns 32 and 34
        ' under cup B, so A10 BLACK shows 5 and 3 side by side.
        Assert.Equal({"ProductID" & vbTab & "Pattern" & vbTab & "Color" & vbTab & "Cup" & vbTab & "32" & vbTab & "34",
                      vbTab & "A10" & vbTab & "BLACK" & vbTab & "B" & vbTab & "5" & vbTab & "3",
                      vbTab & "A20" & vbTab & "RED" & vbTab & "C"}, Lines(IO.Path.Combine(day, "AMANTE.xls")))
        ' ENAMOR's grid has only the bands its own products use, here 36.
        Assert.Equal({"ProductID" & vbTab & "Pattern" & vbTab & "Color" & vbTab & "Cup" & vbTab & "36",
                      vbTab & "E5" & vbTab & "WHITE" & vbTab & "D" & vbTab & "2"}, Lines(IO.Path.Combine(day, "ENAMOR.xls")))
    End Sub

    <Fact>
    Public Sub ClosingWithOneBrandWritesItsStockGrid()
        ' A single brand with no comma gives the same grid as one taken from a list.
        UpdateDetails("CompanySetup", "wBrandwise", "ENAMOR", "CompanyID=" & strCompanyID)
        SaveDetails("ProductMaster", "wProductID,wBrand,wStyleCode,wShade,wsSize,cQuantity", "000001~ENAMOR~E5~WHITE~36D~2")
        Dim day As String = IO.Path.Combine(Application.StartupPath, "DailyStock", Date.Today.ToString("ddMMyyyy", CultureInfo.InvariantCulture))
        If IO.Directory.Exists(day) Then IO.Directory.Delete(day, True)

        CloseMain(LogIn(), True)

        Assert.Equal({"ProductID" & vbTab & "Pattern" & vbTab & "Color" & vbTab & "Cup" & vbTab & "36",
                      vbTab & "E5" & vbTab & "WHITE" & vbTab & "D" & vbTab & "2"}, Lines(IO.Path.Combine(day, "ENAMOR.xls")))
    End Sub

    <Fact>
    Public Sub StockReportExcelShowsThePivotOfTheProducts()
        ' Three products spread over two descriptions and three style codes.
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,wDescription,wStyleCode,wsSize,cQuantity", "000001~BRA~AMANTE~PADDED~A20~32B~5")
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,wDescription,wStyleCode,wsSize,cQuantity", "000002~BRA~AMANTE~WIRED~A10~34B~3")
        SaveDetails("ProductMaster", "wProductID,wCategory,wBrand,wDescription,wStyleCode,wsSize,cQuantity", "000003~BRA~ENAMOR~PADDED~E5~36D~2")
        ' Excel has no window here: the stand-in writes the shown workbook (Book1) to the current folder.
        Dim shown As String = IO.Path.Combine(Environment.CurrentDirectory, "Book1.txt")
        ' Deleted first, so a workbook left from an earlier run can't pass the assert.
        IO.File.Delete(shown)

        Using f As New frmReportStock
            f.Show()
            ' Messages staying empty afterwards shows the click raised no message box.
            Answered(Sub() f.btnExcel.PerformClick())
        End Using

        Assert.Empty(Messages)
        ' Every field other than the row and column fields becomes a page filter set to (All);
        ' Description runs down the rows and Stylecode across, and the body rows carry only their
        ' labels, PADDED and WIRED, with no quantities.
        Assert.Equal({"ProductID" & vbTab & "(All)", "Category" & vbTab & "(All)", "Brand" & vbTab & "(All)",
                      "sSize" & vbTab & "(All)", "Quantity" & vbTab & "(All)", "",
                      vbTab & "Stylecode",
                      "Description" & vbTab & "A10" & vbTab & "A20" & vbTab & "E5",
                      "PADDED", "WIRED"}, Lines(shown))
    End Sub
End Class
