''' <summary>
''' Imports data from an older Access database chosen by the user into the current database reached
''' through con, and offers repair passes over the imported rows. The upload handler reads each
''' source table through its own OLE DB connection and writes rows through SaveDetails. Each write
''' pairs a comma-separated column list with a "~"-joined value string in the same order, and
''' cboSoft chooses between Garment and SuperMarket mappings. After purchase headers and details are
''' copied, a renumbering pass gives each header a new Transaction and pushes it to matching detail
''' and serial rows by Name and BillNo. The two extra buttons then copy transaction and detail
''' serial numbers onto StockSerialNo. Every long step drives mdiMain's shared progress bar, count
''' label and status text, and ticks a checkbox when it finishes.
''' </summary>
Public Class frmOldData
    
    ''' <summary>
    ''' Closes the form, then resets the import label on mdiMain to white; Close does not end the
    ''' method, so the second line still runs.
    ''' </summary>
    Private Sub btclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btclose.Click
        Me.Close()
        mdiMain.lblImportOldData.ForeColor = Color.White
    End Sub
    ''' <summary>
    ''' Wraps a value in single quotes and doubles any quote inside it so it can sit in a SQL
    ''' condition string, e.g. it's becomes 'it''s'. A Nothing value would throw on Replace, so
    ''' callers pass ToString results.
    ''' </summary>
    Private Shared Function QuoteText(ByVal value As String) As String
        Return "'" & value.Replace("'", "''") & "'"
    End Function
    ''' <summary>
    ''' Fills in tax for purchase detail rows whose TaxPer is still zero, using the MVAT label of
    ''' their purchase header.
    ''' </summary>
    Private Sub UpdateTax()
        ' Transaction appears once per detail row, so a transaction with several rows is processed
        ' several times; each update targets every row of that Transaction, so the repeats write
        ' the same values.
        Dim DtaFI As New OleDb.OleDbDataAdapter("SELECT Transaction,TaxPer FROM PurchaseDetail WHERE TaxPer = 0 ORDER BY Transaction Desc", con)
        Dim DtsFI As New DataSet
        DtaFI.Fill(DtsFI)
        ' Returns before the progress bar is shown when no row needs tax.
        If DtsFI.Tables(0).Rows.Count = 0 Then Exit Sub
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = DtsFI.Tables(0).Rows.Count
        For i = 0 To DtsFI.Tables(0).Rows.Count - 1
            ' GetTaxRate's result is scaled to a whole percent: a rate of 0.05 gives 5. CInt
            ' rounds half to even, so 12.5 becomes 12. The Transaction value is embedded unquoted
            ' in the lookup condition.
            Dim TaxPer As Integer = CInt(GetTaxRate(GetColumnData("MVATLabel", "PurchaseInformation", "Transaction=" & DtsFI.Tables(0).Rows(i)("Transaction").ToString)) * 100)
            ' OLE DB binds parameters by position, not by name, so TaxPer must be added before
            ' Transaction to match their order in the SQL.
            Dim cmdTaxPer As New OleDb.OleDbCommand("UPDATE PurchaseDetail SET TaxPer=@TaxPer WHERE Transaction=@Transaction", con)
            cmdTaxPer.Parameters.AddWithValue("@TaxPer", TaxPer)
            cmdTaxPer.Parameters.AddWithValue("@Transaction", DtsFI.Tables(0).Rows(i)("Transaction"))
            cmdTaxPer.ExecuteNonQuery()
            ' Runs after the TaxPer update because it reads TaxPer: Amount 200 with TaxPer 5 gives
            ' Tax 10.
            Dim cmdTAX As New OleDb.OleDbCommand("UPDATE PurchaseDetail SET Tax=Amount*TaxPer/100 WHERE Transaction=@Transaction", con)
            cmdTAX.Parameters.AddWithValue("@Transaction", DtsFI.Tables(0).Rows(i)("Transaction"))
            cmdTAX.ExecuteNonQuery()
            cmdTAX.Dispose()
            ' The counter is zero-based, so the last of 5 rows shows 4 Of 5.
            mdiMain.lblCount.Text = i & " Of " & DtsFI.Tables(0).Rows.Count
            mdiMain.PBLoad.PerformStep()
        Next
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub
    ''' <summary>
    ''' Builds a price list row for every product in ProductMaster with a new PNo from GetID, the
    ''' product's Price as purchase rate, its MRP and ShopSale, and a tax name.
    ''' </summary>
    Private Sub ProdPriceListFromProductMaster()
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM ProductMaster", con)
        Dim ds As New DataSet
        da.Fill(ds)
        ' Unlike UpdateTax, the bar is shown even when there are no products; it is hidden again
        ' at the end.
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        If ds.Tables(0).Rows.Count > 0 Then
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' The tax name is found by chaining lookups: the product's TaxPer from
                ' PurchaseDetail, then the TaxMaster row whose TaxRate equals it, then that row's
                ' TaxName.
                SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,wTax", GetID("ProductPriceList", "PNo", "") & "~" & ds.Tables(0).Rows(i)("ProductID").ToString & "~" & ds.Tables(0).Rows(i)("Price").ToString & "~" & ds.Tables(0).Rows(i)("MRP").ToString & "~" & ds.Tables(0).Rows(i)("ShopSale").ToString & "~" & GetColumnData("TaxName", "TaxMaster", "TaxRate=" & GetColumnData("TaxPer", "PurchaseDetail", "ProductID=" & QuoteText(ds.Tables(0).Rows(i)("ProductID").ToString))))
                mdiMain.lblCount.Text = i & " Of " & ds.Tables(0).Rows.Count
                mdiMain.PBLoad.PerformStep()
            Next
        End If
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
        da.Dispose()
    End Sub
    ''' <summary>
    ''' Merges products that share a non-empty barcode. The row met first in descending ProductID
    ''' order is kept. Each other row with that barcode has its price list rows repointed and its
    ''' quantity added to the kept row, and is then deleted.
    ''' </summary>
    Private Sub RemoveDuplicateProduct()
' Restart point: after any merge the loaded list still holds deleted rows, so the whole scan
' begins again from a fresh query. The method only finishes after a pass that finds no duplicates.
RemoveDuplicate:
        mdiMain.ToolStripStatusLabel1.Text = "Finding Duplicate Products...."
        ' With P10 and P09 sharing a barcode, P10 comes first in descending order, so P09 is
        ' folded into P10; when the restarted scan reaches P10, no other row carries that barcode.
        Dim da As New OleDb.OleDbDataAdapter("SELECT Barcode,ProductID FROM ProductMaster WHERE Barcode <>'' ORDER BY ProductID Desc", con)
        Dim ds As New DataSet
        da.Fill(ds)
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        If ds.Tables(0).Rows.Count > 0 Then
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' Looks for every other product with the current row's barcode; parameters are
                ' added in placeholder order because OLE DB binds by position.
                Dim da1 As New OleDb.OleDbDataAdapter("SELECT * FROM ProductMaster WHERE Barcode = @Barcode AND ProductID <> @ProductID", con)
                da1.SelectCommand.Parameters.AddWithValue("@Barcode", ds.Tables(0).Rows(i)("Barcode").ToString)
                da1.SelectCommand.Parameters.AddWithValue("@ProductID", ds.Tables(0).Rows(i)("ProductID").ToString)
                Dim ds1 As New DataSet
                da1.Fill(ds1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    mdiMain.ToolStripStatusLabel1.Text = "Removing Duplicate Products...."
                    For j = 0 To ds1.Tables(0).Rows.Count - 1
                        ' Moves price list entries from the duplicate to the kept ProductID before
                        ' the duplicate is deleted, so they do not point at a removed product.
                        UpdateDetails("ProductPriceList", "wProductID", ds.Tables(0).Rows(i)("ProductID").ToString, "ProductID=" & QuoteText(ds1.Tables(0).Rows(j)("ProductID").ToString))
                        ' Adds the duplicate's quantity to the kept row: 3 on the kept row and 2
                        ' on the duplicate leave 5. Quantity is added before ProductID to match
                        ' placeholder order.
                        Dim cmd As New OleDb.OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID")
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@Quantity", OleDb.OleDbType.Currency).Value = ds1.Tables(0).Rows(j)("Quantity").ToString
                        cmd.Parameters.AddWithValue("@ProductID", ds.Tables(0).Rows(i)("ProductID").ToString)
                        cmd.Connection = con
                        cmd.ExecuteNonQuery()
                        cmd.Dispose()
                        ' Removes the duplicate only after its price list rows and quantity have
                        ' been carried over.
                        DeleteDetails("ProductMaster", "ProductID=" & QuoteText(ds1.Tables(0).Rows(j)("ProductID").ToString))
                        mdiMain.lblCount.Text = j & " Of " & ds1.Tables(0).Rows.Count
                        mdiMain.PBLoad.PerformStep()
                    Next
                    ' Jumps back to the restart point instead of finishing the outer loop; the
                    ' progress bar is reset there with a new maximum.
                    GoTo RemoveDuplicate
                End If
                mdiMain.lblCount.Text = i & " Of " & ds.Tables(0).Rows.Count
                mdiMain.PBLoad.PerformStep()
            Next
        End If
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
        ' Shown only once a full pass finds no shared barcodes.
        MsgBox("Done")
    End Sub
    ''' <summary>
    ''' Copies the tables of a user-chosen older database into the current one in a fixed order,
    ''' mapping columns by the choice in cboSoft. Nothing happens if the dialog is cancelled.
    ''' </summary>
    Private Sub cmdUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpload.Click
        Dim LSOpenFileDialog1 As String
        Dim varConnSO As OleDb.OleDbConnection
        Dim varConnection As String
        Dim LSOpenFileDialog As String
        varConnSO = New System.Data.OleDb.OleDbConnection
        Dim Result As DialogResult = OpenFileDialog1.ShowDialog(Me)
        If Result = Windows.Forms.DialogResult.OK Then
            Try
                Dim fiTemp As New System.IO.FileInfo(OpenFileDialog1.FileName)
                ' Opens the chosen file through the ACE OLE DB provider; all source reads below
                ' use this connection, while writes go through SaveDetails and UpdateDetails.
                varConnection = "Provider=Microsoft.ace.oledb.12.0;Data Source=" & fiTemp.FullName & "; jet oledb:database password=<database-password>"
                varConnSO.ConnectionString = varConnection
                varConnSO.Open()
                LSOpenFileDialog = fiTemp.FullName()
            Finally

            End Try

            ' Serial numbers are copied as they are, with JobNo still holding the source value;
            ' for Garment the renumbering pass further down rewrites it.
            Dim daSSN As New OleDb.OleDbDataAdapter("SELECT * FROM StockSerialNo", varConnSO)
            Dim dsSSN As New DataSet
            daSSN.Fill(dsSSN)
            If dsSSN.Tables(0).Rows.Count > 0 Then
                For i = 0 To dsSSN.Tables(0).Rows.Count - 1
                    SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wJobNo,wOfficeID", dsSSN.Tables(0).Rows(i)("ProductID").ToString & "~" & dsSSN.Tables(0).Rows(i)("SerialNo").ToString & "~" & dsSSN.Tables(0).Rows(i)("Flag").ToString & "~" & dsSSN.Tables(0).Rows(i)("JobNo").ToString & "~" & dsSSN.Tables(0).Rows(i)("OfficeID").ToString)

                Next
            End If

            Dim daPI As New OleDb.OleDbDataAdapter("SELECT * FROM PurchaseInformation", varConnSO)
            Dim dsPI As New DataSet
            daPI.Fill(dsPI)
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = dsPI.Tables(0).Rows.Count

            ' Each header gets a new Transaction from GetID. Garment copies CreditDay and GRAmt,
            ' while SuperMarket copies DueDate and fixes CreditDay at 21. With any other choice no
            ' header is written, but the progress bar still steps.
            If dsPI.Tables(0).Rows.Count > 0 Then
                mdiMain.ToolStripStatusLabel1.Text = "Adding data in PurchaseInformation...."
                For i = 0 To dsPI.Tables(0).Rows.Count - 1
                    If cboSoft.Text = "Garment" Then
                        SaveDetails("PurchaseInformation", "iTransaction,wName,wAddress,wBillNo,dDate,cTotal,wMVATLabel,cMVAT,iDiscountPercent,cDiscount,cOthers,cGrandtotal,cPaid,cBalance,wCompanyID,iCreditDay,wUser,cGRAmt,wEditUser", GetID("PurchaseInformation", "Transaction", "") & "~" & dsPI.Tables(0).Rows(i)("Name").ToString & "~" & dsPI.Tables(0).Rows(i)("Address").ToString & "~" & dsPI.Tables(0).Rows(i)("BillNo").ToString & "~" & dsPI.Tables(0).Rows(i)("Date").ToString & "~" & dsPI.Tables(0).Rows(i)("Total").ToString & "~" & dsPI.Tables(0).Rows(i)("MVATLabel").ToString & "~" & dsPI.Tables(0).Rows(i)("MVAT").ToString & "~" & dsPI.Tables(0).Rows(i)("DiscountPercent").ToString & "~" & dsPI.Tables(0).Rows(i)("Discount").ToString & "~" & dsPI.Tables(0).Rows(i)("Others").ToString & "~" & dsPI.Tables(0).Rows(i)("Grandtotal").ToString & "~" & dsPI.Tables(0).Rows(i)("Paid").ToString & "~" & dsPI.Tables(0).Rows(i)("Balance").ToString & "~" & dsPI.Tables(0).Rows(i)("CompanyID").ToString & "~" & dsPI.Tables(0).Rows(i)("CreditDay").ToString & "~" & dsPI.Tables(0).Rows(i)("User").ToString & "~" & dsPI.Tables(0).Rows(i)("GRAmt").ToString & "~" & dsPI.Tables(0).Rows(i)("EditUser").ToString)
                    ElseIf cboSoft.Text = "SuperMarket" Then
                        SaveDetails("PurchaseInformation", "iTransaction,wName,wAddress,wBillNo,dDate,cTotal,wMVATLabel,cMVAT,iDiscountPercent,cDiscount,cOthers,cGrandtotal,cPaid,cBalance,wCompanyID,wDueDate,iCreditDay,wUser,wEditUser", GetID("PurchaseInformation", "Transaction", "") & "~" & dsPI.Tables(0).Rows(i)("Name").ToString & "~" & dsPI.Tables(0).Rows(i)("Address").ToString & "~" & dsPI.Tables(0).Rows(i)("BillNo").ToString & "~" & dsPI.Tables(0).Rows(i)("Date").ToString & "~" & dsPI.Tables(0).Rows(i)("Total").ToString & "~" & dsPI.Tables(0).Rows(i)("MVATLabel").ToString & "~" & dsPI.Tables(0).Rows(i)("MVAT").ToString & "~" & dsPI.Tables(0).Rows(i)("DiscountPercent").ToString & "~" & dsPI.Tables(0).Rows(i)("Discount").ToString & "~" & dsPI.Tables(0).Rows(i)("Others").ToString & "~" & dsPI.Tables(0).Rows(i)("Grandtotal").ToString & "~" & dsPI.Tables(0).Rows(i)("Paid").ToString & "~" & dsPI.Tables(0).Rows(i)("Balance").ToString & "~" & dsPI.Tables(0).Rows(i)("CompanyID").ToString & "~" & dsPI.Tables(0).Rows(i)("DueDate").ToString & "~" & 21 & "~" & dsPI.Tables(0).Rows(i)("User").ToString & "~" & dsPI.Tables(0).Rows(i)("EditUser").ToString)
                    End If
                    mdiMain.lblCount.Text = i & " Of " & dsPI.Tables(0).Rows.Count
                    mdiMain.PBLoad.PerformStep()
                Next
            End If
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
            ' Each stage ticks its own checkbox once its loop has finished.
            chkPI.Checked = True

            Dim daPD As New OleDb.OleDbDataAdapter("SELECT * FROM PurchaseDetail", varConnSO)
            Dim dsPD As New DataSet
            daPD.Fill(dsPD)
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = dsPD.Tables(0).Rows.Count

            If dsPD.Tables(0).Rows.Count > 0 Then
                mdiMain.ToolStripStatusLabel1.Text = "Adding data in PurchaseDetail...."
                For i = 0 To dsPD.Tables(0).Rows.Count - 1
                    ' Details are written with Transaction 0 because the new header numbers are
                    ' not linked yet; the renumbering pass below sets them by Name and BillNo. The
                    ' double ~ leaves Particulars empty, ShopSalePer is 0 and ShopSale copies
                    ' SaleRate.
                    SaveDetails("PurchaseDetail", "iTransaction,iSrNo,wName,wBillNo,wProductID,wParticulars,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iCompanyID", 0 & "~" & dsPD.Tables(0).Rows(i)("SrNo").ToString & "~" & dsPD.Tables(0).Rows(i)("Name").ToString & "~" & dsPD.Tables(0).Rows(i)("BillNo").ToString & "~" & dsPD.Tables(0).Rows(i)("ProductID").ToString & "~" & "~" & dsPD.Tables(0).Rows(i)("Quantity").ToString & "~" & dsPD.Tables(0).Rows(i)("PurRate").ToString & "~" & dsPD.Tables(0).Rows(i)("SaleRate").ToString & "~" & 0 & "~" & dsPD.Tables(0).Rows(i)("SaleRate").ToString & "~" & dsPD.Tables(0).Rows(i)("Amount").ToString & "~" & dsPD.Tables(0).Rows(i)("CompanyID").ToString)
                    mdiMain.lblCount.Text = i & " Of " & dsPD.Tables(0).Rows.Count
                    mdiMain.PBLoad.PerformStep()
                Next
            End If
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
            chkPD.Checked = True


            ' Reads headers from the current database, not the source, so headers already present
            ' before the import are renumbered too.
            Dim daSSpec As New OleDb.OleDbDataAdapter("SELECT * FROM PurchaseInformation", con)
            Dim dsSSpec As New DataSet
            daSSpec.Fill(dsSSpec)
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = dsSSpec.Tables(0).Rows.Count
            If dsSSpec.Tables(0).Rows.Count > 0 Then
                For i = 0 To dsSSpec.Tables(0).Rows.Count - 1
                    mdiMain.ToolStripStatusLabel1.Text = "Updation PurchaseInformation...."
                    ' Each header gets a fresh ID, written onto it and onto every detail row with
                    ' the same Name and BillNo. If two headers share both values, the later
                    ' iteration overwrites, so both end with the last ID. This pass must follow
                    ' the detail import, since it replaces the zero Transaction on details.
                    Dim strTrans As Integer = GetID("PurchaseInformation", "Transaction", "")
                    UpdateDetails("PurchaseInformation", "iTransaction", strTrans, "[Name]=" & QuoteText(dsSSpec.Tables(0).Rows(i)("Name").ToString) & " AND BillNo=" & QuoteText(dsSSpec.Tables(0).Rows(i)("BillNo").ToString))
                    mdiMain.ToolStripStatusLabel1.Text = "Updation PurchaseDetail...."
                    UpdateDetails("PurchaseDetail", "iTransaction", strTrans, "[Name]=" & QuoteText(dsSSpec.Tables(0).Rows(i)("Name").ToString) & " AND BillNo=" & QuoteText(dsSSpec.Tables(0).Rows(i)("BillNo").ToString))
                    If cboSoft.Text = "Garment" Then
                        mdiMain.ToolStripStatusLabel1.Text = "Updation StockSerialNo...."
                        ' For Garment, serial rows are matched by the OfficeID of the client whose
                        ' ClientName equals the header's Name and by JobNo equal to the BillNo,
                        ' and their JobNo becomes the new Transaction.
                        UpdateDetails("StockSerialNo", "wJobNo", strTrans, "[OfficeID]=" & QuoteText(GetColumnData("OfficeID", "ClientDetail", "[ClientName]=" & QuoteText(dsSSpec.Tables(0).Rows(i)("Name").ToString)).ToString) & " AND JobNo=" & QuoteText(dsSSpec.Tables(0).Rows(i)("BillNo").ToString))
                    End If
                    mdiMain.lblCount.Text = i & " Of " & dsSSpec.Tables(0).Rows.Count
                    mdiMain.PBLoad.PerformStep()
                Next
            End If
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
            chkTP.Checked = True

            Dim daSI As New OleDb.OleDbDataAdapter("SELECT * FROM SalesInformation", varConnSO)
            Dim dsSI As New DataSet
            daSI.Fill(dsSI)
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = dsSI.Tables(0).Rows.Count
            If dsSI.Tables(0).Rows.Count > 0 Then
                For i = 0 To dsSI.Tables(0).Rows.Count - 1
                    ' In the Garment branch, Cash, CashReturn and Seller come from the source's
                    ' Taken, Return and Person; the other branch reads Cash and CashReturn and
                    ' writes no Seller. Both write Margin, Points, TotalQty, AmountSaved and
                    ' Approval as 0.
                    If cboSoft.Text = "Garment" Then
                        SaveDetails("SalesInformation", "wInvoiceNo,wName,dDate,wTime,cTotal,cGrandTotal,cMargin,wAddress,cPaid,cBalance,iCompanyID,cCash,cCashReturn,iEditBill,iDiscountPercent,cDiscount,iPoints,iTotalQty,cAmountSaved,wSeller,wUser,iApproval", dsSI.Tables(0).Rows(i)("InvoiceNo").ToString & "~" & dsSI.Tables(0).Rows(i)("Name").ToString & "~" & dsSI.Tables(0).Rows(i)("Date").ToString & "~" & dsSI.Tables(0).Rows(i)("Time").ToString & "~" & dsSI.Tables(0).Rows(i)("Total").ToString & "~" & dsSI.Tables(0).Rows(i)("Grandtotal").ToString & "~" & 0 & "~" & dsSI.Tables(0).Rows(i)("Address").ToString & "~" & dsSI.Tables(0).Rows(i)("Paid").ToString & "~" & dsSI.Tables(0).Rows(i)("Balance").ToString & "~" & dsSI.Tables(0).Rows(i)("CompanyID").ToString & "~" & dsSI.Tables(0).Rows(i)("Taken").ToString & "~" & dsSI.Tables(0).Rows(i)("Return").ToString & "~" & dsSI.Tables(0).Rows(i)("EditBill").ToString & "~" & dsSI.Tables(0).Rows(i)("DiscountPercent").ToString & "~" & dsSI.Tables(0).Rows(i)("Discount").ToString & "~" & 0 & "~" & 0 & "~" & 0 & "~" & dsSI.Tables(0).Rows(i)("Person").ToString & "~" & dsSI.Tables(0).Rows(i)("User").ToString & "~" & 0)
                    Else
                        SaveDetails("SalesInformation", "wInvoiceNo,wName,dDate,wTime,cTotal,cGrandTotal,cMargin,wAddress,cPaid,cBalance,iCompanyID,cCash,cCashReturn,iEditBill,iDiscountPercent,cDiscount,iPoints,iTotalQty,cAmountSaved,wUser,iApproval", dsSI.Tables(0).Rows(i)("InvoiceNo").ToString & "~" & dsSI.Tables(0).Rows(i)("Name").ToString & "~" & dsSI.Tables(0).Rows(i)("Date").ToString & "~" & dsSI.Tables(0).Rows(i)("Time").ToString & "~" & dsSI.Tables(0).Rows(i)("Total").ToString & "~" & dsSI.Tables(0).Rows(i)("Grandtotal").ToString & "~" & 0 & "~" & dsSI.Tables(0).Rows(i)("Address").ToString & "~" & dsSI.Tables(0).Rows(i)("Paid").ToString & "~" & dsSI.Tables(0).Rows(i)("Balance").ToString & "~" & dsSI.Tables(0).Rows(i)("CompanyID").ToString & "~" & dsSI.Tables(0).Rows(i)("Cash").ToString & "~" & dsSI.Tables(0).Rows(i)("CashReturn").ToString & "~" & dsSI.Tables(0).Rows(i)("EditBill").ToString & "~" & dsSI.Tables(0).Rows(i)("DiscountPercent").ToString & "~" & dsSI.Tables(0).Rows(i)("Discount").ToString & "~" & 0 & "~" & 0 & "~" & 0 & "~" & dsSI.Tables(0).Rows(i)("User").ToString & "~" & 0)
                    End If
                    mdiMain.lblCount.Text = i & " Of " & dsSI.Tables(0).Rows.Count
                    mdiMain.PBLoad.PerformStep()
                Next
            End If
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
            chkSI.Checked = True

            Dim daSD As New OleDb.OleDbDataAdapter("SELECT * FROM SalesDetail", varConnSO)
            Dim dsSD As New DataSet
            daSD.Fill(dsSD)
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = dsSD.Tables(0).Rows.Count
            If dsSD.Tables(0).Rows.Count > 0 Then
                For i = 0 To dsSD.Tables(0).Rows.Count - 1
                    ' The source MRP fills both MRP and ShopSale.
                    SaveDetails("SalesDetail", "wInvoiceNo,iSrNo,wProductID,wSerialNo,wParticulars,cQuantity,cMRP,cAmount,iDiscountPer,cDiscount,wFree,cShopSale,iCompanyID", dsSD.Tables(0).Rows(i)("InvoiceNo").ToString & "~" & dsSD.Tables(0).Rows(i)("SrNo").ToString & "~" & dsSD.Tables(0).Rows(i)("ProductID").ToString & "~" & dsSD.Tables(0).Rows(i)("SerialNo").ToString & "~" & dsSD.Tables(0).Rows(i)("Particulars").ToString & "~" & dsSD.Tables(0).Rows(i)("Quantity").ToString & "~" & dsSD.Tables(0).Rows(i)("MRP").ToString & "~" & dsSD.Tables(0).Rows(i)("Amount").ToString & "~" & dsSD.Tables(0).Rows(i)("DiscountPer").ToString & "~" & dsSD.Tables(0).Rows(i)("Discount").ToString & "~" & dsSD.Tables(0).Rows(i)("Free").ToString & "~" & dsSD.Tables(0).Rows(i)("MRP").ToString & "~" & dsSD.Tables(0).Rows(i)("CompanyID").ToString)
                    mdiMain.lblCount.Text = i & " Of " & dsSD.Tables(0).Rows.Count
                    mdiMain.PBLoad.PerformStep()
                Next
            End If
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
            chkSD.Checked = True

            Dim daPM As New OleDb.OleDbDataAdapter("SELECT * FROM ProductMaster ORDER BY ProductID Desc", varConnSO)
            Dim dsPM As New DataSet
            daPM.Fill(dsPM)
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = dsPM.Tables(0).Rows.Count
            If dsPM.Tables(0).Rows.Count > 0 Then
                mdiMain.ToolStripStatusLabel1.Text = "Adding data in ProductMaster...."
                For i = 0 To dsPM.Tables(0).Rows.Count - 1
                    ' Garment fixes MainCategory to MEN, takes Description from Type and Barcode
                    ' from ShortName, and copies Loose. SuperMarket fixes MainCategory to -,
                    ' copies CutOff and sets Loose to 0. Both set InnerQty to 1.
                    If cboSoft.Text = "Garment" Then
                        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wDescription,wStyleCode,wShade,wsSize,cQuantity,wBarcode,iLoose,cInnerQty", dsPM.Tables(0).Rows(i)("ProductID").ToString & "~" & "MEN" & "~" & dsPM.Tables(0).Rows(i)("Category").ToString & "~" & dsPM.Tables(0).Rows(i)("Brand").ToString & "~" & dsPM.Tables(0).Rows(i)("Type").ToString & "~" & dsPM.Tables(0).Rows(i)("StyleCode").ToString & "~" & dsPM.Tables(0).Rows(i)("Shade").ToString & "~" & dsPM.Tables(0).Rows(i)("Size").ToString & "~" & dsPM.Tables(0).Rows(i)("Quantity").ToString & "~" & dsPM.Tables(0).Rows(i)("ShortName").ToString & "~" & dsPM.Tables(0).Rows(i)("Loose").ToString & "~" & 1)
                    ElseIf cboSoft.Text = "SuperMarket" Then
                        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wDescription,wsSize,cQuantity,wBarcode,iCutOff,iLoose,cInnerQty", dsPM.Tables(0).Rows(i)("ProductID").ToString & "~" & "-" & "~" & dsPM.Tables(0).Rows(i)("Category").ToString & "~" & dsPM.Tables(0).Rows(i)("Brand").ToString & "~" & dsPM.Tables(0).Rows(i)("Description").ToString & "~" & dsPM.Tables(0).Rows(i)("sSize").ToString & "~" & dsPM.Tables(0).Rows(i)("Quantity").ToString & "~" & dsPM.Tables(0).Rows(i)("Barcode").ToString & "~" & dsPM.Tables(0).Rows(i)("CutOff").ToString & "~" & 0 & "~" & 1)
                    End If
                    ' A price list row is added for each product whatever cboSoft holds, with
                    ' Price as purchase rate and MRP as both MRP and ShopSale.
                    SaveDetails("ProductPriceList", "wProductID,cPurRate,cMRP,cShopSale", dsPM.Tables(0).Rows(i)("ProductID").ToString & "~" & dsPM.Tables(0).Rows(i)("Price").ToString & "~" & dsPM.Tables(0).Rows(i)("MRP").ToString & "~" & dsPM.Tables(0).Rows(i)("MRP").ToString)
                    mdiMain.lblCount.Text = i & " Of " & dsPM.Tables(0).Rows.Count
                    mdiMain.PBLoad.PerformStep()
                Next
            End If
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
            chkProductMaster.Checked = True

            ' Writes zeros into columns the imported rows were given no values for; the values are
            ' tilde-joined in column order and the condition argument is empty.
            UpdateDetails("SalesInformation", "cCash,cCashReturn,iApproval", 0 & "~" & CInt(0) & "~" & CInt(0), "")
            UpdateDetails("PurchaseDetail", "cSaleAmount,cDiscPer,cDisc,cTaxPer,cTax,iFreeQty,iSale", 0 & "~" & CInt(0) & "~" & 0 & "~" & CInt(0) & "~" & 0 & "~" & CInt(0) & "~" & CInt(0), "")
            UpdateDetails("PurchaseInformation", "cShopSalePer,cGRAmt,cTotalSaleAmt,cCreditDay", 0 & "~" & 0 & "~" & 0 & "~" & 0, "")


            ' The join yields one row per client and contact pair, so a client with two contacts
            ' produces two ContactBook entries and a client with none produces none.
            Dim daCD As New OleDb.OleDbDataAdapter("SELECT * FROM ClientDetail,ContactPerson WHERE ClientDetail.OfficeID=ContactPerson.OfficeID", varConnSO)
            Dim dsCD As New DataSet
            daCD.Fill(dsCD)
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = dsCD.Tables(0).Rows.Count
            If dsCD.Tables(0).Rows.Count > 0 Then
                For i = 0 To dsCD.Tables(0).Rows.Count - 1
                    mdiMain.ToolStripStatusLabel1.Text = "Updation ClientDetails...."
                    ' Each entry takes a new SrNo from GetID before it is saved. State and country
                    ' are fixed literals, the phone comes from CellNo, the person from Name and
                    ' the VAT column from WaistSize.
                    Dim SrNo As Integer = GetID("ContactBook", "SrNo", "")

                    SaveDetails("ContactBook", "iSrNo,wClientName,wCategory,wAddress,wCity,wStates,wEmailID,wCountry,wPhoneNo,wPerson,wBusiness,wOfficeNo,wVAT", SrNo & "~" & dsCD.Tables(0).Rows(i)("ClientName").ToString & "~" & dsCD.Tables(0).Rows(i)("Category").ToString & "~" & dsCD.Tables(0).Rows(i)("Address").ToString & "~" & dsCD.Tables(0).Rows(i)("City").ToString & "~" & "MAHARASHTRA" & "~" & dsCD.Tables(0).Rows(i)("Email").ToString & "~" & "INDIA" & "~" & dsCD.Tables(0).Rows(i)("CellNo").ToString & "~" & dsCD.Tables(0).Rows(i)("Name").ToString & "~" & dsCD.Tables(0).Rows(i)("Business").ToString & "~" & dsCD.Tables(0).Rows(i)("OfficeNo").ToString & "~" & dsCD.Tables(0).Rows(i)("WaistSize").ToString)
                    mdiMain.lblCount.Text = i & " Of " & dsCD.Tables(0).Rows.Count
                    mdiMain.PBLoad.PerformStep()
                Next
            End If
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
            chkSD.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Repeats the renumbering pass from the upload handler on its own. Each header in the current
    ''' database gets a fresh Transaction, which is pushed to its detail rows by Name and BillNo
    ''' and, for Garment, to matching StockSerialNo JobNo values.
    ''' </summary>
    Private Sub PurchaseTransaction()
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM PurchaseInformation", con)
        Dim ds As New DataSet
        da.Fill(ds)
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        If ds.Tables(0).Rows.Count > 0 Then
            For i = 0 To ds.Tables(0).Rows.Count - 1
                mdiMain.ToolStripStatusLabel1.Text = "Updation PurchaseInformation...."
                Dim strTrans As Integer = GetID("PurchaseInformation", "Transaction", "")
                UpdateDetails("PurchaseInformation", "iTransaction", strTrans, "[Name]=" & QuoteText(ds.Tables(0).Rows(i)("Name").ToString) & " AND BillNo=" & QuoteText(ds.Tables(0).Rows(i)("BillNo").ToString))
                mdiMain.ToolStripStatusLabel1.Text = "Updation PurchaseDetail...."
                UpdateDetails("PurchaseDetail", "iTransaction", strTrans, "[Name]=" & QuoteText(ds.Tables(0).Rows(i)("Name").ToString) & " AND BillNo=" & QuoteText(ds.Tables(0).Rows(i)("BillNo").ToString))
                If cboSoft.Text = "Garment" Then
                    mdiMain.ToolStripStatusLabel1.Text = "Updation StockSerialNo...."
                    UpdateDetails("StockSerialNo", "wJobNo", strTrans, "[OfficeID]=" & QuoteText(GetColumnData("OfficeID", "ClientDetail", "[ClientName]=" & QuoteText(ds.Tables(0).Rows(i)("Name").ToString)).ToString) & " AND JobNo=" & QuoteText(ds.Tables(0).Rows(i)("BillNo").ToString))
                End If
                mdiMain.lblCount.Text = i & " Of " & ds.Tables(0).Rows.Count
                mdiMain.PBLoad.PerformStep()
            Next
        End If
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub
    ''' <summary>
    ''' For Garment, copies each header's current Transaction into JobNo1 of serial rows found by
    ''' the client's OfficeID and a JobNo equal to the BillNo; for other choices the loop only
    ''' advances the progress bar.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM PurchaseInformation", con)
        Dim ds As New DataSet
        da.Fill(ds)
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        If ds.Tables(0).Rows.Count > 0 Then
            For i = 0 To ds.Tables(0).Rows.Count - 1
                mdiMain.ToolStripStatusLabel1.Text = "Updation PurchaseInformation...."
                mdiMain.ToolStripStatusLabel1.Text = "Updation StockSerialNo...."
                If cboSoft.Text = "Garment" Then
                    mdiMain.ToolStripStatusLabel1.Text = "Updation StockSerialNo...."
                    UpdateDetails("StockSerialNo", "iJobNo1", ds.Tables(0).Rows(i)("Transaction").ToString, "[OfficeID]=" & QuoteText(GetColumnData("OfficeID", "ClientDetail", "[ClientName]=" & QuoteText(ds.Tables(0).Rows(i)("Name").ToString)).ToString) & " AND JobNo=" & QuoteText(ds.Tables(0).Rows(i)("BillNo").ToString))
                End If
                mdiMain.lblCount.Text = i & " Of " & ds.Tables(0).Rows.Count
                mdiMain.PBLoad.PerformStep()
            Next
        End If
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
        chkTP.Checked = True
    End Sub

    ''' <summary>
    ''' Gives each serial row the SrNo of its purchase detail line, matching rows where JobNo equals
    ''' the detail's Transaction and ProductID is the same. This depends on JobNo already holding
    ''' Transaction numbers, which the renumbering pass writes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim da As New OleDb.OleDbDataAdapter("SELECT SrNo,ProductID,Transaction FROM PurchaseDetail", con)
        Dim ds As New DataSet
        da.Fill(ds)
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        If ds.Tables(0).Rows.Count > 0 Then
            For i = 0 To ds.Tables(0).Rows.Count - 1
                mdiMain.ToolStripStatusLabel1.Text = "Updation StockSerialNo...."
                ' Transaction is embedded unquoted as a number, while ProductID is quoted through
                ' QuoteText.
                UpdateDetails("StockSerialNo", "iJobSrNo", ds.Tables(0).Rows(i)("SrNo").ToString, "[JobNo]=" & ds.Tables(0).Rows(i)("Transaction").ToString & " AND ProductID=" & QuoteText(ds.Tables(0).Rows(i)("ProductID").ToString))
                mdiMain.lblCount.Text = i & " Of " & ds.Tables(0).Rows.Count
                mdiMain.PBLoad.PerformStep()
            Next
        End If
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub
End Class
