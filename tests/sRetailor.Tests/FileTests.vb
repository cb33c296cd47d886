' File tab: company details, company setup, database update (a category deleted), schema update and the import of an
' older database's data.
Public Class FileTests
    ''' <summary>
    ''' FreshDatabase runs before the shared company ID is read from the CompanyName table and the
    ''' user name is set to admin.
    ''' </summary>
    Public Sub New()
        FreshDatabase()
        strCompanyID = GetColumnData("CompanyID", "CompanyName")
        strUName = "admin"
    End Sub

    <Fact>
    Public Sub CompanyDetailsAreEditedAndAdded()
        Using f As New frmCompanyMaster
            f.Show()
            ' The first list item is focused before the double-click, which loads that company
            ' into the fields for editing.
            f.lstProduct.Items(0).Focused = True
            Fire(f.lstProduct, "DoubleClick")
            f.txtAddress.Text = "MAIN ROAD"
            Answered(Sub() f.cmdSave.PerformClick())
            ' Once the edit is saved, Add starts a second company, which gets CompanyID 2, so the
            ' list then holds two.
            f.cmdAdd.PerformClick()
            f.txtName.Text = "SHOP TWO"
            f.txtAddress.Text = "STATION ROAD"
            Answered(Sub() f.cmdSave.PerformClick())
            Assert.Equal(2, f.lstProduct.Items.Count)
        End Using
        ' The edit changes only the address; the name and the PDF barcode printer stay as they
        ' were.
        Assert.Equal("sRetailor~MAIN ROAD~PDF", GetColumnDataMulti("CompanyName,Address,BarcodePrinter", "CompanyName", "CompanyID=1"))
        Assert.Equal("SHOP TWO~STATION ROAD", GetColumnDataMulti("CompanyName,Address", "CompanyName", "CompanyID=2"))
    End Sub

    ''' <summary>The setup grid's row of that CompanySetup column.</summary>
    Private Shared Function Switch(ByVal f As frmCompanySetup, ByVal name As String) As DataGridViewRow
        ' Finds the setup row by its gShortName cell, the CompanySetup column it stands for; First
        ' throws if no row carries that name.
        Return f.dgvSetup.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("gShortName").Value) = name)
    End Function

    <Fact>
    Public Sub CompanySetupSavesTheSwitchesAndReadsThemBack()
        Using f As New frmCompanySetup
            f.Show()
            ' gSelect holds Yes or No and is saved as 1 or 0, while gDetails holds the text of a
            ' column such as Brandwise.
            Switch(f, "PShade").Cells("gSelect").Value = "Yes"
            Switch(f, "Brandwise").Cells("gDetails").Value = "CEDAR"
            Answered(Sub() f.cmdSave.PerformClick())
        End Using
        ' PShade was switched on and IMEI left alone, so the three columns read 1~0~CEDAR.
        Assert.Equal("1~0~CEDAR", GetColumnDataMulti("PShade,IMEI,Brandwise", "CompanySetup", "CompanyID=1"))
        ' A new form reloads the grid from the table, showing the stored 1 and 0 as Yes and No
        ' again.
        Using f As New frmCompanySetup
            f.Show()
            Assert.Equal("Yes", Switch(f, "PShade").Cells("gSelect").Value)
            Assert.Equal("No", Switch(f, "IMEI").Cells("gSelect").Value)
            Assert.Equal("CEDAR", Switch(f, "Brandwise").Cells("gDetails").Value)
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseUpdateDeletesACategorysProductsAndSerials()
        ' Two categories, each with one product and one serial row under the same serial number
        ' 0001.
        SaveDetails("ProductMaster", "wProductID,wCategory", "000001~SHIRT")
        SaveDetails("ProductMaster", "wProductID,wCategory", "000002~JEANS")
        SaveDetails("StockSerialNo", "wProductID,wSerialNo", "000001~0001")
        SaveDetails("StockSerialNo", "wProductID,wSerialNo", "000002~0001")
        Using f As New frmDatabaseManage
            f.Show()
            f.cboCategory.SelectedItem = "SHIRT"
            f.cmdUpdate.PerformClick()
        End Using
        ' Update removed SHIRT's product and its serial row, so only 000002 is left in both
        ' tables.
        Assert.Equal("1~000002", GetColumnDataMulti("COUNT(*),MAX(ProductID)", "ProductMaster"))
        Assert.Equal("1~000002", GetColumnDataMulti("COUNT(*),MAX(ProductID)", "StockSerialNo"))
    End Sub

    <Fact>
    Public Sub SchemaUpdateAddsADroppedColumnAndTableAgain()
        ' an older schema: TaxMaster without its Category column, and no EmailSend table
        Process.Start(New ProcessStartInfo("sqlite3", """" & IO.Path.Combine(Application.StartupPath, "Database.mdb") & """ ""ALTER TABLE TaxMaster DROP COLUMN Category; DROP TABLE EmailSend""") With {.UseShellExecute = False}).WaitForExit()
        ' The sqlite3 command above drops TaxMaster's Category column and the EmailSend table to
        ' give an older schema, which the update must restore.
        Using f As New frmUpdateDatabase
            f.Show()
            Answered(Sub() f.btnUpdateDB.PerformClick())
        End Using
        ' The only message shown is the completion notice.
        Assert.Equal({"Updation Complete."}, Messages)
        ' Rows saved into the restored column and table read back, which shows both exist again.
        SaveDetails("TaxMaster", "iSrNo,wCategory,wTaxName", "1~SHIRT~GST 5")
        SaveDetails("EmailSend", "wEmailID,wName", "asha@shop.example~ASHA")
        Assert.Equal("SHIRT", GetColumnData("Category", "TaxMaster", "SrNo=1"))
        Assert.Equal("ASHA", GetColumnData("Name", "EmailSend"))
    End Sub

    <Fact>
    Public Sub OldDatabasesBillsSalesAndProductsAreImported()
        Dim old As String = IO.Path.Combine(Application.StartupPath, "old.mdb")
        ' old.mdb is deleted and rebuilt from the SQL script by sqlite3 each run, so no earlier
        ' copy is read.
        IO.File.Delete(old)
        Dim script As String = IO.Path.Combine(Application.StartupPath, "data", "old-data.sql")
        Process.Start(New ProcessStartInfo("sqlite3", """" & old & """ "".read '" & script & "'""") With {.UseShellExecute = False}).WaitForExit()
        Using f As New frmOldData
            f.Show()
            f.cboSoft.Text = "SuperMarket"
            f.OpenFileDialog1.FileName = old
            Answered(Sub() f.cmdUpload.PerformClick())
        End Using
        ' The imported bill gets a Transaction number in this database, so it is found by bill
        ' number, supplier and total, and that number then finds its detail row.
        Dim bill As String = GetColumnData("Transaction", "PurchaseInformation", "BillNo='OB1' AND Name='OLD SUPPLIER' AND GrandTotal=300")
        Assert.Equal("000005~10~30", GetColumnDataMulti("ProductID,Quantity,PurRate", "PurchaseDetail", "Transaction=" & bill))
        Assert.Equal("RAVI~80", GetColumnDataMulti("Name,GrandTotal", "SalesInformation", "InvoiceNo='000077'"))
        Assert.Equal("000005~2~80", GetColumnDataMulti("ProductID,Quantity,Amount", "SalesDetail", "InvoiceNo='000077'"))
        ' The product row and its price list take category, brand, stock, barcode, purchase rate
        ' and MRP from the old data.
        Assert.Equal("SOAP~LUX~8~8901", GetColumnDataMulti("Category,Brand,Quantity,Barcode", "ProductMaster", "ProductID='000005'"))
        Assert.Equal("30~40", GetColumnDataMulti("PurRate,MRP", "ProductPriceList", "ProductID='000005'"))
    End Sub

    <Fact>
    Public Sub CompanyWebsiteIsSaved()
        FreshDatabase()
        Using f As New frmCompanyMaster
            f.Show()
            f.lstProduct.Items(0).Focused = True
            Fire(f.lstProduct, "DoubleClick")
            ' The website is saved through the same edit path as the address.
            f.txtWebsite.Text = "SHOP.EXAMPLE"
            Answered(Sub() f.cmdSave.PerformClick())
        End Using
        Assert.Equal("SHOP.EXAMPLE", GetColumnData("WebSite", "CompanyName", "CompanyID=1"))
    End Sub
End Class
