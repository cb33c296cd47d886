' Builds sales reports on a Windows form. The View button picks one SQL query from the checked
' report option, the date pickers, the name, invoice or seller combos and two item-wise
' checkboxes. ShowOnGrid binds the result to dgvReports, and the grid cells are then walked to
' total chosen columns into the lbl/lblV label pairs. For the cash-transaction report,
' SalesTransaction first rebuilds the SalesReportInvoice table. The grid query and the Excel
' export both read that table, so the export holds whatever the last cash-transaction view wrote.
' Printing draws the grid and the lblV totals as a millimetre-based receipt on InvPrinter.
Imports System.IO.Directory
Imports Microsoft.Office.Interop

Public Class frmReportSale

    Private Sub btclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' On Error Resume Next below makes any runtime error, whether in a query or a cell conversion,
    ''' skip only the failing statement. The handler then carries on, so totals can come out partial
    ''' instead of the handler stopping.
    ''' </summary>
    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        On Error Resume Next

        ' Every label pair is hidden first, so only the pairs a branch below sets are shown
        ' afterwards. No branch here makes lbl6, lbl7, lblV6 or lblV7 visible.
        lbl1.Visible = False
        lbl2.Visible = False
        lbl3.Visible = False
        lbl4.Visible = False
        lbl5.Visible = False
        lbl6.Visible = False
        lbl7.Visible = False
        lblV1.Visible = False
        lblV2.Visible = False
        lblV3.Visible = False
        lblV4.Visible = False
        lblV5.Visible = False
        lblV6.Visible = False
        lblV7.Visible = False

        ' With chkToday clear, the report covers the inclusive dtpFrom to dtpTo range. The branch
        ' is chosen by the checked option, whether its combo reads "ALL", and for invoice and
        ' seller an item-wise checkbox. Only the first matching ElseIf runs. A combination with no
        ' branch runs no query, so the grid keeps its previous contents and all totals stay
        ' hidden.
        If chkToday.Checked = False Then
            If rbCashTransaction.Checked = True Then
                ' SalesTransaction must run first: it refills SalesReportInvoice for the chosen
                ' range, and the query below reads only that table.
                Call SalesTransaction()
                ' Amounts are rounded by Access's Round and dates become DD/MM/YYYY text. The
                ' aliases InvNo, Return and Amt are what the totals loop and the receipt layout
                ' look up by header text.
                ShowOnGrid("SELECT InvoiceNo AS InvNo,format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,Round(Sold) AS Sold,Round(Returned) AS Return,Round(Paid) AS Paid,Round(Balance) AS Balance,Round(Grandtotal) AS Amt,CC,Cash FROM SalesReportInvoice")


                ' Totals are found by header text, not by column position, so they follow the
                ' aliases in the SELECT above. Renaming an alias without changing the matching
                ' HeaderText test drops that column from its total.
                Dim strTotRAmt As Integer = 0
                Dim strTotPAmt As Integer = 0
                Dim strTotBAmt As Integer = 0
                Dim strTotAmt As Integer = 0
                ' Adding Val's Double result to an Integer total rounds the running sum at each
                ' step with VB's round-half-to-even conversion. For example, 0 + 10.5 gives 10,
                ' then 10 + 3.7 gives 14. The summed columns here are already rounded in SQL, so
                ' this total stays exact.
                For r As Integer = 0 To dgvReports.RowCount - 1
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "Return" Then
                            strTotRAmt = strTotRAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Paid" Then
                            strTotPAmt = strTotPAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Balance" Then
                            strTotBAmt = strTotBAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Amt" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Return Amount"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"
                lbl4.Text = "Amount"

                lblV1.Text = strTotRAmt
                lblV2.Text = strTotPAmt
                lblV3.Text = strTotBAmt
                lblV4.Text = strTotAmt

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lbl4.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
                lblV4.Visible = True
            ElseIf rbName.Checked = True And cboName.Text = "ALL" Then
                ' One row per customer name with summed amount, paid and balance. The pattern
                ' MM\/dd\/yyyy escapes the slashes, so the literal is always month/day/year with
                ' '/' whatever the culture's date separator. That matches the #...# date literal
                ' Access expects.
                ShowOnGrid("SELECT [Name],SUM(Grandtotal) AS TotalAmount,SUM(Paid) AS TotalPaid,SUM(Balance) AS TotalBalance FROM SalesInformation WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) Group By [Name]")

                ' These totals add up the already grouped per-name rows, so they equal the sums
                ' over every invoice in the range.
                Dim strTotPAmt As Integer = 0
                Dim strTotBAmt As Integer = 0
                Dim strTotAmt As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 1
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "TotalBalance" Then
                            strTotBAmt = strTotBAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "TotalPaid" Then
                            strTotPAmt = strTotPAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "TotalAmount" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Amount"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"

                lblV1.Text = strTotAmt
                lblV2.Text = strTotPAmt
                lblV3.Text = strTotBAmt

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
            ElseIf rbName.Checked = True And cboName.Text <> "ALL" Then
                ' The customer name is bound as the only positional '?' parameter, while the dates
                ' are still concatenated into the text.
                ShowOnGrid("SELECT InvoiceNo,format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,AmountSaved,Grandtotal,Paid,Balance FROM SalesInformation WHERE Name=? AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)", cboName.Text)

                Dim strTotPAmt As Integer = 0
                Dim strTotBAmt As Integer = 0
                Dim strTotAmt As Integer = 0
                Dim strTotAmtSaved As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 1
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "Balance" Then
                            strTotBAmt = strTotBAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Paid" Then
                            strTotPAmt = strTotPAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "GrandTotal" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "AmountSaved" Then
                            strTotAmtSaved = strTotAmtSaved + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Amount"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"
                lbl4.Text = "AmountSaved"

                lblV1.Text = strTotAmt
                lblV2.Text = strTotPAmt
                lblV3.Text = strTotBAmt
                lblV4.Text = strTotAmtSaved

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lbl4.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
                lblV4.Visible = True
            ElseIf rbInvoice.Checked = True And cboInvoice.Text = "ALL" And chkItemInvoice.Checked = False Then
                ShowOnGrid("SELECT InvoiceNo,format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,AmountSaved,Grandtotal,Paid,Balance FROM SalesInformation WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")

                Dim strTotBAmt As Integer = 0
                Dim strTotPAmt As Integer = 0
                Dim strTotAmt As Integer = 0
                Dim strTotAmtSaved As Integer = 0

                lbl1.Text = "Amount"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"
                lbl4.Text = "AmountSaved"

                lblV1.Text = GetColumnData("SUM(Grandtotal)", "SalesInformation", "Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")
                lblV2.Text = GetColumnData("SUM(Paid)", "SalesInformation", "Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")
                lblV3.Text = GetColumnData("SUM(Balance)", "SalesInformation", "Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")
                lblV4.Text = GetColumnData("SUM(AmountSaved)", "SalesInformation", "Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lbl4.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
                lblV4.Visible = True
            ElseIf rbInvoice.Checked = True And cboInvoice.Text = "ALL" And chkItemInvoice.Checked = True Then
                ShowOnGrid("SELECT SalesInformation.InvoiceNo,format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,Particulars,Quantity,Amount FROM SalesInformation,SalesDetail WHERE SalesInformation.InvoiceNo=SalesDetail.InvoiceNo AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND Grandtotal <> 0")
            ElseIf rbInvoice.Checked = True And cboInvoice.Text <> "ALL" Then
                ShowOnGrid("SELECT format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,AmountSaved,Grandtotal,Paid,Balance FROM SalesInformation WHERE InvoiceNo=?", cboInvoice.Text)

                Dim strTotPAmt As Integer = 0
                Dim strTotBAmt As Integer = 0
                Dim strTotAmt As Integer = 0
                Dim strTotAmtSaved As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 1
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "Balance" Then
                            strTotBAmt = strTotBAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Paid" Then
                            strTotPAmt = strTotPAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "GrandTotal" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "AmountSaved" Then
                            strTotAmtSaved = strTotAmtSaved + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Amount"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"
                lbl4.Text = "AmountSaved"

                lblV1.Text = strTotAmt
                lblV2.Text = strTotPAmt
                lblV3.Text = strTotBAmt
                lblV4.Text = strTotAmtSaved

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lbl4.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
                lblV4.Visible = True
            ElseIf rbSeller.Checked = True And cboSeller.Text = "ALL" And chkItemwise.Checked = False Then
                ShowOnGrid("SELECT Seller,InvoiceNo,format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,AmountSaved,Grandtotal,Paid,Balance FROM SalesInformation WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")

                Dim strTotPAmt As Integer = 0
                Dim strTotBAmt As Integer = 0
                Dim strTotAmt As Integer = 0
                Dim strTotAmtSaved As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 1
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "Balance" Then
                            strTotBAmt = strTotBAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Paid" Then
                            strTotPAmt = strTotPAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "GrandTotal" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "AmountSaved" Then
                            strTotAmtSaved = strTotAmtSaved + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Amount"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"
                lbl4.Text = "AmountSaved"

                lblV1.Text = strTotAmt
                lblV2.Text = strTotPAmt
                lblV3.Text = strTotBAmt
                lblV4.Text = strTotAmtSaved

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lbl4.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
                lblV4.Visible = True
            ElseIf rbSeller.Checked = True And cboSeller.Text <> "ALL" And chkItemwise.Checked = False Then
                ' For a single seller, the seller name is the positional parameter and only that
                ' seller's invoices in the range are listed.
                ShowOnGrid("SELECT InvoiceNo,format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,AmountSaved,Grandtotal,Paid,Balance FROM SalesInformation WHERE Seller=? AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)", cboSeller.Text)

                Dim strTotPAmt As Integer = 0
                Dim strTotBAmt As Integer = 0
                Dim strTotAmt As Integer = 0
                Dim strTotAmtSaved As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 1
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "Balance" Then
                            strTotBAmt = strTotBAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Paid" Then
                            strTotPAmt = strTotPAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "GrandTotal" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "AmountSaved" Then
                            strTotAmtSaved = strTotAmtSaved + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Amount"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"
                lbl4.Text = "AmountSaved"

                lblV1.Text = strTotAmt
                lblV2.Text = strTotPAmt
                lblV3.Text = strTotBAmt
                lblV4.Text = strTotAmtSaved

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lbl4.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
                lblV4.Visible = True
            ElseIf rbSeller.Checked = True And cboSeller.Text <> "ALL" And chkItemwise.Checked = True Then
                ' In the item-wise seller report, Particulars is assembled for each line from
                ' ProductMaster fields joined with spaces. BalanceQty is the product's
                ' ProductMaster quantity at the moment the query runs, not at sale time.
                ShowOnGrid("SELECT SalesDetail.InvoiceNo,format(Date,'DD/MM/YYYY') +' '+ format(Time,'HH:MM') AS STime,ProductID,(SELECT Category +' '+ Brand +' '+ [StyleCode] +' '+ sSize +' '+ Description +' '+ Shade FROM ProductMaster WHERE ProductID=SalesDetail.ProductID) AS Particulars,ShopSale,MRP,Quantity,(SELECT Quantity FROM ProductMaster WHERE ProductID=SalesDetail.ProductID) AS BalanceQty FROM SalesInformation,SalesDetail WHERE SalesInformation.InvoiceNo=SalesDetail.InvoiceNo AND Seller=? AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)", cboSeller.Text)

                Dim strTotPAmt As Integer = 0
                ' The quantity total is Decimal here, so fractional quantities are kept: 1.5 +
                ' 2.25 gives 3.75, where an Integer total would round at each step.
                Dim strTotBAmt As Decimal = 0
                Dim strTotAmt As Integer = 0
                Dim strTotAmtSaved As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 1
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "Quantity" Then
                            strTotBAmt = strTotBAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Paid" Then
                            strTotPAmt = strTotPAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "GrandTotal" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "AmountSaved" Then
                            strTotAmtSaved = strTotAmtSaved + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                ' Only the total quantity is shown for this report.
                lbl1.Text = "Total Qty"

                lblV1.Text = strTotBAmt

                lbl1.Visible = True
                lblV1.Visible = True
            ElseIf rbApproval.Checked = True And cboApproval.Text = "ALL" Then
                ' Only approval invoices (Approval=1) are listed. The Approval column is a
                ' correlated subquery that sums MRP over every approval invoice line dated the
                ' same as the row. Each row therefore carries that day's approval figure rather
                ' than its own invoice's.
                ShowOnGrid("SELECT InvoiceNo,format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,(SELECT SUM(MRP) FROM SalesDetail,SalesInformation WHERE SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Approval=1 AND SalesInformation.Date=s.Date) AS Approval FROM SalesInformation s WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND Approval=1")

                Dim strTotAmt As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 1
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "Approval" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Approval"

                lblV1.Text = strTotAmt

                lbl1.Visible = True
                lblV1.Visible = True
            ElseIf rbApproval.Checked = True And cboApproval.Text <> "ALL" Then
                ' This is the approval report limited to one customer by the '?' parameter. The
                ' name filter applies to the outer rows only; the daily MRP subquery is not
                ' limited by name.
                ShowOnGrid("SELECT InvoiceNo,format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,(SELECT SUM(MRP) FROM SalesDetail,SalesInformation WHERE SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Approval=1 AND SalesInformation.Date=s.Date) AS Approval FROM SalesInformation s WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND Approval=1 AND [Name]=?", cboApproval.Text)

                Dim strTotAmt As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 1
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "Approval" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Approval"

                lblV1.Text = strTotAmt

                lbl1.Visible = True
                lblV1.Visible = True
            ElseIf rbDate.Checked = True Then
                ' One row per sale date with summed amount, paid, balance and quantity. The day's
                ' approval MRP sum is matched through the outer alias s.
                ShowOnGrid("SELECT [Date],SUM(Grandtotal) AS TotalAmount,SUM(Paid) AS TotalPaid,SUM(Balance) AS TotalBalance,SUM(TotalQty) AS TotalQty,(SELECT SUM(MRP) FROM SalesDetail,SalesInformation WHERE SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Approval=1 AND SalesInformation.Date=s.Date) AS Approval FROM SalesInformation s WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) Group By [Date]")

                Dim strTotPAmt As Integer = 0
                Dim strTotBAmt As Integer = 0
                Dim strTotAmt As Integer = 0
                Dim strTotQty As Integer = 0
                Dim strTotAmt1 As Integer = 0

                ' This loop, and the loops of the return, card and tax reports, stop at RowCount -
                ' 2, so the last grid row is not added into these totals.
                For r As Integer = 0 To dgvReports.RowCount - 2
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "TotalBalance" Then
                            strTotBAmt = strTotBAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "TotalPaid" Then
                            strTotPAmt = strTotPAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "TotalAmount" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "TotalQty" Then
                            strTotQty = strTotQty + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Approval" Then
                            ' The Approval subquery yields Null on dates without approval lines.
                            ' DBNull's ToString is an empty string, so those cells are skipped
                            ' rather than passed to Val.
                            If dgvReports(c, r).Value.ToString <> "" Then strTotAmt1 = strTotAmt1 + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Amount"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"
                lbl4.Text = "Quantity"
                lbl5.Text = "Approval"

                lblV1.Text = strTotAmt
                lblV2.Text = strTotPAmt
                lblV3.Text = strTotBAmt
                lblV4.Text = strTotQty
                lblV5.Text = strTotAmt1

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lbl4.Visible = True
                lbl5.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
                lblV4.Visible = True
                lblV5.Visible = True
            ElseIf rbReturn.Checked = True Then
                ' Returns are detail lines with negative Quantity, so both totals come out
                ' negative: lines of -2 and -1 give a Quantity total of -3.
                ShowOnGrid("SELECT SalesDetail.InvoiceNo,SalesInformation.[Name],format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,Amount,Quantity FROM SalesInformation,SalesDetail WHERE SalesInformation.InvoiceNo=SalesDetail.InvoiceNo AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND Quantity<0")

                Dim strTotByAmount As Integer = 0
                Dim strTotByQty As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 2
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "Amount" Then
                            strTotByAmount = strTotByAmount + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Quantity" Then
                            strTotByQty = strTotByQty + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Amount"
                lbl2.Text = "Quantity"

                lblV1.Text = strTotByAmount
                lblV2.Text = strTotByQty

                lbl1.Visible = True
                lbl2.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
            ElseIf rbCardSwap.Checked = True Then
                ' Card payments are the invoices in range with a non-zero CC amount. CC is the
                ' only column of this grid that the loop finds and totals.
                ShowOnGrid("SELECT InvoiceNo,[Name],format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,CC,Grandtotal FROM SalesInformation WHERE CC <> 0 AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")

                Dim strTotCC As Integer = 0
                Dim strTotQty As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 2
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "CC" Then
                            strTotCC = strTotCC + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Quantity" Then
                            strTotQty = strTotQty + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "CC"
                lbl2.Text = "Quantity"

                lblV1.Text = strTotCC
                lblV2.Text = strTotQty

                lbl1.Visible = True
                lbl2.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
            ElseIf rbTax.Checked = True Then
                ' Each tax column is a per-invoice subquery keyed on the exact TaxPer (CGST) or SGSTPer (SGST) label text.
                ' CGST figures come from the Tax column and SGST figures from the SGST column.
                ShowOnGrid("SELECT s.InvoiceNo,s.[Name],format(Date,'DD/MM/YYYY') AS SDate,Grandtotal,(SELECT SUM(Tax) FROM SalesDetail WHERE TaxPer='CGST 2.5%' AND InvoiceNo=s.InvoiceNo) AS [CGST 2.5%],(SELECT SUM(SGST) FROM SalesDetail WHERE SGSTPer='SGST 2.5%'  AND InvoiceNo=s.InvoiceNo) AS [SGST 2.5%],(SELECT SUM(Tax) FROM SalesDetail WHERE TaxPer='CGST 6%' AND InvoiceNo=s.InvoiceNo) AS [CGST 6%],(SELECT SUM(SGST) FROM SalesDetail WHERE SGSTPer='SGST 6%'  AND InvoiceNo=s.InvoiceNo) AS [SGST 6%],(SELECT SUM(Tax) FROM SalesDetail WHERE TaxPer='None'  AND InvoiceNo=s.InvoiceNo) AS None FROM SalesInformation s WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")

                ' For the tax report only the GrandTotal header is looked for in the loop below.
                ' The per-rate tax columns appear in the grid without totals.
                Dim strTotAmt As Integer = 0
                Dim strTotTax As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 2
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "GrandTotal" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Amount"

                lblV1.Text = strTotAmt
                lblV2.Text = strTotTax

                lbl1.Visible = True
                lbl2.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
            ElseIf rbSummary.Checked = True Then
                ' The daily summary lists one row per date with its summed Grandtotal and sets no
                ' total labels.
                ShowOnGrid("SELECT format(Date,'DD/MM/YYYY') AS SDate,SUM(Grandtotal) AS Grandtotal FROM SalesInformation WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) Group By [Date]")

            End If
        Else
            ' With chkToday set, only the cash-transaction and seller reports are handled, each
            ' filtered to Date equal to today, and other options run no query. frmReportSale_Load
            ' locks restricted users into this path, keeping rbCashTransaction enabled and not
            ' touching rbSeller.
            If rbCashTransaction.Checked = True Then
                ' SalesTransaction sees chkToday checked, so it refills SalesReportInvoice with
                ' today's invoices only.
                SalesTransaction()
                ShowOnGrid("SELECT InvoiceNo AS InvNo,format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,Round(Sold) AS Sold,Round(Returned) AS Return,Round(Paid) AS Paid,Round(Balance) AS Balance,Round(Grandtotal) AS Amt,CC,Cash FROM SalesReportInvoice")


                Dim strTotRAmt As Integer = 0
                Dim strTotPAmt As Integer = 0
                Dim strTotBAmt As Integer = 0
                Dim strTotAmt As Integer = 0
                For r As Integer = 0 To dgvReports.RowCount - 1
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "Return" Then
                            strTotRAmt = strTotRAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Paid" Then
                            strTotPAmt = strTotPAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Balance" Then
                            strTotBAmt = strTotBAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Amt" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Return Amount"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"
                lbl4.Text = "Amount"

                lblV1.Text = strTotRAmt
                lblV2.Text = strTotPAmt
                lblV3.Text = strTotBAmt
                lblV4.Text = strTotAmt

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lbl4.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
                lblV4.Visible = True
            ElseIf rbSeller.Checked = True And cboSeller.Text <> "ALL" And chkItemwise.Checked = True Then
                ' Today's item-wise seller listing uses the Particulars stored on each SalesDetail
                ' line, while the range version rebuilds the text from ProductMaster.
                ShowOnGrid("SELECT SalesDetail.InvoiceNo,format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,ProductID,Particulars,Quantity,ShopSale,MRP FROM SalesInformation,SalesDetail WHERE SalesInformation.InvoiceNo=SalesDetail.InvoiceNo AND Seller=? AND Date = #" & Format(Today.Date, "MM\/dd\/yyyy") & "#", cboSeller.Text)

                Dim strTotPAmt As Integer = 0
                Dim strTotBAmt As Decimal = 0
                Dim strTotAmt As Integer = 0
                Dim strTotAmtSaved As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 1
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "Quantity" Then
                            strTotBAmt = strTotBAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Paid" Then
                            strTotPAmt = strTotPAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "GrandTotal" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "AmountSaved" Then
                            strTotAmtSaved = strTotAmtSaved + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Total Qty"

                lblV1.Text = strTotBAmt

                lbl1.Visible = True
                lblV1.Visible = True
            ElseIf rbSeller.Checked = True And cboSeller.Text = "ALL" And chkItemwise.Checked = False Then
                ' This repeats the range ALL seller report with Date equal to today's
                ' month/day/year literal.
                ShowOnGrid("SELECT Seller,InvoiceNo,format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,AmountSaved,Grandtotal,Paid,Balance FROM SalesInformation WHERE Date = #" & Format(Today.Date, "MM\/dd\/yyyy") & "#")

                Dim strTotPAmt As Integer = 0
                Dim strTotBAmt As Integer = 0
                Dim strTotAmt As Integer = 0
                Dim strTotAmtSaved As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 1
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "Balance" Then
                            strTotBAmt = strTotBAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Paid" Then
                            strTotPAmt = strTotPAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "GrandTotal" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "AmountSaved" Then
                            strTotAmtSaved = strTotAmtSaved + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Amount"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"
                lbl4.Text = "AmountSaved"

                lblV1.Text = strTotAmt
                lblV2.Text = strTotPAmt
                lblV3.Text = strTotBAmt
                lblV4.Text = strTotAmtSaved

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lbl4.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
                lblV4.Visible = True
            ElseIf rbSeller.Checked = True And cboSeller.Text <> "ALL" And chkItemwise.Checked = False Then
                ' Today's single-seller report binds the seller name as the only '?' parameter.
                ShowOnGrid("SELECT InvoiceNo,format(Date,'DD/MM/YYYY') AS SDate,format(Time,'HH:MM') AS STime,AmountSaved,Grandtotal,Paid,Balance FROM SalesInformation WHERE Seller=? AND Date = #" & Format(Today.Date, "MM\/dd\/yyyy") & "#", cboSeller.Text)

                Dim strTotPAmt As Integer = 0
                Dim strTotBAmt As Integer = 0
                Dim strTotAmt As Integer = 0
                Dim strTotAmtSaved As Integer = 0

                For r As Integer = 0 To dgvReports.RowCount - 1
                    For c As Integer = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(c).HeaderText = "Balance" Then
                            strTotBAmt = strTotBAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "Paid" Then
                            strTotPAmt = strTotPAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "GrandTotal" Then
                            strTotAmt = strTotAmt + Val(dgvReports(c, r).Value)

                        ElseIf dgvReports.Columns(c).HeaderText = "AmountSaved" Then
                            strTotAmtSaved = strTotAmtSaved + Val(dgvReports(c, r).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Amount"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"
                lbl4.Text = "AmountSaved"

                lblV1.Text = strTotAmt
                lblV2.Text = strTotPAmt
                lblV3.Text = strTotBAmt
                lblV4.Text = strTotAmtSaved

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lbl4.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
                lblV4.Visible = True
            End If
        End If

        ' The print buttons are enabled after every View click, whichever branch ran. Checking
        ' most other report options disables them again through rbName_CheckedChanged.
        btnPrintReciept.Enabled = True
        btnPrint.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs the SQL on the shared connection con, binds the first result table to dgvReports and
    ''' posts its row count to the main window's status bar. If the query fails, the message is
    ''' shown and DataSource is not reassigned. The grid then keeps the previous report, and the
    ''' caller's totals loops sum those old rows.
    ''' </summary>
    Public Sub ShowOnGrid(ByVal strSQL As String)
        Try
            Dim da As New OleDb.OleDbDataAdapter(strSQL, con)
            Dim ds As New DataSet

            da.Fill(ds)

            dgvReports.DataSource = ds.Tables(0)
            dgvReports.ReadOnly = True

            mdiMain.ToolStripStatusLabel1.Text = "Total Records: " & ds.Tables(0).Rows.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' OleDb binds '?' markers by position, not by the name given here, so arrValues must follow
    ''' the order of the markers in strSQL. Every call in this form passes exactly one value. Calls
    ''' that pass only a SQL string resolve to the public overload above.
    ''' </summary>
    Private Sub ShowOnGrid(ByVal strSQL As String, ByVal ParamArray arrValues() As Object)
        Try
            Dim da As New OleDb.OleDbDataAdapter(strSQL, con)
            For Each objValue As Object In arrValues
                da.SelectCommand.Parameters.AddWithValue("?", objValue)
            Next
            Dim ds As New DataSet

            da.Fill(ds)

            dgvReports.DataSource = ds.Tables(0)
            dgvReports.ReadOnly = True

            mdiMain.ToolStripStatusLabel1.Text = "Total Records: " & ds.Tables(0).Rows.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the SalesReportInvoice work table. DeleteDetails is called on it, then SaveDetails
    ''' writes one row per invoice the query finds. The cash-transaction grid query and ExcelReport
    ''' both read the table this fills.
    ''' </summary>
    Private Sub SalesTransaction()
        Call DeleteDetails("SalesReportInvoice", "")

        Dim strSQL As String = ""
        ' Under chkToday all four branches build the same query for today, except one: blnHide set
        ' with pnlDate hidden adds Hide=0, which leaves out invoices whose Hide value is non-zero.
        If chkToday.Checked = True Then
            If blnHide = True Then
                If pnlDate.Visible = False Then
                    ' Each invoice row carries two correlated sums over its detail lines: SUM_RAMT
                    ' of the negative Amounts and SUM_SAMT of the positive ones. Invoice numbers
                    ' whose first four characters are EDIT are excluded. Grouping on the invoice
                    ' fields collapses the per-line join to one row per invoice.
                    strSQL = "SELECT SD1.InvoiceNo,Grandtotal,Date,Time,SalesInformation.Discount, (SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount < 0) AS SUM_RAMT,(SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount > 0) AS SUM_SAMT,Paid,Balance,CC,Cash FROM SalesDetail AS SD1 LEFT JOIN SalesInformation ON (SD1.[InvoiceNo] =SalesInformation.[InvoiceNo]) WHERE Date = #" & Format(Today.Date, "MM\/dd\/yyyy") & "#  AND Mid(SD1.InvoiceNo, 1, 4) <> 'EDIT' AND Hide=0 Group By SD1.InvoiceNo,Grandtotal,Date,Time,Paid,Balance,SalesInformation.Discount,CC,Cash"
                Else
                    strSQL = "SELECT SD1.InvoiceNo,Grandtotal,Date,Time,SalesInformation.Discount, (SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount < 0) AS SUM_RAMT,(SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount > 0) AS SUM_SAMT,Paid,Balance,CC,Cash FROM SalesDetail AS SD1 LEFT JOIN SalesInformation ON (SD1.[InvoiceNo] =SalesInformation.[InvoiceNo]) WHERE Date = #" & Format(Today.Date, "MM\/dd\/yyyy") & "#  AND Mid(SD1.InvoiceNo, 1, 4) <> 'EDIT' Group By SD1.InvoiceNo,Grandtotal,Date,Time,Paid,Balance,SalesInformation.Discount,CC,Cash"
                End If
            Else
                If pnlDate.Visible = False Then
                    strSQL = "SELECT SD1.InvoiceNo,Grandtotal,Date,Time,SalesInformation.Discount, (SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount < 0) AS SUM_RAMT,(SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount > 0) AS SUM_SAMT,Paid,Balance,CC,Cash FROM SalesDetail AS SD1 LEFT JOIN SalesInformation ON (SD1.[InvoiceNo] =SalesInformation.[InvoiceNo]) WHERE Date = #" & Format(Today.Date, "MM\/dd\/yyyy") & "#  AND Mid(SD1.InvoiceNo, 1, 4) <> 'EDIT' Group By SD1.InvoiceNo,Grandtotal,Date,Time,Paid,Balance,SalesInformation.Discount,CC,Cash"
                Else
                    strSQL = "SELECT SD1.InvoiceNo,Grandtotal,Date,Time,SalesInformation.Discount, (SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount < 0) AS SUM_RAMT,(SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount > 0) AS SUM_SAMT,Paid,Balance,CC,Cash FROM SalesDetail AS SD1 LEFT JOIN SalesInformation ON (SD1.[InvoiceNo] =SalesInformation.[InvoiceNo]) WHERE Date = #" & Format(Today.Date, "MM\/dd\/yyyy") & "#  AND Mid(SD1.InvoiceNo, 1, 4) <> 'EDIT' Group By SD1.InvoiceNo,Grandtotal,Date,Time,Paid,Balance,SalesInformation.Discount,CC,Cash"
                End If
            End If
        Else
            ' The range version is used whenever chkToday is clear and has no Hide filter.
            strSQL = "SELECT SD1.InvoiceNo,Grandtotal,Date,Time,SalesInformation.Discount, (SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount < 0) AS SUM_RAMT,(SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount > 0) AS SUM_SAMT,Paid,Balance,CC,Cash FROM SalesDetail AS SD1 LEFT JOIN SalesInformation ON (SD1.[InvoiceNo] =SalesInformation.[InvoiceNo]) WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)  AND Mid(SD1.InvoiceNo, 1, 4) <> 'EDIT' Group By SD1.InvoiceNo,Grandtotal,Date,Time,Paid,Balance,SalesInformation.Discount,CC,Cash"
        End If

        ' There is no Try here, so a failing query raises to cmdView_Click. Its On Error Resume
        ' Next resumes at the statement after the SalesTransaction call.
        Dim da As New OleDb.OleDbDataAdapter(strSQL, con)
        Dim ds As New DataSet

        da.Fill(ds)

        ' The values go to SaveDetails as one '~'-joined string in the order of the column list,
        ' so result indexes matter. The mapping is: 0 InvoiceNo, 2 Date, 3 Time, 1 Grandtotal, 6
        ' SUM_SAMT into cSold, 5 SUM_RAMT into cReturned, 4 Discount, then 7 to 10 Paid, Balance,
        ' CC and Cash. Reordering the SELECT list shifts these positions.
        For r As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Call SaveDetails("SalesReportInvoice", "wInvoiceNo,dDate,wTime,cGrandtotal,cSold,cReturned,cDiscount,cPaid,cBalance,cCC,cCash", ds.Tables(0).Rows(r).Item(0).ToString & "~" & ds.Tables(0).Rows(r).Item(2).ToString & "~" & ds.Tables(0).Rows(r).Item(3).ToString & "~" & ds.Tables(0).Rows(r).Item(1).ToString & "~" & ds.Tables(0).Rows(r).Item(6).ToString & "~" & ds.Tables(0).Rows(r).Item(5).ToString & "~" & ds.Tables(0).Rows(r).Item(4).ToString & "~" & ds.Tables(0).Rows(r).Item(7).ToString & "~" & ds.Tables(0).Rows(r).Item(8).ToString & "~" & ds.Tables(0).Rows(r).Item(9).ToString & "~" & ds.Tables(0).Rows(r).Item(10).ToString)
        Next
    End Sub
    ''' <summary>
    ''' Exports every SalesReportInvoice row to a new Excel workbook through COM interop and saves
    ''' it to a fixed path on drive D. It then asks whether to open the file. The export reflects
    ''' the last cash-transaction view, not the report currently on screen. A Handles clause with no
    ''' parameters relies on VB's relaxed delegate matching.
    ''' </summary>
    Private Sub ExcelReport() Handles btnExcel.Click
        Dim xlsApp As Excel.Application
        Dim xlsBook As Excel.Workbook
        Dim xlsSheet As Excel.Worksheet
        Dim misValue As Object = Reflection.Missing.Value

        xlsApp = New Excel.Application
        xlsBook = xlsApp.Workbooks.Add(misValue)
        xlsSheet = xlsBook.Sheets("sheet1")

        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM SalesReportInvoice", con)
        Dim ds As New DataSet

        da.Fill(ds)

        ' Excel cells are 1-based, so data row x lands on sheet row x + 1 with no header row.
        ' Columns 1 to 9 follow the order of the field names below.
        For x As Integer = 0 To ds.Tables(0).Rows.Count - 1
            xlsSheet.Cells(x + 1, 1) = ds.Tables(0).Rows(x).Item("InvoiceNo").ToString
            xlsSheet.Cells(x + 1, 2) = ds.Tables(0).Rows(x).Item("Date").ToString
            xlsSheet.Cells(x + 1, 3) = ds.Tables(0).Rows(x).Item("Time").ToString
            xlsSheet.Cells(x + 1, 4) = ds.Tables(0).Rows(x).Item("Sold").ToString
            xlsSheet.Cells(x + 1, 5) = ds.Tables(0).Rows(x).Item("Returned").ToString
            xlsSheet.Cells(x + 1, 6) = ds.Tables(0).Rows(x).Item("Discount").ToString
            xlsSheet.Cells(x + 1, 7) = ds.Tables(0).Rows(x).Item("Paid").ToString
            xlsSheet.Cells(x + 1, 8) = ds.Tables(0).Rows(x).Item("Balance").ToString
            xlsSheet.Cells(x + 1, 9) = ds.Tables(0).Rows(x).Item("Grandtotal").ToString
        Next

        ' The workbook is saved, closed and Excel quit before the COM references are released, so
        ' nothing is left open when they are let go.
        xlsSheet.SaveAs("D:\vbexcel.xlsx")
        xlsBook.Close()
        xlsApp.Quit()
        Call releaseObject(xlsApp)
        Call releaseObject(xlsBook)
        Call releaseObject(xlsSheet)
        Dim ans As MsgBoxResult
        ans = MsgBox("Process completed, Would you like to open file?", MsgBoxStyle.YesNo)
        If ans = MsgBoxResult.Yes Then
            System.Diagnostics.Process.Start("d:\vbexcel.xlsx")
        End If
    End Sub
    ''' <summary>
    ''' Releases a COM wrapper through Marshal.ReleaseComObject, swallowing any exception from the
    ''' release. A garbage collection is forced in Finally either way.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub
    ''' <summary>
    ''' After closing, the main window's pnlDB panel is shown again and lblReportSale's colour is
    ''' set to white, both through mdiMain's default instance.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        mdiMain.pnlDB.Visible = True
        mdiMain.lblReportSale.ForeColor = Color.White
    End Sub
    ''' <summary>
    ''' Prints straight to InvPrinter through PrintReport, with no dialog or preview shown.
    ''' </summary>
    Private Sub btnPrintReciept_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintReciept.Click
        Call PrintReport()
    End Sub
    ''' <summary>
    ''' These print objects are created once in the constructor and reused for every print, so the
    ''' PrintPage handler is attached only once.
    ''' </summary>
    Dim prnDialog As PrintDialog
    Dim prnPreview As PrintPreviewDialog
    Dim prnDocument As Printing.PrintDocument
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        prnDialog = New PrintDialog
        prnPreview = New PrintPreviewDialog
        prnDocument = New Printing.PrintDocument
        AddHandler prnDocument.PrintPage, AddressOf prnDocument_PrintPage
    End Sub
    ''' <summary>
    ''' If InvPrinter names a printer that is not installed, the settings become invalid and Print
    ''' throws. The catch then shows the full exception text.
    ''' </summary>
    Private Sub PrintReport()
        Try
            prnDocument.PrinterSettings.PrinterName = InvPrinter
            prnDocument.Print()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Draws one receipt page. Only the cash-transaction report has a layout, so any other checked
    ''' option prints a blank page. HasMorePages stays at its default of False, so each job is one
    ''' page.
    ''' </summary>
    Private Sub prnDocument_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        Dim cash As New SolidBrush(System.Drawing.Color.Black)

        Dim g As Graphics
        g = e.Graphics

        ' With the page unit in millimetres, every position below is in mm, while font sizes stay
        ' in points.
        g.PageUnit = GraphicsUnit.Millimeter

        e.PageSettings.PrinterSettings.PrinterName = InvPrinter
        Dim i As Integer = 0

        Dim ft As New Font("Arial", 6)

        ' iSpace is the left margin, in mm, of the heading line and the totals line.
        Dim iSpace As Integer = 2
        If rbCashTransaction.Checked = True Then
            Dim ftb As New Font("Arial", 6, FontStyle.Bold)
            Dim ftt As New Font("Arial", 10, FontStyle.Bold)

            Dim iVPos As Integer = 0

            ' The company name sits at the top and the address 3 mm below. Each further text line
            ' moves iVPos down by 3 mm.
            g.DrawString(strCompanyName, ftb, cash, 0, iVPos)

            iVPos = iVPos + 3
            g.DrawString(strAddress1, ftb, cash, 0, iVPos)

            iVPos = iVPos + 3
            Dim sFields As String
            Dim sLength As String

            Dim arrFields() As String
            Dim arrLength() As String

            ' sLength is the width in mm allotted to each heading before the next begins. Starting
            ' at iSpace, the headings fall at 2, 12, 23, 31, 40, 49 and 58 mm. The last width is 0
            ' because nothing follows Amt.
            sFields = "InvNo,SDate,STime,Return,Paid,Balance,Amt"
            sLength = "10,11,8,9,9,9,0"

            arrFields = Split(sFields, ",")
            arrLength = Split(sLength, ",")

            Dim iHPos As Integer
            Dim intx As Integer
            Dim intTotalLength As Integer
            ' UBound is 6 here, which VB treats as True. The test would be false only for a
            ' one-field list.
            If UBound(arrFields) Then
                iHPos = iSpace
                For intx = 0 To UBound(arrFields)
                    g.DrawString(arrFields(intx), ftb, cash, iHPos, iVPos)
                    iHPos = iHPos + Val(arrLength(intx))
                Next
            End If

            iVPos = iVPos + 3
            Dim r, c As Integer

            ' Cells are matched to arrFields in sequence: i advances only when a column's header
            ' equals the next wanted field, so the grid must present those fields in that order.
            ' In the cash grid Sold is passed over, and the loop stops at ColumnCount - 3, leaving
            ' out the trailing CC and Cash columns. Cell text starts at 0 mm, so cells land at 0,
            ' 10, 21, 29, 38, 47 and 56 mm.
            For r = 0 To dgvReports.RowCount - 1
                i = 0
                intTotalLength = 0
                For c = 0 To dgvReports.ColumnCount - 3
                    If dgvReports.Columns(c).HeaderText = arrFields(i) Then
                        g.DrawString(dgvReports.Item(c, r).Value, ftb, cash, intTotalLength, iVPos)
                        intTotalLength = intTotalLength + Val(arrLength(i))
                        i = i + 1
                    End If
                Next
                ' Each grid row takes one 3 mm line.
                iVPos = iVPos + 3
            Next

            Dim arrFields1() As String
            Dim arrLength1() As String
            Dim iHPos1, inty As Integer

            ' The four totals go on the line after the last row in 10 pt bold. The width is added
            ' before drawing, so they land at 21, 32, 43 and 54 mm.
            arrLength1 = Split("19,11,11,11", ",")
            ' The totals are joined with commas and split apart again, so they print in lblV1 to
            ' lblV4 order. For this report that is return amount, paid, balance and amount.
            arrFields1 = Split(lblV1.Text & "," & lblV2.Text & "," & lblV3.Text & "," & lblV4.Text, ",")

            iHPos1 = iSpace
            For inty = 0 To UBound(arrFields1)
                iHPos1 = iHPos1 + Val(arrLength1(inty))
                g.DrawString(arrFields1(inty), ftt, cash, iHPos1, iVPos)
            Next
        End If
    End Sub
    ''' <summary>
    ''' The form starts with the print buttons disabled and every total hidden until a report is
    ''' viewed. The four filter combos are filled from distinct SalesInformation values, with the
    ''' range defaulting to the current month so far.
    ''' </summary>
    Private Sub frmReportSale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnPrintReciept.Enabled = False
        btnPrint.Enabled = False
        lbl1.Visible = False
        lbl2.Visible = False
        lbl3.Visible = False
        lbl4.Visible = False
        lbl5.Visible = False
        lbl6.Visible = False
        lbl7.Visible = False
        lblV1.Visible = False
        lblV2.Visible = False
        lblV3.Visible = False
        lblV4.Visible = False
        lblV5.Visible = False
        lblV6.Visible = False
        lblV7.Visible = False

        FillCombo(cboName, "SELECT DISTINCT [Name] FROM SalesInformation", "SalesInformation", 1)
        FillCombo(cboInvoice, "SELECT DISTINCT [InvoiceNo] FROM SalesInformation", "SalesInformation", 1)
        FillCombo(cboApproval, "SELECT DISTINCT [Name] FROM SalesInformation WHERE Approval=1", "SalesInformation", 1)
        FillCombo(cboSeller, "SELECT DISTINCT [Seller] FROM SalesInformation", "SalesInformation", 1)

        ' Defaults the range to the first of the current month through today.
        dtpFrom.Value = New Date(Date.Today.Year, Date.Today.Month, 1)
        dtpTo.Value = Date.Today

        ' Users whose TSale value is 1 get a today-only view: the date panel is hidden, both
        ' pickers and chkToday are locked to today, and most report options are disabled. The user
        ' name has each single quote doubled, so it stays one SQL string literal.
        If GetColumnData("TSale", "Users", "[UserName]='" & Replace(strUName, "'", "''") & "'") = 1 Then
            pnlDate.Visible = False
            dtpFrom.Value = Today.Date
            dtpTo.Value = Today.Date
            chkToday.Checked = True
            chkToday.Enabled = False
            rbApproval.Enabled = False
            rbCardSwap.Enabled = False
            rbCashTransaction.Enabled = True
            rbDate.Enabled = False
            rbInvoice.Enabled = False
            rbName.Enabled = False
            rbReturn.Enabled = False
            rbSummary.Enabled = False
            rbTax.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Most report option buttons share this handler. CheckedChanged fires on the button losing the
    ''' check as well as on the one gaining it, so the test acts only for the newly checked one.
    ''' Print stays disabled until View builds the new report's totals. sender.checked is
    ''' late-bound.
    ''' </summary>
    Private Sub rbName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbInvoice.CheckedChanged, rbApproval.CheckedChanged, rbName.CheckedChanged, rbTax.CheckedChanged, rbSeller.CheckedChanged, rbDate.CheckedChanged, rbReturn.CheckedChanged, rbCashTransaction.CheckedChanged
        If sender.checked = True Then
            btnPrintReciept.Enabled = False
            btnPrint.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Shows the help panel in front of other controls with a fixed description of the daily sale
    ''' report. btnHelpExit hides it again.
    ''' </summary>
    Private Sub llSDSA_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSDSA.LinkClicked
        pnlHelp.Visible = True
        pnlHelp.BringToFront()
        lblHelp.Text = "This report is used for getting everydays sale amount print. So that owner can keep this print with them and can cross-verify on any date for any miss-use of software."
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpExit.Click
        pnlHelp.Visible = False
    End Sub
End Class
