' Handles a sale form's invoice grid, tax, discount and customer panel, writing changes straight
' to the sales, stock, contact and expense tables. Deleting a grid line undoes its stock effect,
' clears the row, and then rewrites the invoice totals, the customer's points and the SALE cash
' entry, so CalculateAmount must run before those writes. A background worker counts today's
' logged deletions, edits and item removals, finds the products sold most, and passes the results
' to the MDI parent's labels through shared fields. Most SQL is built as text, with QuoteText
' doubling single quotes in literal values.
Imports System.Math
Imports System.Object
Imports System.Convert
Imports System.String
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Windows.Forms
Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Delete asks for confirmation and then undoes the current line, Enter returns focus to the
    ''' scan box, and F11 opens the tax-inclusive panel that cboTaxInc_KeyDown handles.
    ''' </summary>
    Private Sub dgvDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvDetails.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim s1 As String = "Confirm"
            Dim a As String = "really delete row?"
            Dim b As MessageBoxButtons = MessageBoxButtons.OKCancel
            If dgvDetails.CurrentRow Is Nothing Then Exit Sub
            Dim ClickedButton As Integer = dgvDetails.CurrentRow.Index
            If MessageBox.Show(a, s1, b) = System.Windows.Forms.DialogResult.OK Then
                ' A cleared cell holds "", which VB treats as equal to Nothing, so manual lines
                ' and blanked rows both take this branch.
                If dgvDetails.Rows(ClickedButton).Cells("ProductID").Value = Nothing Then
                    ' With no product key, the line is matched by text, price, line number and
                    ' invoice, so only this line goes even when another manual line on the invoice
                    ' has the same Particulars and ShopSale. The invariant culture keeps a dot as
                    ' the decimal separator inside the SQL.
                    DeleteDetails("SalesDetail", "Particulars='" & QuoteText(dgvDetails.Rows(ClickedButton).Cells("Particulars").Value) & "' AND ShopSale=" & Val(dgvDetails.Rows(ClickedButton).Cells("ShopSale").Value).ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND SrNo=" & Val(dgvDetails.Rows(ClickedButton).Cells("SrNo").Value) & " AND InvoiceNo ='" & QuoteText(cboTransaction.Text) & "'")
                    ' Blanking every cell comes before CalculateAmount, so the totals it writes to
                    ' the labels no longer include this line.
                    For i As Integer = 0 To dgvDetails.ColumnCount - 1
                        dgvDetails.Rows(ClickedButton).Cells(i).Value = ""
                    Next
                    CalculateAmount()
                    'Update Information Table 
                    UpdateDetails("SalesInformation", "cTotal,cDiscountPercent,cDiscount,cGrandTotal,cPaid,cBalance", lblTotal.Text & "~" & txtDiscountPer.Text & "~" & txtDiscount.Text & "~" & lblGrandtotal.Text & "~" & txtPaid.Text & "~" & lblBalance.Text, "InvoiceNo='" & QuoteText(cboTransaction.Text) & "'")
                    ' The customer's contact entry for this invoice gets the new grand total as
                    ' its points value.
                    UpdateDetails("ContactBookDetail", "dDate,wTime,cPoints", FormatDateTime(dtpDate.Value, DateFormat.ShortDate) & "~" & lblTime.Text & "~" & lblGrandtotal.Text, "RefNo='" & QuoteText(cboTransaction.Text) & "'")
                    ' The SALE cash entry is removed and, when txtCC is zero, added again with the
                    ' new paid amount, so at most one such row stays per invoice.
                    DeleteDetails("Expenses", "Details='" & QuoteText(cboTransaction.Text) & "' AND Account='SALE'")
                    If Val(txtCC.Text) = 0 Then SaveDetails("Expenses", "iExpNo,dDate,wTime,wDetails,cAmount,wPerson,wAccount,iOB,iCashIn,wDrawer", GetID("Expenses", "ExpNo", "") & "~" & dtpDate.Value & "~" & lblTime.Text & "~" & cboTransaction.Text & "~" & txtPaid.Text & "~" & strUName & "~" & "SALE" & "~" & 0 & "~" & 1 & "~" & strPC)

                    MsgBox("Deleted")
                Else
                    Dim str1, str As String
                    ' A 10-character code is split into a 6-character product ID and a 4-character
                    ' serial number, so "ABC1230042" gives "ABC123" and "0042"; any other code
                    ' keeps its first six characters and an empty serial.
                    If dgvDetails.Rows(ClickedButton).Cells("ProductID").Value <> Nothing And dgvDetails.Rows(ClickedButton).Cells("ProductID").Value.ToString.Length = 10 Then
                        str1 = dgvDetails.Rows(ClickedButton).Cells("ProductID").Value.ToString.Substring(0, 6)
                        str = dgvDetails.Rows(ClickedButton).Cells("ProductID").Value.ToString.Substring(6, 4)
                    Else
                        str1 = dgvDetails.Rows(ClickedButton).Cells("ProductID").Value.ToString.Substring(0, 6)
                        str = ""
                    End If

                    ' Parameters are bound by position under OleDb, so they are added in the order
                    ' the placeholders appear.
                    Dim cmdNW As New OleDbCommand("SELECT * FROM SalesDetail WHERE ProductID=@ProductID AND SerialNo=@SerialNo AND InvoiceNo =@InvoiceNo", con)
                    cmdNW.Parameters.AddWithValue("@ProductID", str1)
                    cmdNW.Parameters.AddWithValue("@SerialNo", str)
                    cmdNW.Parameters.AddWithValue("@InvoiceNo", cboTransaction.Text)
                    Dim rdrNW As OleDbDataReader = cmdNW.ExecuteReader
                    Dim blnNW As Boolean = rdrNW.HasRows
                    rdrNW.Close()
                    ' Stock is touched only when this invoice really has the line, so a line that
                    ' was never saved moves no stock.
                    If blnNW Then
                        'Update ProductMaster Table 
                        Dim cmd1 As New OleDbCommand
                        DeleteDetails("SalesDetail", "ProductID='" & QuoteText(str1) & "' AND SerialNo='" & QuoteText(str) & "' AND InvoiceNo ='" & QuoteText(cboTransaction.Text) & "'")
                        ' In sale mode the sold quantity goes back into stock; in approval mode
                        ' the same quantity comes off the Approval count instead.
                        If rbSale.Checked Then
                            cmd1.CommandText = "UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID"
                            cmd1.Parameters.Clear()
                            cmd1.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(dgvDetails.Rows(ClickedButton).Cells("Quantity").Value)
                            cmd1.Parameters.AddWithValue("@ProductID", str1)
                            cmd1.Connection = con
                            cmd1.ExecuteNonQuery()
                            cmd1.Dispose()
                        ElseIf rbApproval.Checked Then
                            cmd1.CommandText = "UPDATE ProductMaster SET Approval= Approval - @Approval WHERE ProductID=@ProductID"
                            cmd1.Parameters.Clear()
                            cmd1.Parameters.Add("@Approval", OleDbType.Currency).Value = Val(dgvDetails.Rows(ClickedButton).Cells("Quantity").Value)
                            cmd1.Parameters.AddWithValue("@ProductID", str1)
                            cmd1.Connection = con
                            cmd1.ExecuteNonQuery()
                            cmd1.Dispose()
                        End If
                        ' Only serialised items have a StockSerialNo row; clearing its flag and
                        ' invoice number frees the serial for another sale.
                        If str <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 0 & "~" & "", "ProductID='" & QuoteText(str1) & "' AND SerialNo='" & QuoteText(str) & "' AND InvoiceNo ='" & QuoteText(cboTransaction.Text) & "'")
                        ' The log text begins with "Item Deleted: ", which bwSale_DoWork counts as
                        ' a removed item.
                        SaveEntries(cboTransaction.Text, "Item Deleted: " & dgvDetails.Rows(ClickedButton).Cells("ProductID").Value, "SalesDetail")
                        'Cell clearing n recalcultion goes here 

                        dgvDetails.Rows(ClickedButton).Cells("Amount").Value = 0
                        For i As Integer = 0 To dgvDetails.ColumnCount - 1
                            dgvDetails.Rows(ClickedButton).Cells(i).Value = ""
                        Next
                        CalculateAmount()
                        'Update Information Table 
                        UpdateDetails("SalesInformation", "cTotal,cDiscountPercent,cDiscount,cGrandTotal,cPaid,cBalance", lblTotal.Text & "~" & txtDiscountPer.Text & "~" & txtDiscount.Text & "~" & lblGrandtotal.Text & "~" & txtPaid.Text & "~" & lblBalance.Text, "InvoiceNo='" & QuoteText(cboTransaction.Text) & "'")
                        UpdateDetails("ContactBookDetail", "dDate,wTime,cPoints", FormatDateTime(dtpDate.Value, DateFormat.ShortDate) & "~" & lblTime.Text & "~" & lblGrandtotal.Text, "RefNo='" & QuoteText(cboTransaction.Text) & "'")
                        DeleteDetails("Expenses", "Details='" & QuoteText(cboTransaction.Text) & "' AND Account='SALE'")
                        If Val(txtCC.Text) = 0 Then SaveDetails("Expenses", "iExpNo,dDate,wTime,wDetails,cAmount,wPerson,wAccount,iOB,iCashIn,wDrawer", GetID("Expenses", "ExpNo", "") & "~" & dtpDate.Value & "~" & lblTime.Text & "~" & cboTransaction.Text & "~" & txtPaid.Text & "~" & strUName & "~" & "SALE" & "~" & 0 & "~" & 1 & "~" & strPC)
                        MsgBox("Deleted")
                    End If
                    ' This check runs whether or not the branch above did. In approval-bill mode
                    ' (rbAB) it matches the approval invoices of the customer in txtName, from which
                    ' txtName_TextChanged loaded the grid; in any other mode nothing is taken off.
                    Dim cmdNR As New OleDbCommand("SELECT * FROM SalesDetail,SalesInformation WHERE SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND ProductID=@ProductID AND SerialNo=@SerialNo AND SalesInformation.Name=@Name AND Approval=1", con)
                    cmdNR.Parameters.AddWithValue("@ProductID", str1)
                    cmdNR.Parameters.AddWithValue("@SerialNo", str)
                    cmdNR.Parameters.AddWithValue("@Name", txtName.Text)
                    Dim rdrNR As OleDbDataReader = cmdNR.ExecuteReader
                    Dim blnNR As Boolean = rdrNR.HasRows
                    rdrNR.Close()
                    ' Both conditions are needed: a matching approval invoice for this customer
                    ' and the approval-bill mode.
                    If blnNR And rbAB.Checked Then
                        'Update ProductMaster Table 
                        Dim cmd1 As New OleDbCommand
                        cmd1.CommandText = "UPDATE ProductMaster SET Approval= Approval - @Quantity WHERE ProductID=@ProductID"
                        cmd1.Parameters.Clear()
                        cmd1.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(dgvDetails.Rows(ClickedButton).Cells("Quantity").Value)
                        cmd1.Parameters.AddWithValue("@ProductID", str1)
                        cmd1.Connection = con
                        cmd1.ExecuteNonQuery()
                        cmd1.Dispose()
                        ' Unlike the sale branch, this serial is freed without an invoice filter,
                        ' since the line came from the customer's approval invoice and not from
                        ' cboTransaction.
                        If str <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 0 & "~" & "", "ProductID='" & QuoteText(str1) & "' AND SerialNo='" & QuoteText(str) & "'")
                        ' "Item Deleted from approval: " does not contain "Item Deleted: ", so
                        ' bwSale_DoWork does not count these entries.
                        SaveEntries(cboTransaction.Text, "Item Deleted from approval: " & dgvDetails.Rows(ClickedButton).Cells("ProductID").Value, "SalesDetail")
                        'Cell clearing n recalcultion goes here 

                        dgvDetails.Rows(ClickedButton).Cells("Amount").Value = 0
                        For i As Integer = 0 To dgvDetails.ColumnCount - 1
                            dgvDetails.Rows(ClickedButton).Cells(i).Value = ""
                        Next
                        CalculateAmount()
                        UpdateDetails("ContactBookDetail", "dDate,wTime,cPoints", FormatDateTime(dtpDate.Value, DateFormat.ShortDate) & "~" & lblTime.Text & "~" & lblGrandtotal.Text, "RefNo='" & QuoteText(cboTransaction.Text) & "'")
                        MsgBox("Deleted")

                    End If
                    ' The row is blanked and totals refreshed whichever branch ran, so the grid
                    ' line goes even when no saved row matched.
                    For i As Integer = 0 To dgvDetails.ColumnCount - 1
                        dgvDetails.Rows(ClickedButton).Cells(i).Value = ""
                    Next
                    CalculateAmount()
                End If
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            txtScan.Focus()
        ElseIf e.KeyCode = Keys.F11 Then
            pnlTaxInclusive.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Takes the tax out of a tax-inclusive price on the current row. TaxRate is a fraction such as
    ''' 0.18 and T shows it as a percentage. With ShopSale 118 and rate 0.18, Tax = 118 / 118 × 0.18
    ''' × 100 = 18, so ShopSale becomes 100 and Amount for a quantity of 2 is 200 + 36 = 236.
    ''' </summary>
    Private Sub cboTaxInc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTaxInc.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim ClickedButton As Integer = dgvDetails.CurrentRow.Index
            Dim TaxRate As Double = Val(GetColumnData("TaxRate", "TaxMaster", "TaxName='" & QuoteText(cboTaxInc.Text) & "'"))
            Dim Quantity As Double = Val(dgvDetails.Rows(ClickedButton).Cells("Quantity").Value)
            Dim TaxRateCheck As String = Val(TaxRate * 100)
            Dim ShopSack As Double = Val(dgvDetails.Rows(ClickedButton).Cells("ShopSale").Value)
            dgvDetails.Rows(ClickedButton).Cells("T").Value = TaxRateCheck
            Dim Tax As Decimal = (ShopSack / Val(TaxRate * 100 + 100) * Val(TaxRate)) * 100
            dgvDetails.Rows(ClickedButton).Cells("Tax").Value = Tax * Quantity
            ' Only the net price is rounded to two places; Tax keeps full precision in the Tax and
            ' Amount cells.
            ShopSack = Round(ShopSack - Tax, 2)
            dgvDetails.Rows(ClickedButton).Cells("ShopSale").Value = ShopSack
            dgvDetails.Rows(ClickedButton).Cells("Amount").Value = (ShopSack * Quantity) + (Tax * Quantity)
            pnlTaxInclusive.Visible = False
            txtScan.Focus()
            ' TotalQty recounts the grid after the row's Amount changes.
            TotalQty()
        ElseIf e.KeyCode = Keys.Escape Then
            pnlTaxInclusive.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Both lists skip bills with EditBill set; when blnHide is True, bills marked Hide are left
    ''' out as well.
    ''' </summary>
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        If blnHide = True Then
            FillCombo(cboTransaction, "Select DISTINCT InvoiceNo From SalesInformation Where EditBill=0 AND Hide = 0 Order By InvoiceNo Desc", "SalesInformation", 0)
        Else
            FillCombo(cboTransaction, "Select DISTINCT InvoiceNo From SalesInformation Where EditBill=0 Order By InvoiceNo Desc", "SalesInformation", 0)
        End If

    End Sub

    ''' <summary>
    ''' Enter arrives as KeyPress character 13 as well as KeyDown, and both send focus back to the
    ''' scan box.
    ''' </summary>
    Private Sub dgvDetails_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dgvDetails.KeyPress
        If e.KeyChar = Chr(13) Then
            txtScan.Focus()
        End If
    End Sub

    ''' <summary>
    ''' gotF is set while the discount amount box has focus, and txtDiscountPer_KeyUp leaves its
    ''' work undone while it is set, so the two boxes do not recompute each other.
    ''' </summary>
    Private Sub txtDiscount_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.GotFocus
        gotF = True
    End Sub

    Private Sub txtDiscount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.LostFocus
        gotF = False
    End Sub

    Private Sub txtDiscount_KeyUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.KeyUp
        If gotF Then
            ' The percentage is worked back from the amount: a discount of 50 on a total of 500
            ' gives 10.
            txtDiscountPer.Text = (Val(txtDiscount.Text) * 100) / Val(lblTotal.Text)
            CalculateAmount()
        End If
    End Sub

    Private Sub txtOther_KeyUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOther.KeyUp
        CalculateAmount()
    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so every change to the MDI parent's controls goes through Invoke.
    ''' The counters and strings it fills are read later by bwSale_RunWorkerCompleted on the UI
    ''' thread.
    ''' </summary>
    Private Sub bwSale_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwSale.DoWork
        Dim intC As Long = 0
        Dim dadAppForm As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM Entries WHERE Date=#" & Format(Date.Today, "MM/dd/yyyy") & "#", con)
        Dim DSData As DataSet = New DataSet
        DSData = New DataSet
        dadAppForm.Fill(DSData, "Entries")
        ' intC is the last row index; with no rows it is -1 and the loop below does not run.
        intC = DSData.Tables("Entries").Rows.Count - 1
        MdiParent.Invoke(New MethodInvoker(Sub() mdiMain.lblCount.Visible = True))
        MdiParent.Invoke(New MethodInvoker(Sub() mdiMain.PBLoad.Visible = True))
        MdiParent.Invoke(New MethodInvoker(Sub() mdiMain.PBLoad.Value = 0))
        ' The progress bar's Maximum is set only when there are at least two rows.
        If intC > 0 Then
            MdiParent.Invoke(New MethodInvoker(Sub() mdiMain.PBLoad.Maximum = intC))
        End If
        ' The three counters restart on each run, while dlt, edt and rmrk are appended to with a
        ' leading comma per match.
        d = 0
        ed = 0
        rmk = 0
        For r As Integer = 0 To CInt(intC)
            ' Only deleted and edited invoices advance the progress bar; removed items are counted
            ' without a step.
            If DSData.Tables(0).Rows(r).Item("Description").ToString = "Invoice Deleted" Then
                dlt = dlt & "," & DSData.Tables(0).Rows(r).Item("BillNo").ToString
                d += 1
                MdiParent.Invoke(New MethodInvoker(Sub() mdiMain.PBLoad.PerformStep()))
            ElseIf DSData.Tables(0).Rows(r).Item("Description").ToString = "Invoice Edited" Then
                edt = edt & "," & DSData.Tables(0).Rows(r).Item("BillNo").ToString
                ed += 1
                MdiParent.Invoke(New MethodInvoker(Sub() mdiMain.PBLoad.PerformStep()))
            ElseIf DSData.Tables(0).Rows(r).Item("Description").ToString.Contains("Item Deleted: ") Then
                rmrk = rmrk & "," & DSData.Tables(0).Rows(r).Item("Description").ToString & " of Bill " & DSData.Tables(0).Rows(r).Item("BillNo").ToString
                rmk += 1
            End If
        Next
        ' The date is built as text from day 01 with the current month and year, then parsed by
        ' CDate, so its meaning follows the current culture's date format.
        Dim dtLastMonth As Date = FormatDateTime(CDate("01" & "/" & Today.Month & "/" & Today.Year), DateFormat.ShortDate)
        ' The grouped query orders today's product IDs by total quantity sold, highest first, and
        ' DescriptionProduct works on the ID that GetColumnData returns.
        MSoldT = DescriptionProduct(GetColumnData("ProductID", "SalesDetail,SalesInformation", "SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date = #" & Format(Date.Today, "MM/dd/yyyy") & "# Group By ProductID Order By SUM(Quantity) Desc"), 0)
        ' Same ranking as above, over the range from dtLastMonth to today.
        MSoldM = DescriptionProduct(GetColumnData("ProductID", "SalesDetail,SalesInformation", "SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date >= #" & Format(dtLastMonth, "MM/dd/yyyy") & "# AND Date <= #" & Format(Date.Today, "MM/dd/yyyy") & "# Group By ProductID Order By SUM(Quantity) Desc"), 0)
        MdiParent.Invoke(New MethodInvoker(Sub() mdiMain.PBLoad.Value = 0))
        MdiParent.Invoke(New MethodInvoker(Sub() mdiMain.PBLoad.Visible = False))
        MdiParent.Invoke(New MethodInvoker(Sub() mdiMain.lblCount.Text = 0))
        MdiParent.Invoke(New MethodInvoker(Sub() mdiMain.lblCount.Visible = False))
    End Sub

    ''' <summary>
    ''' A contact is matched on trimmed name and phone; a SrNo of 0 means no match, so a new contact
    ''' is saved with the next ID, and otherwise the existing one is overwritten.
    ''' </summary>
    Private Sub SaveCustomer()
        Dim intSrNo As Integer = 0
        intSrNo = GetColumnData("SrNo", "ContactBook", "ClientName='" & QuoteText(txtName.Text.Trim) & "' AND PhoneNo='" & QuoteText(cboPhone.Text.Trim) & "'")
        If intSrNo = 0 Then
            SaveDetails("ContactBook", "iSrNo,wClientName,wCategory,wAddress,wEmailID,wPhoneNo,wDOB,wAnniversary,wCouponNo", GetID("ContactBook", "SrNo", "") & "~" & txtName.Text & "~" & "Customer" & "~" & txtAddress.Text & "~" & txtEmail.Text & "~" & cboPhone.Text & "~" & txtDOB.Text & "~" & txtAnn.Text & "~" & txtMemNo.Text)
        Else
            UpdateDetails("ContactBook", "wClientName,wCategory,wAddress,wEmailID,wPhoneNo,wDOB,wAnniversary,wCouponNo", txtName.Text & "~" & "Customer" & "~" & txtAddress.Text & "~" & txtEmail.Text & "~" & cboPhone.Text & "~" & txtDOB.Text & "~" & txtAnn.Text & "~" & txtMemNo.Text, "ClientName='" & QuoteText(txtName.Text.Trim) & "' AND PhoneNo='" & QuoteText(cboPhone.Text.Trim) & "'")
        End If
    End Sub

    Private Sub btnFindByPhone_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFindByPhone.Click
        ' GetColumnDataMulti returns the columns joined by "~"; UBound above 0 means at least two
        ' parts came back, and only then are the fields filled.
        Dim intI As String() = Strings.Split(GetColumnDataMulti("ClientName,Address,EmailID,DOB,Anniversary", "ContactBook", "PhoneNo='" & QuoteText(cboPhone.Text) & "'"), "~")
        If UBound(intI) > 0 Then
            Me.txtName.Text = intI(0)
            Me.txtAddress.Text = intI(1)
            Me.txtEmail.Text = intI(2)
            Me.txtDOB.Text = intI(3)
            Me.txtAnn.Text = intI(4)
        End If
        ' Previous transactions and coupon details are refreshed even when no contact matched,
        ' using whatever is already in the boxes.
        prevTransaction()
        ShowCoupon()
    End Sub

    ''' <summary>
    ''' The coupon type chosen for the customer decides which coupon labels show and whether
    ''' txtCouponAmt can be edited. Every type except AMOUNT resets the coupon amount to 0; an
    ''' unknown type changes nothing.
    ''' </summary>
    Private Sub ShowCoupon()
        Dim intI As String() = Strings.Split(GetColumnDataMulti("CType,[Date],ValidFor,Points", "ContactBook", "[ClientName]=" & "'" & QuoteText(txtName.Text) & "'" & " and [PhoneNo]=" & "'" & QuoteText(cboPhone.Text) & "'"), "~")
        If UBound(intI) > 0 Then
            Me.cboType.Text = intI(0)
            Me.lblCFrom.Text = intI(1)
            ' ValidFor is shown as a count of months after the start date in lblCFrom.
            Me.lblCTo.Text = intI(2) & "Month/s"
            Me.lblCAmount.Text = intI(3)

        End If
        If UCase(cboType.Text) = "AMOUNT" Then
            lblFixAmount.Visible = True
            lblFixAmount.Text = "Amount"
            lblCriteria.Visible = False
            lblFilterData.Visible = False
            ' AMOUNT leaves lblCBalance and lblCUsed as they were, while the other types hide
            ' them.
            lblFixAmtBal.Visible = True
            lblFixAmtUsed.Visible = True
            txtCouponAmt.Enabled = True
        ElseIf UCase(cboType.Text) = "PERCENTAGE" Then
            lblFixAmount.Visible = True
            lblFixAmount.Text = "%"
            lblCriteria.Visible = False
            lblFilterData.Visible = False
            lblFixAmtBal.Visible = False
            lblFixAmtUsed.Visible = False
            lblCBalance.Visible = False
            lblCUsed.Visible = False
            txtCouponAmt.Text = 0
            txtCouponAmt.Enabled = False
        ElseIf UCase(cboType.Text) = "POINT" Then
            lblFixAmount.Visible = True
            lblFixAmount.Text = "Points Gain"
            lblCriteria.Visible = False
            lblFilterData.Visible = False
            lblFixAmtBal.Visible = False
            lblFixAmtUsed.Visible = False
            lblCBalance.Visible = False
            lblCUsed.Visible = False
            txtCouponAmt.Text = 0
            txtCouponAmt.Enabled = False
        ElseIf UCase(cboType.Text) = "PRODUCT" Then
            lblFixAmount.Visible = False
            lblCriteria.Visible = True
            lblFilterData.Visible = True
            lblFixAmtBal.Visible = False
            lblFixAmtUsed.Visible = False
            lblCBalance.Visible = False
            lblCUsed.Visible = False
            txtCouponAmt.Text = 0
            txtCouponAmt.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A return cannot be marked in approval mode: the return box is cleared on every change and
    ''' enabled again only when approval is turned off.
    ''' </summary>
    Private Sub rbApproval_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbApproval.CheckedChanged
        chkReturn.Checked = False
        If rbApproval.Checked = True Then
            chkReturn.Enabled = False
        Else
            chkReturn.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork ends and copies the fields it filled into the MDI
    ''' parent's labels.
    ''' </summary>
    Private Sub bwSale_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwSale.RunWorkerCompleted
        mdiMain.lblFastMovingT.Text = MSoldT
        mdiMain.lblFastMovingM.Text = MSoldM
        mdiMain.lblSD.Text = d
        mdiMain.lblSBE.Text = ed
        mdiMain.lblSIR.Text = rmk
    End Sub

    ''' <summary>
    ''' Enter in the price box adds the scanned text as a line. A result of "0" from the lookup by
    ''' barcode or product ID means the item is unknown, so a manual line priced from cboMRP is
    ''' added; otherwise DisplayScanRecord handles the known product.
    ''' </summary>
    Private Sub cboMRP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMRP.KeyDown
        If e.KeyData = Keys.Enter Then
            strProductID = GetColumnData("ProductID", "ProductPriceList", "Barcode= '" & QuoteText(txtScan.Text.Trim) & "' or ProductID ='" & QuoteText(txtScan.Text.Trim) & "'")
            If strProductID = "0" Then
                Dim xr As Integer = dgvDetails.RowCount
                dgvDetails.RowCount = xr + 1
                dgvDetails.Rows(xr).Cells("SrNo").Value = xr + 1
                dgvDetails.Rows(xr).Cells("ProductID").Value = ""
                dgvDetails.Rows(xr).Cells("Particulars").Value = txtScan.Text
                If chkReturn.Checked = False Then
                    ' The new row's Quantity cell starts empty, so Val gives 0 and the line gets
                    ' 1, or -1 for a return shown in red.
                    dgvDetails.Rows(xr).Cells("Quantity").Value = Val(dgvDetails.Rows(xr).Cells("Quantity").Value) + 1
                Else
                    dgvDetails.Rows(xr).Cells("Quantity").Value = Val(dgvDetails.Rows(xr).Cells("Quantity").Value) - 1
                    dgvDetails.Rows(xr).DefaultCellStyle.ForeColor = Color.Red
                End If
                dgvDetails.Rows(xr).Cells("Free").Value = "NO"
                dgvDetails.Rows(xr).Cells("ShopSale").Value = cboMRP.Text
                dgvDetails.Rows(xr).Cells("MRP").Value = cboMRP.Text
                dgvDetails.Rows(xr).Cells("T").Value = 0
                ' An approval line is fully discounted by its unit price, so a price of 250 with
                ' quantity 1 gives an Amount of 1 × 250 − 250 = 0.
                If rbApproval.Checked = True Then
                    dgvDetails.Rows(xr).Cells("DiscPer").Value = 100
                    dgvDetails.Rows(xr).Cells("Discount").Value = dgvDetails.Rows(xr).Cells("ShopSale").Value
                Else
                    dgvDetails.Rows(xr).Cells("DiscPer").Value = 0
                    dgvDetails.Rows(xr).Cells("Discount").Value = 0
                End If
                dgvDetails.Rows(xr).Cells("Amount").Value = (Val(dgvDetails.Rows(xr).Cells("Quantity").Value) * Val(dgvDetails.Rows(xr).Cells("ShopSale").Value) - Val(dgvDetails.Rows(xr).Cells("Discount").Value))
                dgvDetails.Rows(xr).Cells("InShop").Value = 0
                dgvDetails.Rows(xr).Cells("EditQty").Value = 0
                ' T was set to 0 just above, so this stores zero tax.
                dgvDetails.Rows(xr).Cells("Tax").Value = Val(dgvDetails.Rows(xr).Cells("Amount").Value) - Val(dgvDetails.Rows(xr).Cells("Amount").Value) / (1 + Val(dgvDetails.Rows(xr).Cells("T").Value) / 100)
                TotalQty()
                txtScan.Text = ""
                txtScan.Focus()
                CalculateAmount()
                ' Scrolling to the new row keeps the last scanned line in view.
                dgvDetails.FirstDisplayedScrollingRowIndex = xr
            Else
                DisplayScanRecord()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A discount of 10 percent on a total of 500 puts 50 in the amount box before the totals are
    ''' recalculated.
    ''' </summary>
    Private Sub txtDiscountPer_KeyUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscountPer.KeyUp
        If gotF = True Then Exit Sub
        txtDiscount.Text = Val(lblTotal.Text) * Val(txtDiscountPer.Text) / 100
        CalculateAmount()
    End Sub

    ''' <summary>
    ''' Same as the phone lookup but keyed on the coupon number, with the phone number filled in as
    ''' a sixth field.
    ''' </summary>
    Private Sub btnMemNo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMemNo.Click
        Dim intI As String() = Strings.Split(GetColumnDataMulti("ClientName,Address,EmailID,DOB,Anniversary,PhoneNo", "ContactBook", "CouponNo='" & QuoteText(txtMemNo.Text) & "'"), "~")
        If UBound(intI) > 0 Then
            Me.txtName.Text = intI(0)
            Me.txtAddress.Text = intI(1)
            Me.txtEmail.Text = intI(2)
            Me.txtDOB.Text = intI(3)
            Me.txtAnn.Text = intI(4)
            Me.cboPhone.Text = intI(5)
        End If
        prevTransaction()
        ShowCoupon()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text fits inside a quoted SQL literal, turning it's into
    ''' it''s; Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Shared Function QuoteText(ByVal value As Object) As String
        Return System.Convert.ToString(value).Replace("'", "''")
    End Function

End Class
