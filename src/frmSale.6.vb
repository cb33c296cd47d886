' Lets a user open a saved sale, edit it under per-user time limits, and print it.
' cboTransaction_SelectedIndexChanged drives loading: it fills the header fields, calls
' DisplayData for the item grid, then enables buttons and panels from the user's rights. Printing
' runs through cmdPrint_Click, which takes one of two routes. The laser route rebuilds the
' InvoiceReport table and renders it through Crystal Reports; the other route prints prnDocument,
' drawing with SetInvoiceHead and SetOrderData. Those two drawing methods share the CurrentX and
' CurrentY cursor and myPen, and are meant to run in that order.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms

Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    Private Sub cmdEdit_Click() Handles cmdEdit.Click
        ' Switches the form into edit mode: cmdAdd is reused as Cancel, and navigation, delete and
        ' exit are locked until the edit is saved or cancelled.
        blnEdit = True

        cmdAdd.Text = "&Cancel"
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        cmdExit.Enabled = False
        btnSavePrint.Enabled = True

        pnlBillType.Enabled = True

        txtScan.Focus()
        ' Only these four grid columns are unlocked here, so price, quantity and discount can
        ' change while item identity cannot.
        dgvDetails.Columns("Quantity").ReadOnly = False
        dgvDetails.Columns("ShopSale").ReadOnly = False
        dgvDetails.Columns("DiscPer").ReadOnly = False
        dgvDetails.Columns("Discount").ReadOnly = False
    End Sub

    Private Sub DisplayData()
        Dim dscDetails As New DataSet()
        ' Loads every detail line of the invoice currently shown in cboTransaction.
        Dim daDetails As New OleDbDataAdapter("SELECT * FROM SalesDetail WHERE InvoiceNo=?", con)
        daDetails.SelectCommand.Parameters.AddWithValue("@InvoiceNo", cboTransaction.Text)

        Dim rwDetails As Integer

        daDetails.Fill(dscDetails)

        dgvDetails.Rows.Clear()
        ' Starts with one row so that row 0 exists before the loop writes to it. Each pass then
        ' appends a row, so three detail lines leave RowCount at 4, and the final row stays blank.
        dgvDetails.RowCount = 1

        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0

        ' The progress bar's maximum is the detail row count, and each processed row advances it
        ' by one step.
        mdiMain.PBLoad.Maximum = dscDetails.Tables(0).Rows.Count

        For rwDetails = 0 To dscDetails.Tables(0).Rows.Count - 1
            dgvDetails.Rows(rwDetails).Cells("SrNo").Value = dscDetails.Tables(0).Rows(rwDetails)("SrNo").ToString
            ' The grid's ProductID cell holds ProductID and SerialNo joined with no separator.
            dgvDetails.Rows(rwDetails).Cells("ProductID").Value = dscDetails.Tables(0).Rows(rwDetails)("ProductID").ToString & dscDetails.Tables(0).Rows(rwDetails)("SerialNo").ToString
            dgvDetails.Rows(rwDetails).Cells("Particulars").Value = dscDetails.Tables(0).Rows(rwDetails)("Particulars").ToString
            dgvDetails.Rows(rwDetails).Cells("Quantity").Value = dscDetails.Tables(0).Rows(rwDetails)("Quantity").ToString
            dgvDetails.Rows(rwDetails).Cells("ShopSale").Value = dscDetails.Tables(0).Rows(rwDetails)("ShopSale").ToString
            dgvDetails.Rows(rwDetails).Cells("Free").Value = dscDetails.Tables(0).Rows(rwDetails)("Free").ToString
            dgvDetails.Rows(rwDetails).Cells("DiscPer").Value = dscDetails.Tables(0).Rows(rwDetails)("DiscountPer").ToString
            dgvDetails.Rows(rwDetails).Cells("Discount").Value = dscDetails.Tables(0).Rows(rwDetails)("Discount").ToString
            dgvDetails.Rows(rwDetails).Cells("Amount").Value = dscDetails.Tables(0).Rows(rwDetails)("Amount").ToString
            dgvDetails.Rows(rwDetails).Cells("MRP").Value = dscDetails.Tables(0).Rows(rwDetails)("MRP").ToString
            ' EditQty keeps the quantity as loaded, alongside the editable Quantity cell.
            dgvDetails.Rows(rwDetails).Cells("EditQty").Value = dscDetails.Tables(0).Rows(rwDetails)("Quantity").ToString
            dgvDetails.Rows(rwDetails).Cells("T").Value = dscDetails.Tables(0).Rows(rwDetails)("TaxPer").ToString
            dgvDetails.Rows(rwDetails).Cells("Tax").Value = dscDetails.Tables(0).Rows(rwDetails)("Tax").ToString

            ' A negative quantity marks a returned item. Its earlier sale is looked up by
            ' ProductID and SerialNo, newest invoice first.
            If dscDetails.Tables(0).Rows(rwDetails)("Quantity") < 0 Then
                Dim strDtl() As String

                strDtl = Split(GetColumnDataMulti("InvoiceNo,(SELECT [Name] FROM SalesInformation WHERE InvoiceNo=s.InvoiceNo),(SELECT Format([Date],'DD/MM/YYYY')+' '+Format([Time],'HH:MM') FROM SalesInformation WHERE InvoiceNo=s.InvoiceNo),Amount", "SalesDetail s", "ProductID='" & Replace(dscDetails.Tables(0).Rows(rwDetails)("ProductID").ToString, "'", "''") & "' AND SerialNo= '" & Replace(dscDetails.Tables(0).Rows(rwDetails)("SerialNo").ToString, "'", "''") & "' ORDER BY InvoiceNo Desc"), "~")

                ' If the lookup text has no "~", Split gives one element and UBound is 0, so the
                ' return columns stay blank. Otherwise the first four fields become invoice,
                ' customer name, date-time and amount.
                If UBound(strDtl) <> 0 Then
                    dgvDetails.Rows(rwDetails).Cells("gReturnTrans").Value = strDtl(0)
                    dgvDetails.Rows(rwDetails).Cells("gReturnName").Value = strDtl(1)
                    dgvDetails.Rows(rwDetails).Cells("gReturnDT").Value = strDtl(2)
                    dgvDetails.Rows(rwDetails).Cells("gReturnAmt").Value = strDtl(3)
                End If
            End If

            dgvDetails.RowCount = dgvDetails.RowCount + 1
            mdiMain.PBLoad.PerformStep()
        Next

        ' Totals are recomputed from the filled grid before the progress bar is hidden.
        TotalQty()

        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    Private Sub cboTransaction_SelectedIndexChanged() Handles cboTransaction.SelectedIndexChanged
        Dim dscTrans As New DataSet()
        Dim daTrans As New OleDbDataAdapter("SELECT * FROM SalesInformation WHERE InvoiceNo=?", con)
        daTrans.SelectCommand.Parameters.AddWithValue("@InvoiceNo", cboTransaction.Text)

        ' Reads the first matching header row. The fields are cleared first so values from the
        ' previous invoice do not linger.
        daTrans.Fill(dscTrans)

        ClearFields()

        'Display Data
        txtName.Text = dscTrans.Tables(0).Rows(0)("Name").ToString
        txtAddress.Text = dscTrans.Tables(0).Rows(0)("Address").ToString
        dtpDate.Value = FormatDateTime(dscTrans.Tables(0).Rows(0)("Date").ToString, DateFormat.ShortDate)
        lblTime.Text = FormatDateTime(dscTrans.Tables(0).Rows(0)("Time").ToString, DateFormat.ShortTime)

        ' The detail grid is loaded before the stored totals are written, so the stored header
        ' values overwrite anything the grid recalculation put in those labels.
        DisplayData()

        lblTotal.Text = dscTrans.Tables(0).Rows(0)("Total").ToString

        txtDiscountPer.Text = Math.Round(dscTrans.Tables(0).Rows(0)("DiscountPercent"), 2)
        txtDiscount.Text = Math.Round(dscTrans.Tables(0).Rows(0)("Discount"), 2)
        ' Adds the stored discount onto whatever lblAS holds after ClearFields and DisplayData
        ' have run.
        lblAS.Text = Val(lblAS.Text) + Val(txtDiscount.Text)

        lblGrandtotal.Text = dscTrans.Tables(0).Rows(0)("Grandtotal").ToString
        txtPaid.Text = Math.Round(dscTrans.Tables(0).Rows(0)("Paid"), 0)
        lblBalance.Text = dscTrans.Tables(0).Rows(0)("Balance").ToString
        txtCash.Text = Math.Round(dscTrans.Tables(0).Rows(0)("Cash"), 0)
        txtReturn.Text = Math.Round(dscTrans.Tables(0).Rows(0)("CashReturn"), 0)

        cboSeller.Text = dscTrans.Tables(0).Rows(0)("Seller").ToString
        cboStatus.Text = dscTrans.Tables(0).Rows(0)("Status").ToString
        cboTax.Text = dscTrans.Tables(0).Rows(0)("MVATLabel").ToString
        txtTax.Text = dscTrans.Tables(0).Rows(0)("MVAT").ToString

        ' Approval bills keep the approval option. For ordinary sales the approval radio button is
        ' disabled, so a sale cannot be switched to approval.
        If dscTrans.Tables(0).Rows(0)("Approval").ToString = 1 Then
            rbApproval.Checked = True
            blnAprvl = True
        Else
            rbSale.Checked = True
            rbApproval.Enabled = False
        End If

        txtInvoiceNo.Text = dscTrans.Tables(0).Rows(0)("Invoice").ToString

        lblPrevApproval.Text = dscTrans.Tables(0).Rows(0)("PrevApproval").ToString

        txtCC.Text = Math.Round(dscTrans.Tables(0).Rows(0)("CC"), 0)

        ' The bill type is locked while viewing and is unlocked again by cmdEdit_Click.
        pnlBillType.Enabled = False

        'Check User Right
        Dim EditSale() As String
        ' The three rights arrive "~"-joined in this order: SaleEditAll, SaleDelete, SaleEdit.
        ' SaleDelete and SaleEdit hold either "ALL" or a number of days.
        EditSale = GetColumnDataMulti("SaleEditAll,SaleDelete,SaleEdit", "Users", "UserName='" & Replace(strUName, "'", "''") & "'").Split("~")

        If UBound(EditSale) <> 0 Then
            If EditSale(1) <> "ALL" Then
                ' Delete stays allowed while the sale date plus the allowed days is on or after
                ' today. With 3 days, a sale made on day 10 can be deleted through day 13.
                If DateAdd(DateInterval.Day, CDbl(EditSale(1)), CDate(FormatDateTime(dtpDate.Value, DateFormat.ShortDate))) >= FormatDateTime(Date.Today.ToString, DateFormat.ShortDate) Then
                    cmdDelete.Enabled = True
                Else
                    cmdDelete.Enabled = False
                End If
            End If

            If EditSale(2) <> "ALL" Then
                If DateAdd(DateInterval.Day, CDbl(EditSale(2)), CDate(FormatDateTime(dtpDate.Value, DateFormat.ShortDate))) >= FormatDateTime(Date.Today.ToString, DateFormat.ShortDate) Then
                    cmdEdit.Enabled = True
                Else
                    cmdEdit.Enabled = False
                End If
            End If

            ' A SaleEditAll of 0 restricts the user to same-day changes. This block runs after the
            ' day-window checks and overrides their button states.
            If EditSale(0) = 0 Then
                If FormatDateTime(dtpDate.Value, DateFormat.ShortDate) <> FormatDateTime(Date.Today.ToString, DateFormat.ShortDate) Then
                    Dim ctrl As Control

                    For Each ctrl In Me.Controls
                        If TypeOf ctrl Is Panel Then
                            ' pnlTransaction and pnlAction stay enabled so the user can still pick
                            ' another invoice and use the action buttons.
                            If ctrl.Name <> "pnlTransaction" And ctrl.Name <> "pnlAction" Then
                                ctrl.Enabled = False
                            End If
                        End If
                    Next

                    lblGrandtotal.BackColor = Color.Transparent

                    cmdEdit.Enabled = False
                    cmdDelete.Enabled = False
                    cmdSave.Enabled = False
                    btnSavePrint.Enabled = False
                Else
                    Dim ctrl As Control

                    For Each ctrl In Me.Controls
                        If TypeOf ctrl Is Panel Then
                            ctrl.Enabled = True
                        End If
                    Next

                    lblGrandtotal.BackColor = Color.Black

                    cmdEdit.Enabled = True
                    cmdDelete.Enabled = True
                    cmdSave.Enabled = True
                    btnSavePrint.Enabled = True
                End If
            End If
        End If

        ' Approval bills can always be edited, whatever the rights checks above decided.
        If rbApproval.Checked Then
            cmdEdit.Enabled = True
            Panel7.Enabled = True
        End If

        FillCombo(cboPhone, "SELECT DISTINCT PhoneNo FROM ContactBook WHERE ClientName='" & Replace(txtName.Text, "'", "''") & "'", "ContactBook", 0)

        ShowCoupon()
    End Sub

    Private Sub cmdExit_Click() Handles cmdExit.Click
        ' The form is hidden rather than closed. iSaleWin counts open sale windows, and the
        ' dashboard panel returns only when the last one is hidden.
        Me.Visible = False
        mdiMain.lblSale.ForeColor = Color.White
        iSaleWin = iSaleWin - 1

        If iSaleWin = 0 Then
            mdiMain.pnlDB.Visible = True
        End If
    End Sub

    Private Sub txtScan_LostFocus() Handles txtScan.LostFocus
        BackColorL(txtScan)
        If Trim(txtScan.Text) = "" Then Exit Sub

        ' When the scanned code matched a single MRP, focus jumps to the Quantity cell of the
        ' affected row so the count can be typed straight away.
        If dgvDetails.RowCount > 0 And cboMRP.Items.Count = 1 Then
            dgvDetails.Rows(rwAffect).Cells("Quantity").Selected = True
            dgvDetails.CurrentCell = dgvDetails.Rows(rwAffect).Cells("Quantity")
            dgvDetails.SelectionMode = DataGridViewSelectionMode.CellSelect
            dgvDetails.Focus()
        End If

        ' This check runs last, so with chkProduct ticked the product list takes focus even after
        ' the grid was focused.
        If chkProduct.Checked = True Then
            lstProduct.Focus()
        End If
    End Sub

    Private Sub txtPaid_KeyUp() Handles txtPaid.KeyUp
        ' Balance is grand total minus paid: 500 and 450 give 50. Cash mirrors the paid amount,
        ' and the return mirrors the balance. Val treats non-numeric text as 0.
        lblBalance.Text = Val(lblGrandtotal.Text) - Val(txtPaid.Text)

        txtCash.Text = txtPaid.Text
        txtReturn.Text = lblBalance.Text
    End Sub

    Private Sub InvoiceReport()
        ' InvoiceReport is emptied first so it holds only the lines of the invoice being printed.
        DeleteDetails("InvoiceReport", "")

        Dim dadtls As New OleDbDataAdapter("SELECT * FROM SalesDetail WHERE InvoiceNo=?", con)
        dadtls.SelectCommand.Parameters.AddWithValue("@InvoiceNo", cboTransaction.Text)
        Dim dsdtls As New DataSet()

        dadtls.Fill(dsdtls)

        ' With no detail lines the table is left empty.
        If dsdtls.Tables(0).Rows.Count = 0 Then Exit Sub

        For nLoop As Integer = 0 To dsdtls.Tables(0).Rows.Count - 1
            Dim strPItem As String

            ' The inner lookup yields a column name from the company setup. That column is then
            ' read from SalesDetail for this product, and an empty result falls back to
            ' Particulars.
            strPItem = GetColumnData(GetColumnData("SalesPrintItem", "CompanySetup", "CompanyID=" & strCompanyID & ""), "SalesDetail", "ProductID='" & Replace(dsdtls.Tables(0).Rows(nLoop)("ProductID").ToString, "'", "''") & "'")
            If strPItem = "" Then strPItem = dsdtls.Tables(0).Rows(nLoop)("Particulars").ToString
            ' Writes one report row per detail line, with the header values repeated on each row.
            ' The nineteen "~"-separated values map by position to the nineteen listed columns, so
            ' wMVATLabel receives TaxPer and wMVAT receives Tax.
            SaveDetails("InvoiceReport", "wInvoice,wDate,wAddress,wName,wParticulars,wRate,wQuantity,wAmount,wTotal,wDiscount,wMVATLabel,wMVAT,wGrandtotal,iCompanyID,wWarranty,wIMEI,wSGSTPer,cSGST,wHSN", cboTransaction.Text & "~" & dtpDate.Value & "~" & txtAddress.Text & "~" & txtName.Text & "~" & strPItem & "~" & dsdtls.Tables(0).Rows(nLoop)("ShopSale").ToString & "~" & dsdtls.Tables(0).Rows(nLoop)("Quantity").ToString & "~" & dsdtls.Tables(0).Rows(nLoop)("Amount").ToString & "~" & lblTotal.Text & "~" & txtDiscount.Text & "~" & dsdtls.Tables(0).Rows(nLoop)("TaxPer").ToString & "~" & dsdtls.Tables(0).Rows(nLoop)("Tax").ToString & "~" & lblGrandtotal.Text & "~" & strCompanyID & "~" & GetColumnData("Warranty", "ProductMaster", "ProductID='" & Replace(dsdtls.Tables(0).Rows(nLoop)("ProductID").ToString, "'", "''") & "'") & "~" & dsdtls.Tables(0).Rows(nLoop)("IMEI").ToString & "~" & dsdtls.Tables(0).Rows(nLoop)("SGSTPer").ToString & "~" & dsdtls.Tables(0).Rows(nLoop)("SGST").ToString & "~" & GetColumnData("HSNCode", "ProductMaster", "ProductID='" & Replace(dsdtls.Tables(0).Rows(nLoop)("ProductID").ToString, "'", "''") & "'"))
        Next
    End Sub

    Private Sub cmdPrint_Click() Handles cmdPrint.Click

        ' When duplicate/triplicate printing is on, the selection panel is shown and this handler
        ' stops without printing.
        If GetColumnData("DuplicateTriplicate", "CompanySetup", "CompanyID=" & strCompanyID & "") = 1 Then
            pnlDuplicateTriplicate.Visible = True
            pnlDuplicateTriplicate.Enabled = True
            Exit Sub
        Else
            pnlDuplicateTriplicate.Visible = False
        End If

        InvPrinter = GetColumnData("InvoicePrinter", "CompanyName", "CompanyID=" & strCompanyID & "")

        Dim blnPLaser As Integer

        blnPLaser = GetColumnData("PrintViaLaser", "CompanySetup", "CompanyID=" & strCompanyID & "")

        If blnPLaser = 0 Then
            PrintViaLaser = False
        Else
            PrintViaLaser = True
        End If

        ' The laser route needs a Crystal report file name. It rebuilds InvoiceReport before
        ' viewing, because ReportView reads that table.
        If PrintViaLaser = True Then 'Print
            Dim strReportFile As String

            strReportFile = GetColumnData("SaleFile", "CompanyName", "CompanyID=" & strCompanyID & "")

            If strReportFile = "" Then MsgBox("SELECT PROPER FILE FOR PRINTING INVOICE.") : Exit Sub

            InvoiceReport()

            ReportView("SELECT * FROM InvoiceReport", "InvoiceReport", strReportFile)
        Else
            ' FixSizeBill is stored in the shared setting before printing of prnDocument starts.
            FixSizeBill = GetColumnData("FixSizeBill", "CompanySetup", "CompanyID=" & strCompanyID & "")

            PrintReport()
        End If
    End Sub

    Private Sub ReportView(ByVal strSQL As String, ByVal tbl As String, ByVal rptName As String)
        Dim stbl As String = tbl
        Dim srptName As String = rptName
        Dim rptCrystal As New ReportDocument
        Dim CrystalReportViewer1 As New CrystalReportViewer()
        CrystalReportViewer1.ActiveViewIndex = 0
        CrystalReportViewer1.BorderStyle = BorderStyle.FixedSingle
        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.Dock = DockStyle.Fill
        CrystalReportViewer1.Location = New Point(0, 0)
        CrystalReportViewer1.Name = "CrystalReportViewer"

        Dim dsShop As DataSet
        Dim daShop As OleDbDataAdapter

        daShop = New OleDbDataAdapter(strSQL, con)
        dsShop = New DataSet()
        ' The filled table is named InvoiceReport, whatever tbl holds.
        daShop.Fill(dsShop, "InvoiceReport")

        rptCrystal.Load(rptName)
        rptCrystal.SetDataSource(dsShop)
        rptCrystal.SummaryInfo.ReportTitle = ReportTitle
        CrystalReportViewer1.ReportSource = rptCrystal
        rptCrystal.SetDatabaseLogon("admin", "<DB_PASSWORD>")

        ' A setting of 0 prints straight to the invoice printer: one copy, collated, pages 1 to
        ' 10. Any other value opens a viewer at the screen's top-left corner.
        If GetColumnData("ShowSaleBillBeforePrint", "CompanySetup", "CompanyID=" & strCompanyID & "") = 0 Then
            rptCrystal.PrintOptions.PrinterName = InvPrinter
            rptCrystal.PrintToPrinter(1, True, 1, 10)
        Else
            CrystalReportViewer1.ShowExportButton = True
            CrystalReportViewer1.ShowPageNavigateButtons = True
            CrystalReportViewer1.ShowCloseButton = True
            CrystalReportViewer1.ShowPrintButton = True
            CrystalReportViewer1.ShowZoomButton = True

            Dim frmCrystal As New frmCrystalReport

            frmCrystal.StartPosition = FormStartPosition.CenterParent
            frmCrystal.Show()
            frmCrystal.Left = 0
            frmCrystal.Top = 0
            frmCrystal.Controls.Add(CrystalReportViewer1)
        End If

        mdiMain.pnlDB.Visible = False
    End Sub

    Private Sub PrintReport()
        ' Sends prnDocument to the invoice printer chosen in cmdPrint_Click, and any printing
        ' error is shown in a message box.
        Try
            ' Set the printer name.
            prnDocument.PrinterSettings.PrinterName = InvPrinter

            ' Print the document.
            prnDocument.Print()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub SetInvoiceHead(ByVal g As Graphics)
        ' Resets the shared drawing cursor to the top margin, so the header always starts a page.
        CurrentY = topMargin : CurrentX = 2

        Dim iTopMargin As Integer = 0

        InvTitleHeight = Convert.ToInt32(InvTitleFont.GetHeight(g))
        InvSubTitleHeight = Convert.ToInt32(InvSubTitleFont.GetHeight(g))

        Dim iWidth As Integer = Convert.ToInt32(g.MeasureString(strCompanyName, InvTitleFont).Width)
        Dim iWidth1 As Integer = Convert.ToInt32(g.MeasureString(strAddress1, InvSubTitleFont).Width)
        Dim iWidth2 As Integer = Convert.ToInt32(g.MeasureString(strPhoneNo, InvSubTitleFont).Width)

        ' Each line is centred as (rightMargin − text width) / 2: a right margin of 280 and a
        ' 200-wide name give x = 40.
        Dim numCenterX As Integer = CInt((rightMargin - iWidth) / 2)
        Dim numCenterX1 As Integer = CInt((rightMargin - iWidth1) / 2)
        Dim numCenterX2 As Integer = CInt((rightMargin - iWidth2) / 2)

        If strCompanyName <> "" Then
            CurrentY += iTopMargin
            g.DrawString(strCompanyName, InvTitleFont, BlueBrush, numCenterX, CurrentY)
        End If

        If strAddress1 <> "" Then
            ' Each line moves down by the height of the font above it, even when that line was
            ' skipped, so an empty company name still leaves its gap.
            CurrentY += InvTitleHeight
            g.DrawString(strAddress1, InvSubTitleFont, BlueBrush, numCenterX1, CurrentY)
        End If

        If strPhoneNo <> "" Then
            CurrentY += InvSubTitleHeight
            g.DrawString(strPhoneNo, InvSubTitleFont, BlueBrush, numCenterX2, CurrentY)
        End If

        CurrentY += InvSubTitleHeight + 8
        ' myPen stays dashed after this, so later lines drawn with it, such as the one in
        ' SetOrderData, are dashed too.
        myPen.DashStyle = Drawing2D.DashStyle.Dash
        g.DrawLine(myPen, CurrentX, CurrentY, rightMargin, CurrentY)
    End Sub

    Private Sub SetOrderData(ByVal g As Graphics)
        Dim strMsg As String = ""

        ' Continues from the CurrentY left by SetInvoiceHead, which must run first on the same
        ' page.
        InvoiceFontHeight = Convert.ToInt32(InvoiceFont.GetHeight(g))

        CurrentX = 2 : CurrentY += 8

        strMsg = "Name: " & txtName.Text
        g.DrawString(strMsg, InvoiceFont, BlackBrush, CurrentX, CurrentY)
        CurrentX = 2 : CurrentY += InvoiceFontHeight

        strMsg = "No.: " & cboTransaction.Text
        g.DrawString(strMsg, InvoiceFont, BlackBrush, CurrentX, CurrentY)
        CurrentX += Convert.ToInt32(g.MeasureString(strMsg, InvoiceFont).Width) + 16

        strMsg = "Date: " & dtpDate.Value
        ' The date is right-aligned by subtracting its measured width from rightMargin, so the
        ' CurrentX just advanced after the invoice number does not set its position.
        g.DrawString(strMsg, InvoiceFont, BlackBrush, rightMargin - Convert.ToInt32(g.MeasureString(strMsg, InvoiceFont).Width), CurrentY)

        CurrentY += InvoiceFontHeight + 8
        ' This rule starts at leftMargin, not at the x = 2 used for the text.
        g.DrawLine(myPen, leftMargin, CurrentY, rightMargin, CurrentY)
    End Sub
End Class
