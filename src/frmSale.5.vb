Imports System.Data.OleDb
Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the whole sale form to the database in one pass. A new invoice (blnEdit False)
    ''' inserts the header, contact-book, detail and cash rows and moves stock by each row's full
    ''' quantity. An edit rewrites the header and cash rows, then inserts or updates each detail
    ''' row, moving stock only by the change from EditQty. Which stock column moves is set by
    ''' rbSale, rbApproval or rbAB. Every write uses the shared connection con, and LoadForm runs
    ''' last.
    ''' </summary>
    Private Sub Save()
        Dim cmd As New OleDbCommand
        Dim cmd1 As New OleDbCommand
        Dim i As Integer
        Dim inv As String
        Dim cmdMain As New OleDbCommand
        Dim strProd As String = ""
        Dim strEL As String = ""
        ' The customer is saved first, and only when a name was typed; a blank or spaces-only name
        ' skips it.
        If txtName.Text.Trim <> "" Then SaveCustomer()
        If blnEdit = False Then
            ' The new invoice number is the value GetID returns for InvoiceNo, limited to this
            ' company and skipping numbers that start with EDIT, padded to six digits, so 42
            ' becomes "000042".
            inv = Format(GetID("SalesInformation", "InvoiceNo", "Mid(InvoiceNo,1,4)<>'EDIT' AND CompanyID=" & lblCompanyID.Text & ""), "000000")
            ' intApr is stored as iApproval: 1 when the sale is saved as an approval, otherwise 0.
            Dim intApr As Integer = 0
            If rbApproval.Checked = True Then intApr = 1
            ' When this sale comes from an earlier approval invoice, that invoice's approval flag
            ' is cleared so it is no longer counted as open.
            If lblPrevApproval.Text <> "" Then UpdateDetails("SalesInformation", "iApproval", 0, "InvoiceNo='" & lblPrevApproval.Text & "'")
            ' SaveDetails takes a table, a comma field list and a "~"-joined value list, matched
            ' by position; the two lists must keep the same count and order.
            SaveDetails("SalesInformation", "wInvoiceNo,wName,dDate,wTime,cTotal,cGrandTotal,cMargin,wAddress,cPaid,cBalance,iCompanyID,cCash,cCashReturn,iEditBill,cDiscountPercent,cDiscount,iPoints,iTotalQty,cAmountSaved,wSeller,wUser,iApproval,wPC,wStatus,cMVAT,wInvoice,wPrevApproval,cCC", inv & "~" & txtName.Text & "~" & FormatDateTime(dtpDate.Value, DateFormat.ShortDate) & "~" & lblTime.Text & "~" & lblTotal.Text & "~" & lblGrandtotal.Text & "~" & 0 & "~" & txtAddress.Text & "~" & txtPaid.Text & "~" & lblBalance.Text & "~" & lblCompanyID.Text & "~" & txtCash.Text & "~" & txtReturn.Text & "~" & 0 & "~" & txtDiscountPer.Text & "~" & txtDiscount.Text & "~" & lblPointsGain.Text & "~" & lblTotalQty.Text & "~" & lblAS.Text & "~" & cboSeller.Text & "~" & strUName & "~" & intApr & "~" & strPC & "~" & cboStatus.Text & "~" & lblTotalTax.Text & "~" & txtInvoiceNo.Text & "~" & lblPrevApproval.Text & "~" & txtCC.Text)
            ' The contact-book row records this sale's date, time and grand total against the
            ' customer, with cboTransaction.Text as its reference; the edit branch later finds it
            ' by RefNo.
            SaveDetails("ContactBookDetail", "iSrNo,wClientName,dDate,wTime,cPoints,wRefNo", GetID("ContactBookDetail", "SrNo", "") & "~" & txtName.Text & "~" & FormatDateTime(dtpDate.Value, DateFormat.ShortDate) & "~" & lblTime.Text & "~" & lblGrandtotal.Text & "~" & cboTransaction.Text)
            ' Each grid row becomes one SalesDetail row plus a stock change; the loop reuses
            ' strProd, strEL and cmdMain across rows.
            For i = 0 To dgvDetails.RowCount - 1
                strProd = ""
                ' Rows whose SrNo is blank, zero or not numeric (Val returns 0) are skipped
                ' entirely, with no detail row and no stock change.
                If Val(dgvDetails.Rows(i).Cells("SrNo").Value) = 0 Then GoTo MyCont
                ' A 10-character ProductID is split into a 6-character product code and a
                ' 4-character serial, so "ABC1230045" gives strProd "ABC123" and strEL "0045".
                If dgvDetails.Rows(i).Cells("ProductID").Value.ToString.Length = 10 Then
                    strProd = dgvDetails.Rows(i).Cells("ProductID").Value.ToString.Substring(0, 6)
                    strEL = dgvDetails.Rows(i).Cells("ProductID").Value.ToString.Substring(6, 4)
                Else
                    ' Shorter or longer IDs keep only the first six characters with no serial: an
                    ' 8-character ID keeps its first six, and a 4-character ID leaves strProd
                    ' empty.
                    If dgvDetails.Rows(i).Cells("ProductID").Value.ToString.Length >= 6 Then strProd = dgvDetails.Rows(i).Cells("ProductID").Value.ToString.Substring(0, 6)
                    strEL = ""
                End If
                SaveDetails("SalesDetail", "wInvoiceNo,iSrNo,wProductID,wSerialNo,wParticulars,cQuantity,cMRP,cAmount,iDiscountPer,cDiscount,wFree,cShopSale,iCompanyID,wTaxPer,cTax,wIMEI,wSGSTPer,cSGST,wBarcode", inv & "~" & dgvDetails.Rows(i).Cells("SrNo").Value & "~" & strProd & "~" & strEL & "~" & dgvDetails.Rows(i).Cells("Particulars").Value & "~" & dgvDetails.Rows(i).Cells("Quantity").Value & "~" & dgvDetails.Rows(i).Cells("MRP").Value & "~" & dgvDetails.Rows(i).Cells("Amount").Value & "~" & dgvDetails.Rows(i).Cells("DiscPer").Value & "~" & dgvDetails.Rows(i).Cells("Discount").Value & "~" & dgvDetails.Rows(i).Cells("Free").Value & "~" & dgvDetails.Rows(i).Cells("ShopSale").Value & "~" & lblCompanyID.Text & "~" & dgvDetails.Rows(i).Cells("T").Value & "~" & dgvDetails.Rows(i).Cells("Tax").Value & "~" & dgvDetails.Rows(i).Cells("IMEI").Value & "~" & dgvDetails.Rows(i).Cells("gSGSTPer").Value & "~" & dgvDetails.Rows(i).Cells("gSGST").Value & "~" & dgvDetails.Rows(i).Cells("gBarcode").Value)
                ' Exactly one of three stock modes applies per row: sale lowers Quantity, approval
                ' raises Approval, and AB lowers both.
                If rbSale.Checked = True Then
                    cmdMain.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID"
                    cmdMain.Parameters.Clear()
                    ' Val reads the leading number of the cell, so a blank cell gives 0 and the
                    ' UPDATE leaves stock unchanged.
                    cmdMain.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(dgvDetails.Rows(i).Cells("Quantity").Value)
                    cmdMain.Parameters.AddWithValue("@ProductID", strProd)
                    cmdMain.Connection = con
                    cmdMain.ExecuteNonQuery()
                    cmdMain.Dispose()
                    ' A positive quantity marks the serial as sold (flag 1) against this
                    ' transaction; zero or a negative quantity resets the flag to 0 and clears the
                    ' invoice number.
                    If Val(dgvDetails.Rows(i).Cells("Quantity").Value) > 0 Then
                        If strEL <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 1 & "~" & cboTransaction.Text, "ProductID='" & SqlLiteral(strProd) & "' AND SerialNo='" & SqlLiteral(strEL) & "'")
                    Else
                        If strEL <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 0 & "~" & "", "ProductID='" & SqlLiteral(strProd) & "' AND SerialNo='" & SqlLiteral(strEL) & "'")
                    End If
                ElseIf rbApproval.Checked = True Then
                    ' Approval mode adds the quantity to ProductMaster.Approval and leaves
                    ' Quantity alone.
                    cmdMain.CommandText = "UPDATE ProductMaster SET Approval= Approval + @Approval WHERE ProductID=@ProductID"
                    cmdMain.Parameters.Clear()
                    cmdMain.Parameters.Add("@Approval", OleDbType.Currency).Value = Val(dgvDetails.Rows(i).Cells("Quantity").Value)
                    cmdMain.Parameters.AddWithValue("@ProductID", strProd)
                    cmdMain.Connection = con
                    cmdMain.ExecuteNonQuery()
                    cmdMain.Dispose()
                    ' Serial rows on approval get flag 2, whatever the sign of the quantity.
                    If strEL <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 2 & "~" & cboTransaction.Text, "ProductID='" & SqlLiteral(strProd) & "' AND SerialNo='" & SqlLiteral(strEL) & "'")
                ElseIf rbAB.Checked = True Then
                    ' AB mode takes the same quantity off both Quantity and Approval in one
                    ' statement.
                    cmdMain.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Quantity,Approval= Approval - @Quantity WHERE ProductID=@ProductID"
                    cmdMain.Parameters.Clear()
                    cmdMain.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(dgvDetails.Rows(i).Cells("Quantity").Value)
                    cmdMain.Parameters.AddWithValue("@ProductID", strProd)
                    cmdMain.Connection = con
                    cmdMain.ExecuteNonQuery()
                    cmdMain.Dispose()
                    ' Serial flags follow the same rule as a plain sale: 1 for a positive
                    ' quantity, otherwise 0 with the invoice cleared.
                    If Val(dgvDetails.Rows(i).Cells("Quantity").Value) > 0 Then
                        If strEL <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 1 & "~" & cboTransaction.Text, "ProductID='" & SqlLiteral(strProd) & "' AND SerialNo='" & SqlLiteral(strEL) & "'")
                    Else
                        If strEL <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 0 & "~" & "", "ProductID='" & SqlLiteral(strProd) & "' AND SerialNo='" & SqlLiteral(strEL) & "'")
                    End If
                End If
