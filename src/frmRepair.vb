''' <summary>
''' Runs maintenance passes over the database through the connection con and helpers such as
''' UpdateDetails, SaveDetails, GetID and GetColumnData. The repair button drives StockCheck, which
''' matches scanned StockCheck codes against StockSerialNo and, for each known product, books a
''' one-unit purchase, a serial row and a stock increment. Other routines recompute last-sold dates,
''' tax, serial rows, job serial numbers and purchase rates by loading a DataSet and issuing one
''' update per row. Long passes report through mdiMain's PBLoad progress bar and lblCount label,
''' which are shown before the loop and hidden after it.
''' </summary>
Public Class frmRepair


    ''' <summary>
    ''' Runs one query per product to find its latest sale date, found by joining SalesInformation
    ''' to SalesDetail on InvoiceNo and taking the newest row. A product with a sale gets that date
    ''' written, and a product with none gets an empty value.
    ''' </summary>
    Private Sub LastSold()
        Dim ad As OleDb.OleDbDataAdapter
        ad = New OleDb.OleDbDataAdapter("SELECT ProductID FROM ProductMaster", con)

        Dim ds As New DataSet
        ad.Fill(ds)

        If ds.Tables(0).Rows.Count > 0 Then
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim ad1 As OleDb.OleDbDataAdapter
                ad1 = New OleDb.OleDbDataAdapter("SELECT top 1 [Date] FROM SalesInformation,SalesDetail WHERE SalesInformation.InvoiceNo=SalesDetail.InvoiceNo AND ProductID=@ProductID Order By [Date] Desc", con)
                ad1.SelectCommand.Parameters.AddWithValue("@ProductID", ds.Tables(0).Rows(i)(0).ToString)

                Dim ds1 As New DataSet
                ad1.Fill(ds1)

                If ds1.Tables(0).Rows.Count > 0 Then
                    ' The product ID is placed inside a quoted criteria string, so any single
                    ' quote is doubled to keep the literal intact.
                    UpdateDetails("ProductMaster", "wLastSold", ds1.Tables(0).Rows(0)(0).ToString, "ProductID='" & Replace(ds.Tables(0).Rows(i)(0).ToString, "'", "''") & "'")
                Else
                    UpdateDetails("ProductMaster", "dLastSold", "", "ProductID='" & Replace(ds.Tables(0).Rows(i)(0).ToString, "'", "''") & "'")
                End If
            Next
        End If
        
    End Sub

    Private Sub PIDinBarcode()
       
    End Sub

    Private Sub UpdateTransactionPurchase()
        ' Passes an empty criteria string to both helpers.
        UpdateDetails("PurchaseInformation", "wTransaction", GetID("PurchaseInformation", "Transaction", ""), "")
    End Sub

    ''' <summary>
    ''' Only detail rows whose TaxPer is still 0 are picked up. Each one has its tax rate looked up
    ''' through its purchase header's MVATLabel.
    ''' </summary>
    Private Sub UpdateTax()
        Dim ad As New OleDb.OleDbDataAdapter("SELECT Transaction,TaxPer FROM PurchaseDetail WHERE TaxPer = 0 ORDER BY Transaction Desc", con)
        Dim ds As New DataSet
        ad.Fill(ds)
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' The rate is scaled to a whole percentage; for example, a rate of 0.05 becomes 5.
            Dim MyTax As Integer = CInt(GetTaxRate(GetColumnData("MVATLabel", "PurchaseInformation", "Transaction=" & ds.Tables(0).Rows(i)("Transaction").ToString)) * 100)
            Dim cmd As New OleDb.OleDbCommand("UPDATE PurchaseDetail SET TaxPer=" & MyTax & " WHERE Transaction=" & ds.Tables(0).Rows(i)("Transaction").ToString, con)
            cmd.ExecuteNonQuery()

            ' This must run after the TaxPer update because it reads TaxPer. For example, Amount
            ' 200 with TaxPer 5 gives Tax 10. Both updates cover every detail row of the
            ' transaction, so a transaction with several zero rows is recomputed once per row.
            Dim cmd1 As New OleDb.OleDbCommand("UPDATE PurchaseDetail SET Tax=Amount*TaxPer/100 WHERE Transaction=" & ds.Tables(0).Rows(i)("Transaction").ToString, con)
            cmd1.ExecuteNonQuery()
            cmd1.Dispose()

            mdiMain.lblCount.Text = i & " Of " & ds.Tables(0).Rows.Count
            mdiMain.PBLoad.PerformStep()
        Next
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub


    ''' <summary>
    ''' Builds serial rows for the detail lines of transaction 29, one row per unit of Quantity,
    ''' with job number 29 and office 10.
    ''' </summary>
    Private Sub UpdateSerial()
        Dim ad As New OleDb.OleDbDataAdapter("SELECT * FROM PurchaseDetail WHERE Transaction=29", con)
        Dim ds As New DataSet
        ad.Fill(ds)

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

            ' Val returns 0 for a non-numeric ID, so such IDs also pass this test.
            If Val(ds.Tables(0).Rows(i)("ProductID").ToString) < 1002 Then
                For j As Integer = 1 To Val(ds.Tables(0).Rows(i)("Quantity").ToString)
                    ' GetID is called again for each unit after the previous row is saved. Its
                    ' result is padded to four digits, so 7 becomes "0007".
                    SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wJobNo,wOfficeID,iJobSrNo", ds.Tables(0).Rows(i)("ProductID").ToString & "~" & Format(GetID("StockSerialNo", "SerialNo", "ProductID='" & ds.Tables(0).Rows(i)("ProductID").ToString & "'"), "0000") & "~" & 0 & "~" & 29 & "~" & 10 & "~" & ds.Tables(0).Rows(i)("SrNo").ToString)
                Next
            End If

        Next
    End Sub

    ''' <summary>
    ''' Fills each blank JobSrNo with the SrNo of the purchase detail line whose Transaction equals
    ''' the serial row's JobNo for the same product.
    ''' </summary>
    Private Sub UpdateJobSrNo()
        Dim ad As New OleDb.OleDbDataAdapter("SELECT * FROM StockSerialNo Order By JobSrNo", con)
        Dim ds As New DataSet
        ad.Fill(ds)
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(i)("JobSrNo").ToString = "" Then
                UpdateDetails("StockSerialNo", "iJobSrNo", GetColumnData("SrNo", "PurchaseDetail", "ProductID='" & Replace(ds.Tables(0).Rows(i)("ProductID").ToString, "'", "''") & "' AND Transaction=" & ds.Tables(0).Rows(i)("JobNo").ToString), "ProductID='" & Replace(ds.Tables(0).Rows(i)("ProductID").ToString, "'", "''") & "' AND SerialNo='" & Replace(ds.Tables(0).Rows(i)("SerialNo").ToString, "'", "''") & "'")
                ' The bar steps only for rows that are filled, so it stops short of Maximum when
                ' some rows already had a JobSrNo.
                mdiMain.PBLoad.PerformStep()
            End If
            mdiMain.lblCount.Text = i & " Of " & ds.Tables(0).Rows.Count

        Next
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    Private Sub btnRepair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRepair.Click
        Call StockCheck()
        MsgBox("Done")
    End Sub

    Private Sub StockCheck()
        ' A StockCheck code is already accounted for when it equals some StockSerialNo ProductID
        ' followed by its SerialNo. Only codes that match no such pair are loaded.
        Dim ad As New OleDb.OleDbDataAdapter("SELECT * FROM StockCheck WHERE ProductID Not in(SELECT PRODUCTID+SerialNo FROM StockSerialNo)", con)
        Dim ds As New DataSet
        ad.Fill(ds)
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' A 10-character code is split into a 6-character product ID and a 4-character serial.
            ' For example, "ABC1230007" gives "ABC123" and "0007". Codes of any other length are
            ' marked PENDING.
            If ds.Tables(0).Rows(i)("ProductID").ToString.Length = 10 Then
                Dim PID As String = ds.Tables(0).Rows(i)("ProductID").ToString.Substring(0, 6)
                Dim SerialNo As String = ds.Tables(0).Rows(i)("ProductID").ToString.Substring(6, 4)
                Dim PIDText As String = Replace(PID, "'", "''")
                Dim SerialNoText As String = Replace(SerialNo, "'", "''")
                If GetColumnData("COUNT(*)", "ProductMaster", "ProductID ='" & PIDText & "'") <> 0 Then

                    UpdateDetails("StockCheck", "wRemark", "DONE", "MID(ProductID,1,6) ='" & PIDText & "' AND MID(ProductID,7,4) ='" & SerialNoText & "'")


                    ' A single transaction number is shared by the purchase header, the detail
                    ' line and the serial row below.
                    Dim Trans As Integer = GetID("PurchaseInformation", "Transaction", "")
                    Dim PurRate() As String = GetColumnDataMulti("PurRate,MRP,ShopSale", "ProductPriceList", "ProductID ='" & PIDText & "'").Split("~")
                    ' Purchase rows are written only when the price lookup splits on "~" into more
                    ' than one value. The serial row and the stock increment that follow run
                    ' either way.
                    If UBound(PurRate) <> 0 Then
                        SaveDetails("PurchaseInformation", "iTransaction,wName,dDate,wBillNo,wGrandtotal,iCompanyID", Trans & "~" & GetColumnData("Brand", "ProductMaster", "ProductID ='" & PIDText & "'") & "~" & FormatDateTime(Today.Date, DateFormat.ShortDate) & "~" & Trans & "~" & PurRate(0) & "~" & strCompanyID)
                        SaveDetails("PurchaseDetail", "iTransaction,iSrNo,wProductID,cQuantity,cPurRate,cSaleRate,cShopSale,cAmount,iCompanyID", Trans & "~" & 1 & "~" & PID & "~" & 1 & "~" & PurRate(0) & "~" & PurRate(1) & "~" & PurRate(2) & "~" & PurRate(0) & "~" & strCompanyID)
                    End If

                    SaveDetails("StockSerialNo", "wProductID,wSerialNo,iJobNo,iJobSrNo", PID & "~" & SerialNo & "~" & Trans & "~" & 1)

                    ' OleDb binds parameters by position, not by name, so the parameters must be
                    ' added in the order they appear in the SQL.
                    Dim cmd As New OleDb.OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID", con)
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@Quantity", OleDb.OleDbType.Currency).Value = 1
                    cmd.Parameters.AddWithValue("@ProductID", PID)
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                Else
                    UpdateDetails("StockCheck", "wRemark", "PENDING", "MID(ProductID,1,6) ='" & PIDText & "' AND MID(ProductID,7,4) ='" & SerialNoText & "'")
                End If
            Else
                UpdateDetails("StockCheck", "wRemark", "PENDING", "ProductID ='" & Replace(ds.Tables(0).Rows(i)("ProductID").ToString, "'", "''") & "'")
            End If

            mdiMain.lblCount.Text = i & " Of " & ds.Tables(0).Rows.Count
            mdiMain.PBLoad.PerformStep()
        Next
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub


    ''' <summary>
    ''' Sets PurRate to ShopSale less the entered percentage for the chosen bill. For example,
    ''' ShopSale 500 at 20 gives 400. Non-numeric text counts as 0.
    ''' </summary>
    Private Sub UpdatePurRate()
        Dim cmd As New OleDb.OleDbCommand("UPDATE PurchaseDetail SET PurRate=ShopSale - (ShopSale * " & Val(txtPercentage.Text) & "/100) WHERE BillNo=@BillNo", con)
        cmd.Parameters.AddWithValue("@BillNo", cboBillNo.Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()

        ' Must follow the PurRate update because Amount is derived from the new rate.
        Dim cmd1 As New OleDb.OleDbCommand("UPDATE PurchaseDetail SET Amount=PurRate * Quantity WHERE BillNo=@BillNo", con)
        cmd1.Parameters.AddWithValue("@BillNo", cboBillNo.Text)
        cmd1.ExecuteNonQuery()
        cmd1.Dispose()

        ' The price list is keyed by transaction, so the bill number is first resolved to its
        ' Transaction in PurchaseInformation.
        Dim cmd2 As New OleDb.OleDbCommand("UPDATE ProductPriceList SET PurRate=ShopSale - (ShopSale * " & Val(txtPercentage.Text) & "/100) WHERE Transaction=" & GetColumnData("Transaction", "PurchaseInformation", "BillNo='" & Replace(cboBillNo.Text, "'", "''") & "'"), con)
        cmd2.ExecuteNonQuery()
        cmd2.Dispose()
    End Sub


    Private Sub btBillBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBillBack.Click
        Me.Close()
        ' Restores the main window's database panel and repair label after this form closes.
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblRepair.ForeColor = Color.White
    End Sub

    Private Sub frmRepair_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnNullStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNullStock.Click
        ' Each column is written separately, only for rows where that column currently holds an
        ' empty string.
        UpdateDetails("ProductMaster", "wStyleCode", "", "StyleCode=''")
        UpdateDetails("ProductMaster", "wShade", "", "Shade=''")
        UpdateDetails("ProductMaster", "wsSize", "", "sSize=''")
    End Sub
End Class
