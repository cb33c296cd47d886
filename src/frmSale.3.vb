' Point-of-sale scanning and reset logic for the sale form. DisplayScanRecord turns one scan into
' a grid line: for a serial-numbered item it checks and, if needed, registers the serial in stock,
' then it picks or adds a row, prices it, works out tax and ends with TotalQty and
' CalculateAmount. It reads form-level state: strProductID and strSerialNo for the current scan,
' the mode flags blnEdit, blnHide and blnGarment, the cached product table dtProd and the open
' connection con. LoadForm puts the form back into its idle state and starts bwSale. Every value
' built into SQL text goes through SqlText.
Imports System.Data.OleDb
Imports sRetailor.modGeneral
Imports sRetailor.modConDiscon
Imports System.Web.HttpUtility
Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns at once for a blank scan box. A serial-numbered scan always gets a new row, while a
    ''' plain product scan adds to the row with the same product and shop price. The row's quantity
    ''' moves by +1 on a sale or -1 on a return.
    ''' </summary>
    Public Sub DisplayScanRecord()
        Dim dblFreeP As Decimal
        If Trim(txtScan.Text) = "" Then Exit Sub
        Dim iQty As Decimal
        Dim iKnt As Integer
        Dim iLoop As Integer

        Dim strTemp As String()
        Dim Row As DataRow()

        Dim strIMEI As Integer
        ' Escaped once and reused in every quoted SQL condition below.
        Dim sqlSerialNo As String = SqlText(strSerialNo)
        Dim sqlProductID As String = SqlText(strProductID)
        If strSerialNo <> "" Then
            strIMEI = GetColumnData("COUNT(*)", "StockSerialNo", "SerialNo= '" & sqlSerialNo & "' AND ProductID ='" & sqlProductID & "'")
            ' The serial is unknown for this product, but the product exists. The unit is recorded
            ' as stock through a logged barcode problem, a purchase and a serial record, so the
            ' sale can go ahead.
            If strIMEI = 0 Then
                If GetColumnData("COUNT(*)", "ProductMaster", "ProductID ='" & sqlProductID & "'") <> 0 Then
                    SaveDetails("BarcodeProblem", "iBNo,dProbDate,wProbTime,wProduct,wProblem", GetID("BarcodeProblem", "BNo", "") & "~" & FormatDateTime(Today.Date, DateFormat.ShortDate) & "~" & Now.TimeOfDay.ToString("hh\:mm\:ss") & "~" & strProductID & strSerialNo & "~Product Not In Stock :" & cboTransaction.Text)
                    Dim iTrans As Integer = GetID("PurchaseInformation", "Transaction", "")
                    Dim PurRate() As String = GetColumnDataMulti("PurRate,MRP,ShopSale", "ProductPriceList", "ProductID ='" & sqlProductID & "'").Split("~")
                    ' A split with only one element is treated as no price-list row, so no
                    ' purchase header or detail is written.
                    If PurRate.GetUpperBound(0) <> 0 Then
                        SaveDetails("PurchaseInformation", "iTransaction,wName,dDate,wBillNo,wGrandtotal,iCompanyID", iTrans & "~Not In Stock~" & FormatDateTime(Today.Date, DateFormat.ShortDate) & "~" & iTrans & "~" & PurRate(0) & "~" & strCompanyID)
                        SaveDetails("PurchaseDetail", "iTransaction,iSrNo,wProductID,cQuantity,cPurRate,cSaleRate,cShopSale,cAmount,iCompanyID", iTrans & "~" & 1 & "~" & strProductID & "~" & 1 & "~" & PurRate(0) & "~" & PurRate(1) & "~" & PurRate(2) & "~" & PurRate(0) & "~" & strCompanyID)
                    End If
                    ' JobNo is set to the new transaction and JobSrNo to 1, which matches the
                    ' PurchaseDetail SrNo of 1 used by the price lookup further down.
                    SaveDetails("StockSerialNo", "wProductID,wSerialNo,iJobNo,iJobSrNo", strProductID & "~" & strSerialNo & "~" & iTrans & "~" & 1)
                    ' OleDb binds parameters by position, so the Add calls must stay in the same
                    ' order as the placeholders.
                    Dim cmdHid As New OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID", con)
                    cmdHid.Parameters.Clear()
                    cmdHid.Parameters.Add("@Quantity", OleDbType.Currency).Value = 1
                    cmdHid.Parameters.Add("@ProductID", OleDbType.VarWChar).Value = strProductID
                    cmdHid.ExecuteNonQuery()
                    cmdHid.Dispose()
                End If
            End If

            ' Flag 1 means sold, 0 means never sold, 2 means in approval and 3 means returned to
            ' vendor. 1 (unless returning), 0 (when returning) and 3 all stop the scan.
            Dim Flag As Integer = GetColumnData("Flag", "StockSerialNo", "SerialNo= '" & sqlSerialNo & "' AND ProductID ='" & sqlProductID & "'")

            If Flag = 1 And chkReturn.Checked = False Then
                MsgBox("Product Already Scanned.", MsgBoxStyle.OkOnly, "Warning")
                ToolTip1.ToolTipIcon = ToolTipIcon.Info
                ToolTip1.ToolTipTitle = "Remember"
                ToolTip1.SetToolTip(txtScan, "Product Already Scanned.")
                ToolTip1.IsBalloon = True
                ToolTip1.Show("Product Already Scanned.", Me, 3000)
                ToolTip1.Active = True
                Exit Sub
            ElseIf Flag = 0 And chkReturn.Checked = True Then
                MsgBox("Product Never Sold.", MsgBoxStyle.OkOnly, "Warning")
                Exit Sub
            ElseIf Flag = 2 Then
                MsgBox("Product is in Approval.", MsgBoxStyle.OkOnly, "Warning")
            ElseIf Flag = 3 Then
                MsgBox("Product have Returned To Vendor.", MsgBoxStyle.OkOnly, "Warning")
                Exit Sub
            End If
        End If

        ' iKnt becomes the index of the grid row this scan writes to.
        iKnt = 0
        lblTotal.Text = 0
        If strSerialNo <> "" Then
            Me.dgvDetails.Rows.Add()
            ' In edit mode the target is the second-to-last row instead of the last.
            If Not blnEdit Then iKnt = Me.dgvDetails.RowCount - 1 Else iKnt = Me.dgvDetails.RowCount - 2
        Else
            ' For non-serial items, reuse the row whose product and shop price match the selected
            ' price. The jump to N skips adding a row.
            For iLoop = 0 To Me.dgvDetails.RowCount - 1
                If strSerialNo <> "" Then
                    If Me.dgvDetails.Rows(iLoop).Cells("ProductID").Value = strProductID Then
                        iKnt = iLoop
                        GoTo N
                    End If
                Else
                    If Me.dgvDetails.Rows(iLoop).Cells("ProductID").Value = strProductID And Me.dgvDetails.Rows(iLoop).Cells("ShopSale").Value = cboMRP.Text Then
                        iKnt = iLoop
                        GoTo N
                    End If
                End If
            Next

            ' No match leaves iLoop at RowCount. For example, with 3 rows iLoop is 3 and iKnt is
            ' 0, so a fourth row is added and iKnt becomes 3 (2 in edit mode). With 0 rows both
            ' are 0, so the next block adds the row instead.
            If iKnt <> iLoop Then
                Me.dgvDetails.RowCount = Me.dgvDetails.RowCount + 1
                If Not blnEdit Then iKnt = Me.dgvDetails.RowCount - 1 Else iKnt = Me.dgvDetails.RowCount - 2
            End If

            If Me.dgvDetails.RowCount = 0 Then
                Me.dgvDetails.RowCount = Me.dgvDetails.RowCount + 1
                iKnt = 0
            End If

            ' rwAffect is set only when a non-serial scan gets a new row, because a matched row
            ' jumps past this line.
            rwAffect = iKnt
        End If
N:
        ' Gets the latest sale of this product and serial, newest invoice first: invoice number,
        ' customer name, date and time, and amount.
        strTemp = Split(GetColumnDataMulti("InvoiceNo,(SELECT [Name] FROM SalesInformation WHERE InvoiceNo=s.InvoiceNo),(SELECT Format([Date],'DD/MM/YYYY')+' '+Format([Time],'HH:MM') FROM SalesInformation WHERE InvoiceNo=s.InvoiceNo),Amount", "SalesDetail s", "ProductID='" & sqlProductID & "' AND SerialNo= '" & sqlSerialNo & "' ORDER BY InvoiceNo Desc"), "~")
        ' When a sale is found, it is shown in the main window (unless blnHide is set) and saved
        ' on the row for return handling.
        If strTemp.GetUpperBound(0) <> 0 Then
            If blnHide = False Then mdiMain.lblTransaction.Text = "Transaction: " & strTemp(0) & vbNewLine & "Name: " & strTemp(1) & vbNewLine & "DateTime: " & strTemp(2) & vbNewLine & "Amount: " & strTemp(3) & vbNewLine
            Me.dgvDetails.Rows(iKnt).Cells("gReturnTrans").Value = strTemp(0)
            Me.dgvDetails.Rows(iKnt).Cells("gReturnName").Value = strTemp(1)
            Me.dgvDetails.Rows(iKnt).Cells("gReturnDT").Value = strTemp(2)
            Me.dgvDetails.Rows(iKnt).Cells("gReturnAmt").Value = strTemp(3)
        End If
        Me.dgvDetails.Rows(iKnt).Cells("SrNo").Value = iKnt + 1
        ' The cell holds product ID and serial joined together, so serial rows never match the
        ' plain-product search above.
        Me.dgvDetails.Rows(iKnt).Cells("ProductID").Value = strProductID & strSerialNo
        Row = dtProd.Select("ProductID ='" & sqlProductID & "'")

        ' Without a row in dtProd, no pricing or tax is filled in.
        If Row.Count = 0 Then Exit Sub
        Me.dgvDetails.Rows(iKnt).Cells("Particulars").Value = Row(0).Item("Particulars").ToString
        Me.dgvDetails.Rows(iKnt).Cells("gBarcode").Value = txtScan.Text
        Me.dgvDetails.Rows(iKnt).Cells("gTaxChangeAfter").Value = Row(0).Item("TaxChangeAfter").ToString

        ' Shows the row in BlueViolet when stock is below its cut-off.
        If Val(Row(0).Item("Quantity").ToString) < Val(Row(0).Item("CutOff").ToString) Then Me.dgvDetails.Rows(iKnt).DefaultCellStyle.ForeColor = Color.BlueViolet

        If chkReturn.Checked = False Then
            Me.dgvDetails.Rows(iKnt).Cells("Quantity").Value = Val(Me.dgvDetails.Rows(iKnt).Cells("Quantity").Value) + 1
        Else
            Me.dgvDetails.Rows(iKnt).Cells("Quantity").Value = Val(Me.dgvDetails.Rows(iKnt).Cells("Quantity").Value) - 1
            Me.dgvDetails.Rows(iKnt).DefaultCellStyle.ForeColor = Color.Red
        End If

        Me.dgvDetails.Rows(iKnt).Cells("Free").Value = "NO"
        If strSerialNo <> "" Then
            ' A nonzero PriceChange value replaces the purchase shop price as the selling price.
            iQty = GetColumnData("Changed", "PriceChange", "SerialNo= '" & sqlSerialNo & "' AND ProductID ='" & sqlProductID & "'")
            Dim iJobNo As String = GetColumnData("JobSrNo", "StockSerialNo", "SerialNo= '" & sqlSerialNo & "' AND ProductID ='" & sqlProductID & "'")
            Dim Rate As String()
            ' When JobSrNo is set, the purchase line is matched by transaction and serial number.
            ' Otherwise only the transaction is matched. Either way, PackDetail is the fallback
            ' source.
            If iJobNo <> "" Then
                Rate = Split(GetColumnDataMulti("ShopSale,SaleRate,TaxPer,IMEI1+'/'+IMEI2,SGSTPer", "PurchaseDetail,StockSerialNo", "PurchaseDetail.ProductID=StockSerialNo.ProductID AND PurchaseDetail.[Transaction]=StockSerialNo.JobNo AND PurchaseDetail.SrNo=StockSerialNo.JobSrNo AND SerialNo= '" & sqlSerialNo & "' AND PurchaseDetail.ProductID ='" & sqlProductID & "'" & ""), "~")
                If Rate.GetUpperBound(0) = 0 Then Rate = Split(GetColumnDataMulti("ShopSale,SaleRate,TaxPer,IMEI1+'/'+IMEI2,SGSTPer", "StockSerialNo,PackDetail", "PackDetail.ProductID=StockSerialNo.ProductID AND PackDetail.PackNo=StockSerialNo.JobSrNo AND SerialNo= '" & sqlSerialNo & "' AND StockSerialNo.ProductID ='" & sqlProductID & "'"), "~")
            Else
                Rate = Split(GetColumnDataMulti("ShopSale,SaleRate,TaxPer,IMEI1+'/'+IMEI2,SGSTPer", "PurchaseDetail,StockSerialNo", "PurchaseDetail.ProductID=StockSerialNo.ProductID AND PurchaseDetail.[Transaction]=StockSerialNo.JobNo AND SerialNo= '" & sqlSerialNo & "' AND PurchaseDetail.ProductID ='" & sqlProductID & "'" & ""), "~")
                If Rate.GetUpperBound(0) = 0 Then Rate = Split(GetColumnDataMulti("ShopSale,SaleRate,TaxPer,IMEI1+'/'+IMEI2,SGSTPer", "StockSerialNo,PackDetail", "PackDetail.ProductID=StockSerialNo.ProductID AND PackDetail.PackNo=StockSerialNo.JobNo AND SerialNo= '" & sqlSerialNo & "' AND StockSerialNo.ProductID ='" & sqlProductID & "'"), "~")
            End If

            If Rate.GetUpperBound(0) > 0 Then
                If chkReturn.Checked = True Then
                    ' With DiscountSalesReturn set to 1, a return is refunded at the price
                    ' actually paid. For example, a sold amount per unit of 500 with a 10% invoice
                    ' discount gives 500 − 50 = 450. This branch leaves MRP unset.
                    If CDbl(GetColumnData("DiscountSalesReturn", "CompanySetup", "CompanyID=" & strCompanyID & "")) = 1 Then
                        Dim TempRate() As String = GetColumnDataMulti("Amount/Quantity,DiscountPercent", "SalesDetail,SalesInformation", "SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND SerialNo= '" & sqlSerialNo & "' AND ProductID ='" & sqlProductID & "'").Split("~")
                        If TempRate.GetUpperBound(0) > 0 Then
                            dblFreeP = Convert.ToDecimal(TempRate(0)) * (Convert.ToDecimal(TempRate(1)) / 100)
                            Me.dgvDetails.Rows(iKnt).Cells("ShopSale").Value = Convert.ToDecimal(TempRate(0)) - dblFreeP
                        Else
                            If iQty <> 0 Then Me.dgvDetails.Rows(iKnt).Cells("ShopSale").Value = iQty Else Me.dgvDetails.Rows(iKnt).Cells("ShopSale").Value = Val(Rate(0))
                        End If
                    Else
                        If iQty <> 0 Then Me.dgvDetails.Rows(iKnt).Cells("ShopSale").Value = iQty Else Me.dgvDetails.Rows(iKnt).Cells("ShopSale").Value = Val(Rate(0))
                        ' If the purchase sale rate is 0, MRP falls back to the shop price.
                        If CDbl(Rate(1)) <> 0 Then Me.dgvDetails.Rows(iKnt).Cells("MRP").Value = Val(Rate(1)) Else Me.dgvDetails.Rows(iKnt).Cells("MRP").Value = Val(Rate(0))
                    End If
                Else
                    If iQty <> 0 Then Me.dgvDetails.Rows(iKnt).Cells("ShopSale").Value = iQty Else Me.dgvDetails.Rows(iKnt).Cells("ShopSale").Value = Val(Rate(0))
                    If CDbl(Rate(1)) <> 0 Then Me.dgvDetails.Rows(iKnt).Cells("MRP").Value = Val(Rate(1)) Else Me.dgvDetails.Rows(iKnt).Cells("MRP").Value = Val(Rate(0))
                End If

                ' These tax names are replaced later by the product's CGSTPer and SGSTPer from
                ' dtProd.
                If blnGarment = False Then
                    Me.dgvDetails.Rows(iKnt).Cells("T").Value = Val(Rate(2))
                    Me.dgvDetails.Rows(iKnt).Cells("gSGSTPer").Value = Val(Rate(4))
                End If
                Me.dgvDetails.Rows(iKnt).Cells("IMEI").Value = Rate(3)
            End If
        Else
            Me.dgvDetails.Rows(iKnt).Cells("ShopSale").Value = cboMRP.Text
            ' The invariant culture keeps a decimal point in the SQL number, whatever the regional
            ' settings.
            Dim MRP() As String = GetColumnDataMulti("MRP,Tax,SGST", "ProductPriceList", "ProductID='" & sqlProductID & "' AND ShopSale=" & Val(cboMRP.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & "").Split("~")
            If MRP.GetUpperBound(0) <> 0 Then
                Me.dgvDetails.Rows(iKnt).Cells("MRP").Value = MRP(0)
                If blnGarment = False Then
                    Me.dgvDetails.Rows(iKnt).Cells("T").Value = Val(MRP(1))
                    Me.dgvDetails.Rows(iKnt).Cells("gSGSTPer").Value = Val(MRP(2))
                End If
            Else
                Me.dgvDetails.Rows(iKnt).Cells("MRP").Value = cboMRP.Text
            End If
        End If

        ' Approval lines get a 100% discount equal to one unit's price. For example, quantity 1 at
        ' 300 gives Amount 300 − 300 = 0.
        If rbApproval.Checked = True Then
            Me.dgvDetails.Rows(iKnt).Cells("DiscPer").Value = 100
            Me.dgvDetails.Rows(iKnt).Cells("Discount").Value = Me.dgvDetails.Rows(iKnt).Cells("ShopSale").Value
        Else
            Me.dgvDetails.Rows(iKnt).Cells("DiscPer").Value = 0
            Me.dgvDetails.Rows(iKnt).Cells("Discount").Value = 0
        End If
        ' Amount is quantity times shop price minus discount, so a return (quantity -1) gives a
        ' negative amount.
        Me.dgvDetails.Rows(iKnt).Cells("Amount").Value = (Val(Me.dgvDetails.Rows(iKnt).Cells("Quantity").Value) * Val(Me.dgvDetails.Rows(iKnt).Cells("ShopSale").Value)) - Val(Me.dgvDetails.Rows(iKnt).Cells("Discount").Value)
        Me.dgvDetails.Rows(iKnt).Cells("InShop").Value = Row(0).Item("Quantity").ToString
        ' A line loaded from the invoice keeps the quantity it was saved with; a new line has none.
        Me.dgvDetails.Rows(iKnt).Cells("EditQty").Value = Val(Me.dgvDetails.Rows(iKnt).Cells("EditQty").Value)
        If blnGarment = False Then
            Me.dgvDetails.Rows(iKnt).Cells("T").Value = Row(0).Item("CGSTPer").ToString
            Me.dgvDetails.Rows(iKnt).Cells("gSGSTPer").Value = Row(0).Item("SGSTPer").ToString
            ' Tax is taken out of an amount that already includes it, using the rate that
            ' TaxMaster gives for the tax name. For example, Amount 1180 at 9% gives 1180 −
            ' 1180/1.09 = 97.43. CGST and SGST are each worked out on the full amount.
            Me.dgvDetails.Rows(iKnt).Cells("Tax").Value = Math.Round(Val(Me.dgvDetails.Rows(iKnt).Cells("Amount").Value) - (Val(Me.dgvDetails.Rows(iKnt).Cells("Amount").Value) / (1 + (Val(GetColumnData("TaxRate", "TaxMaster", "TaxName='" & SqlText(Convert.ToString(Me.dgvDetails.Rows(iKnt).Cells("T").Value)) & "'")) / 100))), 2)
            Me.dgvDetails.Rows(iKnt).Cells("gSGST").Value = Math.Round(Val(Me.dgvDetails.Rows(iKnt).Cells("Amount").Value) - (Val(Me.dgvDetails.Rows(iKnt).Cells("Amount").Value) / (1 + (Val(GetColumnData("TaxRate", "TaxMaster", "TaxName='" & SqlText(Convert.ToString(Me.dgvDetails.Rows(iKnt).Cells("gSGSTPer").Value)) & "'")) / 100))), 2)
        Else
            If Val(Me.dgvDetails.Rows(iKnt).Cells("gTaxChangeAfter").Value) <> 0 Then
                Me.dgvDetails.Rows(iKnt).Cells("gACGST").Value = Row(0).Item("CGST").ToString
                Me.dgvDetails.Rows(iKnt).Cells("gASGST").Value = Row(0).Item("SGST").ToString
                Me.dgvDetails.Rows(iKnt).Cells("gACGSTPer").Value = Row(0).Item("CGSTPer").ToString
                Me.dgvDetails.Rows(iKnt).Cells("gASGSTPer").Value = Row(0).Item("SGSTPer").ToString
                Me.dgvDetails.Rows(iKnt).Cells("gACGSTAfter").Value = Row(0).Item("CGSTAfter").ToString
                Me.dgvDetails.Rows(iKnt).Cells("gASGSTAfter").Value = Row(0).Item("SGSTAfter").ToString
                Me.dgvDetails.Rows(iKnt).Cells("gCGSTPerAfter").Value = Row(0).Item("CGSTPerAfter").ToString
                Me.dgvDetails.Rows(iKnt).Cells("gSGSTPerAfter").Value = Row(0).Item("SGSTPerAfter").ToString
                ' The unit price (Amount / Quantity) chooses the rates. At or below
                ' gTaxChangeAfter the first rates apply, above it the "After" rates. Dividing two
                ' negatives on a return gives a positive unit price.
                If (Val(Me.dgvDetails.Rows(iKnt).Cells("Amount").Value) / Val(Me.dgvDetails.Rows(iKnt).Cells("Quantity").Value)) <= Val(Me.dgvDetails.Rows(iKnt).Cells("gTaxChangeAfter").Value) Then
                    Me.dgvDetails.Rows(iKnt).Cells("T").Value = Row(0).Item("CGSTPer").ToString
                    Me.dgvDetails.Rows(iKnt).Cells("gSGSTPer").Value = Row(0).Item("SGSTPer").ToString
                    ' Each part is its share of the combined included tax. For example, Amount
                    ' 1050 with 2.5 and 2.5 gives 1050 × 0.025 / 1.05 = 25.
                    Me.dgvDetails.Rows(iKnt).Cells("Tax").Value = Math.Round(Val(Me.dgvDetails.Rows(iKnt).Cells("Amount").Value) * Val(Me.dgvDetails.Rows(iKnt).Cells("gACGST").Value) / 100 / (1 + (Val(Me.dgvDetails.Rows(iKnt).Cells("gACGST").Value) + Val(Me.dgvDetails.Rows(iKnt).Cells("gASGST").Value)) / 100), 2)
                    Me.dgvDetails.Rows(iKnt).Cells("gSGST").Value = Math.Round(Val(Me.dgvDetails.Rows(iKnt).Cells("Amount").Value) * Val(Me.dgvDetails.Rows(iKnt).Cells("gASGST").Value) / 100 / (1 + (Val(Me.dgvDetails.Rows(iKnt).Cells("gACGST").Value) + Val(Me.dgvDetails.Rows(iKnt).Cells("gASGST").Value)) / 100), 2)
                Else
                    Me.dgvDetails.Rows(iKnt).Cells("T").Value = Row(0).Item("CGSTPerAfter").ToString
                    Me.dgvDetails.Rows(iKnt).Cells("gSGSTPer").Value = Row(0).Item("SGSTPerAfter").ToString
                    Me.dgvDetails.Rows(iKnt).Cells("Tax").Value = Math.Round(Val(Me.dgvDetails.Rows(iKnt).Cells("Amount").Value) * Val(Me.dgvDetails.Rows(iKnt).Cells("gACGSTAfter").Value) / 100 / (1 + (Val(Me.dgvDetails.Rows(iKnt).Cells("gACGSTAfter").Value) + Val(Me.dgvDetails.Rows(iKnt).Cells("gASGSTAfter").Value)) / 100), 2)
                    Me.dgvDetails.Rows(iKnt).Cells("gSGST").Value = Math.Round(Val(Me.dgvDetails.Rows(iKnt).Cells("Amount").Value) * Val(Me.dgvDetails.Rows(iKnt).Cells("gASGSTAfter").Value) / 100 / (1 + (Val(Me.dgvDetails.Rows(iKnt).Cells("gACGSTAfter").Value) + Val(Me.dgvDetails.Rows(iKnt).Cells("gASGSTAfter").Value)) / 100), 2)
                End If
            Else
                ' Without a threshold, garments get fixed 2.5% CGST and 2.5% SGST, each half of the
                ' 5% tax in the amount. For example, Amount 1050 gives 25 for each.
                Me.dgvDetails.Rows(iKnt).Cells("T").Value = "CGST 2.5%"
                Me.dgvDetails.Rows(iKnt).Cells("gSGSTPer").Value = "SGST 2.5%"
                Me.dgvDetails.Rows(iKnt).Cells("Tax").Value = Math.Round((Val(Me.dgvDetails.Rows(iKnt).Cells("Amount").Value) - Val(Me.dgvDetails.Rows(iKnt).Cells("Amount").Value) / 1.05) / 2, 2)
                Me.dgvDetails.Rows(iKnt).Cells("gSGST").Value = Math.Round((Val(Me.dgvDetails.Rows(iKnt).Cells("Amount").Value) - Val(Me.dgvDetails.Rows(iKnt).Cells("Amount").Value) / 1.05) / 2, 2)
            End If
        End If
        ' Totals are recomputed only after the row is complete, and then the scan box is cleared
        ' for the next scan.
        Call TotalQty()

        txtScan.Text = ""
        cboMRP.Items.Clear()
        ' The price combo is reset to 0, so a plain product scan needs a price chosen again.
        cboMRP.Text = 0
        txtScan.Focus()

        Call CalculateAmount()
        ' Scrolls so that the changed row is visible.
        Me.dgvDetails.FirstDisplayedScrollingRowIndex = iKnt
    End Sub

    ''' <summary>
    ''' Resets the form to its idle state: the grid is empty, paid is 0, saving is off, and the
    ''' combos are refilled.
    ''' </summary>
    Private Sub LoadForm()
        dgvDetails.RowCount = 0
        txtPaid.Text = 0
        cmdAdd.Text = "&Add"
        cmdSave.Enabled = False
        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
        cmdExit.Enabled = True
        cmdPrint.Enabled = True
        btnSavePrint.Enabled = False
        pnlPayType.Visible = False
        Call ClearFields()
        If blnHide Then
            ' Lists only today's invoices with EditBill = 0. In hide mode it also requires Hide =
            ' 0. The date goes into the query as a # literal in MM/dd/yyyy form.
            FillCombo(cboTransaction, "Select DISTINCT InvoiceNo From SalesInformation Where Date =#" & Format(Date.Today, "MM/dd/yyyy") & "# AND EditBill=0 AND Hide = 0 Order By InvoiceNo Desc", "SalesInformation", 0)
        Else
            FillCombo(cboTransaction, "Select DISTINCT InvoiceNo From SalesInformation Where Date =#" & Format(Date.Today, "MM/dd/yyyy") & "# AND EditBill=0 Order By InvoiceNo Desc", "SalesInformation", 0)
        End If
        ChangeName(txtScan, "SELECT DISTINCT Particulars FROM SalesDetail WHERE ProductID=''", "Particulars")
        FillCombo(cboSeller, "SELECT DISTINCT Seller FROM SalesInformation", "SalesInformation", 0)


        ' These cells are filled by scanning only, not typed in.
        dgvDetails.Columns("Quantity").ReadOnly = True
        dgvDetails.Columns("ShopSale").ReadOnly = True
        dgvDetails.Columns("DiscPer").ReadOnly = True
        dgvDetails.Columns("Discount").ReadOnly = True
        ' An error from starting bwSale, such as the worker already running, is ignored so the
        ' form still loads.
        On Error Resume Next
        bwSale.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal; for example, A'B
    ''' becomes A''B. Nothing gives an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function


End Class