MyCont:
            Next
            ' A cash row on the SALE account is written for the paid amount only when txtCC parses
            ' to 0; a blank box counts as 0.
            If Val(txtCC.Text) = 0 Then SaveDetails("Expenses", "iExpNo,dDate,wTime,wDetails,cAmount,wPerson,wAccount,iOB,iCashIn,wDrawer", GetID("Expenses", "ExpNo", "") & "~" & dtpDate.Value & "~" & lblTime.Text & "~" & cboTransaction.Text & "~" & txtPaid.Text & "~" & strUName & "~" & "SALE" & "~" & 0 & "~" & 1 & "~" & strPC)
            ' The main window's status label is refreshed with number, quantity, amount and
            ' balance only after a new invoice.
            mdiMain.lblTransaction.Text = "No.        : " & cboTransaction.Text & vbCr & "Qty        : " & lblTotalQty.Text & vbCr & "Amount : " & lblGrandtotal.Text & vbCr & "Balance: " & lblBalance.Text
        Else
            Dim intApr As Integer = 0
            If rbApproval.Checked = True Then intApr = 1
            ' An approval invoice reopened as a sale is re-dated to today's date and the current
            ' time, so the header, cash and contact rows below carry the conversion date.
            If blnAprvl = True And rbSale.Checked = True Then
                dtpDate.Value = CDate(FormatDateTime(Today.Date, DateFormat.ShortDate))
                lblTime.Text = FormatDateTime(TimeOfDay.ToString, DateFormat.ShortTime)
            End If
            ' The old SALE cash row for this invoice is deleted before it is re-added, so repeated
            ' edits never leave two cash rows for one invoice.
            DeleteDetails("Expenses", "Details='" & SqlLiteral(cboTransaction.Text) & "' AND Account='SALE'")
            If Val(txtCC.Text) = 0 Then SaveDetails("Expenses", "iExpNo,dDate,wTime,wDetails,cAmount,wPerson,wAccount,iOB,iCashIn,wDrawer", GetID("Expenses", "ExpNo", "") & "~" & dtpDate.Value & "~" & lblTime.Text & "~" & cboTransaction.Text & "~" & txtPaid.Text & "~" & strUName & "~" & "SALE" & "~" & 0 & "~" & 1 & "~" & strPC)
            ' The header is updated in place by InvoiceNo, so the number itself never changes, and
            ' the current user goes into wEditUser.
            UpdateDetails("SalesInformation", "wName,dDate,wTime,cTotal,cGrandTotal,cMargin,wAddress,cPaid,cBalance,iCompanyID,cCash,cCashReturn,iEditBill,iDiscountPercent,cDiscount,iPoints,iTotalQty,cAmountSaved,wSeller,wEditUser,wPC,iApproval,wStatus,cMVAT,wInvoice,wPrevApproval,cCC", txtName.Text & "~" & FormatDateTime(dtpDate.Value, DateFormat.ShortDate) & "~" & lblTime.Text & "~" & lblTotal.Text & "~" & lblGrandtotal.Text & "~" & 0 & "~" & txtAddress.Text & "~" & txtPaid.Text & "~" & lblBalance.Text & "~" & lblCompanyID.Text & "~" & txtCash.Text & "~" & txtReturn.Text & "~" & 0 & "~" & txtDiscountPer.Text & "~" & txtDiscount.Text & "~" & lblPointsGain.Text & "~" & lblTotalQty.Text & "~" & lblAS.Text & "~" & cboSeller.Text & "~" & strUName & "~" & strPC & "~" & intApr & "~" & cboStatus.Text & "~" & lblTotalTax.Text & "~" & txtInvoiceNo.Text & "~" & lblPrevApproval.Text & "~" & txtCC.Text, "InvoiceNo='" & SqlLiteral(cboTransaction.Text) & "'")
            ' The contact-book row written at creation is found by RefNo and given the new date,
            ' time and grand total.
            UpdateDetails("ContactBookDetail", "dDate,wTime,cPoints", FormatDateTime(dtpDate.Value, DateFormat.ShortDate) & "~" & lblTime.Text & "~" & lblGrandtotal.Text, "RefNo='" & SqlLiteral(cboTransaction.Text) & "'")
            ' SaveEntries is called with the invoice number, the text "Invoice Edited" and the
            ' table name.
            SaveEntries(cboTransaction.Text, "Invoice Edited", "SalesInformation")
            ' Edited rows follow the same skip and split rules as new ones, so a row maps to the
            ' same product and serial in both paths.
            For i = 0 To dgvDetails.RowCount - 1
                strProd = ""
                If Val(dgvDetails.Rows(i).Cells("SrNo").Value) = 0 Then GoTo MyCont1
                If dgvDetails.Rows(i).Cells("ProductID").Value.ToString.Length = 10 Then
                    strProd = dgvDetails.Rows(i).Cells("ProductID").Value.ToString.Substring(0, 6)
                    strEL = dgvDetails.Rows(i).Cells("ProductID").Value.ToString.Substring(6, 4)
                Else
                    If dgvDetails.Rows(i).Cells("ProductID").Value.ToString.Length >= 6 Then strProd = dgvDetails.Rows(i).Cells("ProductID").Value.ToString.Substring(0, 6)
                    strEL = ""
                End If

                Dim ct As Object
                cmd.Connection = con
                ' The count checks whether this grid row is already stored for the invoice: by
                ' product and serial when there is a product code, otherwise by Particulars text.
                If strProd <> "" Then
                    cmd.CommandText = "SELECT COUNT(*) From SalesDetail WHERE InvoiceNo=@InvoiceNo AND ProductID =@ProductID AND SerialNo=@SerialNo"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@InvoiceNo", cboTransaction.Text)
                    cmd.Parameters.AddWithValue("@ProductID", strProd)
                    cmd.Parameters.AddWithValue("@SerialNo", strEL)
                ElseIf dgvDetails.Rows(i).Cells("Particulars").Value.ToString <> "" Then
                    cmd.CommandText = "SELECT COUNT(*) From SalesDetail WHERE InvoiceNo=@InvoiceNo AND Particulars =@Particulars"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@InvoiceNo", cboTransaction.Text)
                    cmd.Parameters.AddWithValue("@Particulars", dgvDetails.Rows(i).Cells("Particulars").Value.ToString)
                End If
                ct = cmd.ExecuteScalar
                cmd.Dispose()
                ' A count of 0 means the row was added during this edit, so it is inserted and
                ' stock moves by its full quantity, as for a new invoice.
                If Convert.ToInt32(ct) = 0 Then
                    ' The insert also stamps today's date into dEditDate, which the new-invoice
                    ' insert does not write.
                    SaveDetails("SalesDetail", "wInvoiceNo,iSrNo,wProductID,wSerialNo,wParticulars,cQuantity,cMRP,cAmount,iDiscountPer,cDiscount,wFree,cShopSale,iCompanyID,dEditDate,wTaxPer,cTax,wIMEI,wSGSTPer,cSGST,wBarcode", cboTransaction.Text & "~" & dgvDetails.Rows(i).Cells("SrNo").Value & "~" & strProd & "~" & strEL & "~" & dgvDetails.Rows(i).Cells("Particulars").Value & "~" & dgvDetails.Rows(i).Cells("Quantity").Value & "~" & dgvDetails.Rows(i).Cells("MRP").Value & "~" & dgvDetails.Rows(i).Cells("Amount").Value & "~" & dgvDetails.Rows(i).Cells("DiscPer").Value & "~" & dgvDetails.Rows(i).Cells("Discount").Value & "~" & dgvDetails.Rows(i).Cells("Free").Value & "~" & dgvDetails.Rows(i).Cells("ShopSale").Value & "~" & lblCompanyID.Text & "~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~" & dgvDetails.Rows(i).Cells("T").Value & "~" & dgvDetails.Rows(i).Cells("Tax").Value & "~" & dgvDetails.Rows(i).Cells("IMEI").Value & "~" & dgvDetails.Rows(i).Cells("gSGSTPer").Value & "~" & dgvDetails.Rows(i).Cells("gSGST").Value & "~" & dgvDetails.Rows(i).Cells("gBarcode").Value)
                    ' Here the fallback branch covers approval, so approval mode raises Approval
                    ' by the full quantity.
                    If rbSale.Checked = True Then
                        cmdMain.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID"
                        cmdMain.Parameters.Clear()
                        cmdMain.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(dgvDetails.Rows(i).Cells("Quantity").Value)
                        cmdMain.Parameters.AddWithValue("@ProductID", strProd)
                        cmdMain.Connection = con
                        cmdMain.ExecuteNonQuery()
                        cmdMain.Dispose()
                        If strEL <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 1 & "~" & cboTransaction.Text, "ProductID='" & SqlLiteral(strProd) & "' AND SerialNo='" & SqlLiteral(strEL) & "'")
                    ElseIf rbAB.Checked = True Then
                        cmdMain.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Quantity,Approval= Approval - @Quantity WHERE ProductID=@ProductID"
                        cmdMain.Parameters.Clear()
                        cmdMain.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(dgvDetails.Rows(i).Cells("Quantity").Value)
                        cmdMain.Parameters.AddWithValue("@ProductID", strProd)
                        cmdMain.Connection = con
                        cmdMain.ExecuteNonQuery()
                        cmdMain.Dispose()
                        If strEL <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 1 & "~" & cboTransaction.Text, "ProductID='" & SqlLiteral(strProd) & "' AND SerialNo='" & SqlLiteral(strEL) & "'")
                    Else
                        cmdMain.CommandText = "UPDATE ProductMaster SET Approval= Approval + @Approval WHERE ProductID=@ProductID"
                        cmdMain.Parameters.Clear()
                        cmdMain.Parameters.Add("@Approval", OleDbType.Currency).Value = Val(dgvDetails.Rows(i).Cells("Quantity").Value)
                        cmdMain.Parameters.AddWithValue("@ProductID", strProd)
                        cmdMain.Connection = con
                        cmdMain.ExecuteNonQuery()
                        cmdMain.Dispose()
                        If strEL <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 2 & "~" & cboTransaction.Text, "ProductID='" & SqlLiteral(strProd) & "' AND SerialNo='" & SqlLiteral(strEL) & "'")
                    End If
                Else
                    ' Existing rows are updated in place, matched by invoice and product code,
                    ' with the serial added when there is one. With no product code, Particulars
                    ' is added instead, e.g. ProductID='' AND Particulars='Labour'.
                    If strEL = "" Then
                        UpdateDetails("SalesDetail", "wInvoiceNo,iSrNo,wProductID,wSerialNo,wParticulars,cQuantity,cMRP,cAmount,iDiscountPer,cDiscount,wFree,cShopSale,iCompanyID,dEditDate,wTaxPer,cTax,wIMEI,wSGSTPer,cSGST,wBarcode", cboTransaction.Text & "~" & dgvDetails.Rows(i).Cells("SrNo").Value & "~" & strProd & "~" & strEL & "~" & dgvDetails.Rows(i).Cells("Particulars").Value & "~" & dgvDetails.Rows(i).Cells("Quantity").Value & "~" & dgvDetails.Rows(i).Cells("MRP").Value & "~" & dgvDetails.Rows(i).Cells("Amount").Value & "~" & dgvDetails.Rows(i).Cells("DiscPer").Value & "~" & dgvDetails.Rows(i).Cells("Discount").Value & "~" & dgvDetails.Rows(i).Cells("Free").Value & "~" & dgvDetails.Rows(i).Cells("ShopSale").Value & "~" & lblCompanyID.Text & "~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~" & dgvDetails.Rows(i).Cells("T").Value & "~" & dgvDetails.Rows(i).Cells("Tax").Value & "~" & dgvDetails.Rows(i).Cells("IMEI").Value & "~" & dgvDetails.Rows(i).Cells("gSGSTPer").Value & "~" & dgvDetails.Rows(i).Cells("gSGST").Value & "~" & dgvDetails.Rows(i).Cells("gBarcode").Value, "InvoiceNo='" & SqlLiteral(cboTransaction.Text) & "' AND ProductID='" & SqlLiteral(strProd) & "'" & If(strProd = "", " AND Particulars='" & SqlLiteral(dgvDetails.Rows(i).Cells("Particulars").Value.ToString) & "'", ""))
                    Else
                        UpdateDetails("SalesDetail", "wInvoiceNo,iSrNo,wProductID,wSerialNo,wParticulars,cQuantity,cMRP,cAmount,iDiscountPer,cDiscount,wFree,cShopSale,iCompanyID,dEditDate,wTaxPer,cTax,wIMEI,wSGSTPer,cSGST,wBarcode", cboTransaction.Text & "~" & dgvDetails.Rows(i).Cells("SrNo").Value & "~" & strProd & "~" & strEL & "~" & dgvDetails.Rows(i).Cells("Particulars").Value & "~" & dgvDetails.Rows(i).Cells("Quantity").Value & "~" & dgvDetails.Rows(i).Cells("MRP").Value & "~" & dgvDetails.Rows(i).Cells("Amount").Value & "~" & dgvDetails.Rows(i).Cells("DiscPer").Value & "~" & dgvDetails.Rows(i).Cells("Discount").Value & "~" & dgvDetails.Rows(i).Cells("Free").Value & "~" & dgvDetails.Rows(i).Cells("ShopSale").Value & "~" & lblCompanyID.Text & "~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~" & dgvDetails.Rows(i).Cells("T").Value & "~" & dgvDetails.Rows(i).Cells("Tax").Value & "~" & dgvDetails.Rows(i).Cells("IMEI").Value & "~" & dgvDetails.Rows(i).Cells("gSGSTPer").Value & "~" & dgvDetails.Rows(i).Cells("gSGST").Value & "~" & dgvDetails.Rows(i).Cells("gBarcode").Value, "InvoiceNo='" & SqlLiteral(cboTransaction.Text) & "' AND ProductID='" & SqlLiteral(strProd) & "' AND SerialNo='" & SqlLiteral(strEL) & "'")
                    End If
                    ' For existing rows only the change against EditQty moves stock; equal
                    ' quantities move nothing. In AB mode no change is applied here.
                    If rbSale.Checked = True Then
                        ' Example: Quantity 5 against EditQty 3 takes 2 more off
                        ' ProductMaster.Quantity.
                        If Val(dgvDetails.Rows(i).Cells("Quantity").Value) > Val(dgvDetails.Rows(i).Cells("EditQty").Value) Then
                            Dim qtty As Decimal
                            cmd1.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Qty WHERE ProductID=@ProductID"
                            qtty = CDec(Val(dgvDetails.Rows(i).Cells("Quantity").Value) - Val(dgvDetails.Rows(i).Cells("EditQty").Value))
                            cmd1.Parameters.Clear()
                            cmd1.Parameters.Add("@Qty", OleDbType.Currency).Value = qtty
                            cmd1.Parameters.AddWithValue("@ProductID", strProd)
                            cmd1.Connection = con
                            cmd1.ExecuteNonQuery()
                            cmd1.Dispose()
                        ElseIf Val(dgvDetails.Rows(i).Cells("Quantity").Value) < Val(dgvDetails.Rows(i).Cells("EditQty").Value) Then
                            Dim qtty As Decimal
                            cmd1.CommandText = "UPDATE ProductMaster SET Quantity= Quantity + @Qty WHERE ProductID=@ProductID"
                            qtty = CDec(Val(dgvDetails.Rows(i).Cells("EditQty").Value) - Val(dgvDetails.Rows(i).Cells("Quantity").Value))
                            cmd1.Parameters.Clear()
                            cmd1.Parameters.Add("@Qty", OleDbType.Currency).Value = qtty
                            cmd1.Parameters.AddWithValue("@ProductID", strProd)
                            cmd1.Connection = con
                            cmd1.ExecuteNonQuery()
                            cmd1.Dispose()
                        End If
                    ElseIf rbApproval.Checked = True Then
                        ' Approval edits move Approval the same way: a larger quantity adds the
                        ' difference, a smaller one subtracts it.
                        If Val(dgvDetails.Rows(i).Cells("Quantity").Value) > Val(dgvDetails.Rows(i).Cells("EditQty").Value) Then
                            Dim aprvl As Decimal
                            cmd1.CommandText = "UPDATE ProductMaster SET Approval= Approval + @Approval WHERE ProductID=@ProductID"
                            aprvl = CDec(Val(dgvDetails.Rows(i).Cells("Quantity").Value) - Val(dgvDetails.Rows(i).Cells("EditQty").Value))
                            cmd1.Parameters.Clear()
                            cmd1.Parameters.Add("@Approval", OleDbType.Currency).Value = aprvl
                            cmd1.Parameters.AddWithValue("@ProductID", strProd)
                            cmd1.Connection = con
                            cmd1.ExecuteNonQuery()
                            cmd1.Dispose()
                        ElseIf Val(dgvDetails.Rows(i).Cells("Quantity").Value) < Val(dgvDetails.Rows(i).Cells("EditQty").Value) Then
                            Dim aprvl As Decimal
                            cmd1.CommandText = "UPDATE ProductMaster SET Approval= Approval - @Approval WHERE ProductID=@ProductID"
                            aprvl = CDec(Val(dgvDetails.Rows(i).Cells("EditQty").Value) - Val(dgvDetails.Rows(i).Cells("Quantity").Value))
                            cmd1.Parameters.Clear()
                            cmd1.Parameters.Add("@Approval", OleDbType.Currency).Value = aprvl
                            cmd1.Parameters.AddWithValue("@ProductID", strProd)
                            cmd1.Connection = con
                            cmd1.ExecuteNonQuery()
                            cmd1.Dispose()
                        End If
                    End If
                    ' When an approval invoice becomes a sale, each existing row also moves its
                    ' full quantity from Approval into sold stock and marks its serial as sold.
                    ' This runs after the difference step above.
                    If blnAprvl = True And rbSale.Checked = True Then
                        If strEL <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 1 & "~" & cboTransaction.Text, "ProductID='" & SqlLiteral(strProd) & "' AND SerialNo='" & SqlLiteral(strEL) & "'")
                        cmdMain.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID"
                        cmdMain.Parameters.Clear()
                        cmdMain.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(dgvDetails.Rows(i).Cells("Quantity").Value)
                        cmdMain.Parameters.AddWithValue("@ProductID", strProd)
                        cmdMain.Connection = con
                        cmdMain.ExecuteNonQuery()
                        cmdMain.Dispose()
                        cmdMain.CommandText = "UPDATE ProductMaster SET Approval= Approval - @Approval WHERE ProductID=@ProductID"
                        cmdMain.Parameters.Clear()
                        ' OleDb binds parameters by order, not by name, so the value added as
                        ' @Quantity fills the @Approval placeholder.
                        cmdMain.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(dgvDetails.Rows(i).Cells("Quantity").Value)
                        cmdMain.Parameters.AddWithValue("@ProductID", strProd)
                        cmdMain.Connection = con
                        cmdMain.ExecuteNonQuery()
                        cmdMain.Dispose()
                    End If
                End If
' Skipped rows jump here, so the per-row writes above are bypassed but the loop still advances.
MyCont1:
            Next i
        End If
        cmd.Dispose()
        ' Because MsgBox blocks, LoadForm runs only after the user closes the confirmation.
        If blnEdit = False Then
            MsgBox("Transaction Added.")
        Else
            MsgBox("Transaction has been Updated successfully.")
        End If
        LoadForm()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so text can sit inside a quoted SQL literal, e.g. O'Brien becomes
    ''' O''Brien; Nothing returns an empty string, so the filter compares against ''.
    ''' </summary>
    Private Shared Function SqlLiteral(ByVal text As String) As String
        If text Is Nothing Then Return ""
        Return text.Replace("'", "''")
    End Function
End Class
