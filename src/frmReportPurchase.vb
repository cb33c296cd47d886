' Builds purchase reports on a Windows form. The View button picks one SQL query from the checked
' radio button and the chosen name or bill, binds the result to dgvReports through ShowOnGrid,
' then walks the grid to sum some of its columns into the lblV value labels, which the lbl labels
' caption. For the sale reports, Companywise first rebuilds the PurchaseSale table through the
' DeleteDetails, SaveDetails and UpdateDetails helpers, and the report then reads that table back.
' SalesTransaction writes one row per invoice into SalesReportInvoice, which ExcelReport copies
' into an Excel workbook through COM interop. The constructor creates a PrintDocument, and
' PrintReport sends it to the printer named by InvPrinter.
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
''' <summary>
''' The form's controls are the shared state: the date pickers, cboName and cboBillNo feed every
''' query, and dgvReports holds the last result, which the total loops read.
''' </summary>
Public Class frmReportPurchase

    ''' <summary>
    ''' Runs one report per click. The ElseIf chain is tested from top to bottom and only the first
    ''' matching branch runs, so a new report type must go where no earlier condition already
    ''' catches it.
    ''' </summary>
    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click

        ' All seven caption labels and value labels are hidden first, so a report that fills fewer
        ' totals leaves no figures from the previous report on screen.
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

        ' The reports below run only while chkToday is unchecked. When it is checked, no query
        ' runs and control goes straight to enabling the print buttons.
        If chkToday.Checked = False Then

            If rbName.Checked = True And cboName.Text = "ALL" Then

                ' Groups purchases by supplier name within the picked dates, with both bounds
                ' inclusive. The format string escapes the slash, so .NET writes a literal '/'
                ' instead of the culture's date separator, giving the month-first #...# literal
                ' this SQL dialect reads.
                ShowOnGrid("SELECT [Name],SUM(Grandtotal) AS TotalAmount,SUM(Paid) AS TotalPaid,SUM(Balance) AS TotalBalance FROM PurchaseInformation WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) Group By [Name]")
                ' The totals are Integer and each Val result is a Double, so every sum is rounded
                ' when stored back. For example, 10 + 2.5 gives 12.5, which is stored as 12 under
                ' round-half-to-even.
                Dim vTotalPaid As Integer = 0
                Dim vTotalBalance As Integer = 0
                Dim vTotalAmount As Integer = 0
                ' Scans every cell and matches on the grid's header text, which equals the aliases
                ' in the query. If an alias is renamed in the SQL but not here, that total stays
                ' at 0. For example, TotalPaid cells of 100 and 250 sum to 350.
                For k = 0 To dgvReports.RowCount - 1
                    For l = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(l).HeaderText = "TotalBalance" Then
                            vTotalBalance = vTotalBalance + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "TotalPaid" Then
                            vTotalPaid = vTotalPaid + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "TotalAmount" Then
                            vTotalAmount = vTotalAmount + Val(dgvReports.Item(l, k).Value)
                        End If
                    Next
                Next
                lbl1.Text = "Amount"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"

                ' Assigning an Integer to Text relies on implicit conversion to String, so 350
                ' becomes "350".
                lblV1.Text = vTotalAmount
                lblV2.Text = vTotalPaid
                lblV3.Text = vTotalBalance

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True

                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True

            ElseIf rbStock.Checked = True And cboName.Text <> "ALL" Then

                ' Lists, for one supplier, each product bought with its joined description, the
                ' summed purchase quantity and the current quantity in ProductMaster. No date
                ' range applies here and no totals are computed, so every caption and value label
                ' stays hidden after the reset above. Single quotes in the name are doubled so
                ' that a name containing an apostrophe stays inside the string literal.
                ShowOnGrid("SELECT (SELECT Category+' '+Brand+' '+Shade+' '+StyleCode+' '+Description+' '+ProductMaster.Barcode FROM ProductMaster,ProductPriceList WHERE ProductMaster.ProductID=ProductPriceList.ProductID AND ProductMaster.ProductID =PurchaseDetail.ProductID) AS Particulars,SUM(PurchaseDetail.Quantity) AS Quantity,(SELECT Quantity FROM ProductMaster WHERE ProductID =PurchaseDetail.ProductID) AS BalanceQty FROM PurchaseDetail WHERE [Name]='" & cboName.Text.Replace("'", "''") & "' GROUP BY [Name],PurchaseDetail.ProductID")

            ElseIf rbName.Checked = True And cboName.Text <> "ALL" Then
                ' Returns one row per bill of the chosen supplier in the date range. format()
                ' turns the date into day/month/year text, so SDate sorts as a string, not as a
                ' date.
                ShowOnGrid("SELECT BillNo,format(Date,'DD/MM/YYYY') AS SDate,Grandtotal,Paid,Balance FROM PurchaseInformation WHERE Name='" & cboName.Text.Replace("'", "''") & "' AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")
                Dim vTotalPaid As Integer = 0
                Dim vTotalBalance As Integer = 0
                Dim vTotalAmount As Integer = 0
                Dim vTotal As Integer = 0

                For k = 0 To dgvReports.RowCount - 1
                    For l = 0 To dgvReports.ColumnCount - 1
                        ' The header strings must match the grid columns exactly. Unless Option
                        ' Compare Text is in effect, VB string comparison is case-sensitive, so
                        ' each literal matches only a header with exactly that casing.
                        If dgvReports.Columns(l).HeaderText = "Balance" Then
                            vTotalBalance = vTotalBalance + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "Paid" Then
                            vTotalPaid = vTotalPaid + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "GrandTotal" Then
                            vTotalAmount = vTotalAmount + Val(dgvReports.Item(l, k).Value)

                        End If
                    Next
                Next

                lbl1.Text = "Amount"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"

                lblV1.Text = vTotalAmount
                lblV2.Text = vTotalPaid
                lblV3.Text = vTotalBalance

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True

                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True

            ElseIf rbBill.Checked = True And cboBillNo.Text = "ALL" Then

                ' Runs the same query as the single-supplier bill list. With the bill combo set to
                ' ALL, cboName, not cboBillNo, narrows the rows.
                ShowOnGrid("SELECT BillNo,format(Date,'DD/MM/YYYY') AS SDate,Grandtotal,Paid,Balance FROM PurchaseInformation WHERE Name='" & cboName.Text.Replace("'", "''") & "' AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")


                Dim vTotalPaid As Integer = 0
                Dim vTotalBalance As Integer = 0
                Dim vTotalAmount As Integer = 0
                Dim vTotal As Integer = 0

                For k = 0 To dgvReports.RowCount - 1
                    For l = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(l).HeaderText = "Balance" Then
                            vTotalBalance = vTotalBalance + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "Paid" Then
                            vTotalPaid = vTotalPaid + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "GrandTotal" Then
                            vTotalAmount = vTotalAmount + Val(dgvReports.Item(l, k).Value)

                        End If
                    Next
                Next
                ' The caption reads Grandtotal here, while the single-supplier report above labels
                ' the same sum Amount.
                lbl1.Text = "Grandtotal"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"

                lblV1.Text = vTotalAmount
                lblV2.Text = vTotalPaid
                lblV3.Text = vTotalBalance

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True

                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True

            ElseIf rbBill.Checked = True And cboBillNo.Text <> "ALL" Then

                ' Adds an exact BillNo match to the supplier and date filters, so a single bill
                ' comes back unless that bill number repeats within the range.
                ShowOnGrid("SELECT BillNo,format(Date,'DD/MM/YYYY') AS SDate,Grandtotal,Paid,Balance FROM PurchaseInformation WHERE Name='" & cboName.Text.Replace("'", "''") & "' AND BillNo='" & cboBillNo.Text.Replace("'", "''") & "' AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")


                Dim vTotalPaid As Integer = 0
                Dim vTotalBalance As Integer = 0
                Dim vTotalAmount As Integer = 0
                Dim vTotal As Integer = 0

                For k = 0 To dgvReports.RowCount - 1
                    For l = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(l).HeaderText = "Balance" Then
                            vTotalBalance = vTotalBalance + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "Paid" Then
                            vTotalPaid = vTotalPaid + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "GrandTotal" Then
                            vTotalAmount = vTotalAmount + Val(dgvReports.Item(l, k).Value)

                        End If
                    Next
                Next
                lbl1.Text = "Grandtotal"
                lbl2.Text = "Paid"
                lbl3.Text = "Balance"

                lblV1.Text = vTotalAmount
                lblV2.Text = vTotalPaid
                lblV3.Text = vTotalBalance

                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True

                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True

            ElseIf rbReturn.Checked = True And cboName.Text = "ALL" Then

                ' Lists purchase returns in the range. The correlated subquery sums
                ' PurchaseReturnDetail quantities per PRNo and yields Null for a return with no
                ' detail rows.
                ShowOnGrid("SELECT PurchaseReturn.PRNo,PRName,format(PRDate,'DD/MM/YYYY') AS SDate,format(PRTime,'HH:MM') AS STime,Grandtotal,(SELECT SUM(Quantity) FROM PurchaseReturnDetail WHERE PRNo=PurchaseReturn.PRNo) AS Quantity FROM PurchaseReturn WHERE PRDate >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND PRDate <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")


                Dim vTotalQty As Integer = 0
                Dim vTotalAmount As Integer = 0


                ' This loop and the later ones stop at RowCount - 2, one row earlier than the
                ' supplier loops above, so the grid's last row is not added to these totals.
                For k = 0 To dgvReports.RowCount - 2
                    For l = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(l).HeaderText = "Grandtotal" Then
                            vTotalAmount = vTotalAmount + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "Quantity" Then
                            ' Once executed, On Error Resume Next stays in force for the rest of
                            ' cmdView_Click. Any later runtime error in this click, including one
                            ' after the loop, is skipped and the next statement runs.
                            On Error Resume Next
                            vTotalQty = vTotalQty + Val(dgvReports.Item(l, k).Value)
                        End If
                    Next
                Next
                lbl1.Text = "Amount"
                lbl2.Text = "Quantity"


                lblV1.Text = vTotalAmount
                lblV2.Text = vTotalQty


                lbl1.Visible = True
                lbl2.Visible = True


                lblV1.Visible = True
                lblV2.Visible = True


            ElseIf rbReturn.Checked = True And cboName.Text <> "ALL" Then

                ' Runs the same return listing, limited to one PRName.
                ShowOnGrid("SELECT PurchaseReturn.PRNo,PRName,format(PRDate,'DD/MM/YYYY') AS SDate,format(PRTime,'HH:MM') AS STime,Grandtotal,(SELECT SUM(Quantity) FROM PurchaseReturnDetail WHERE PRNo=PurchaseReturn.PRNo) AS Quantity FROM PurchaseReturn WHERE PRName='" & cboName.Text.Replace("'", "''") & "' AND PRDate >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND PRDate <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")


                Dim vTotalQty As Integer = 0
                Dim vTotalAmount As Integer = 0


                For k = 0 To dgvReports.RowCount - 2
                    For l = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(l).HeaderText = "Grandtotal" Then
                            vTotalAmount = vTotalAmount + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "Quantity" Then
                            vTotalQty = vTotalQty + Val(dgvReports.Item(l, k).Value)
                        End If
                    Next
                Next
                lbl1.Text = "Amount"
                lbl2.Text = "Quantity"


                lblV1.Text = vTotalAmount
                lblV2.Text = vTotalQty


                lbl1.Visible = True
                lbl2.Visible = True


                lblV1.Visible = True
                lblV2.Visible = True

            ElseIf rbPartPayment.Checked = True And cboName.Text = "ALL" Then

                ' Lists part payments to vendors. Only VendorOS rows with Purchase=1 are read,
                ' filtered on PayDate, and only the Amount column is totalled below.
                ShowOnGrid("SELECT RNo,VName,format(PayDate,'DD/MM/YYYY') AS SDate,Remark,Mode,Details,CheqDate,Amount FROM VendorOS WHERE Purchase=1 AND PayDate >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND PayDate <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")


                Dim vAmount As Integer = 0


                For k = 0 To dgvReports.RowCount - 2
                    For l = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(l).HeaderText = "Amount" Then
                            vAmount = vAmount + Val(dgvReports.Item(l, k).Value)

                        End If
                    Next
                Next
                lbl1.Text = "Amount"


                lblV1.Text = vAmount


                lbl1.Visible = True

                lblV1.Visible = True

            ElseIf rbPartPayment.Checked = True And cboName.Text <> "ALL" Then

                ' Single-vendor form of the payment list. VName is left out of the columns because
                ' the filter makes every row share it.
                ShowOnGrid("SELECT RNo,format(PayDate,'DD/MM/YYYY') AS SDate,Remark,Mode,Details,CheqDate,Amount FROM VendorOS WHERE Purchase=1 AND PayDate >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND PayDate <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND VName='" & cboName.Text.Replace("'", "''") & "'")


                Dim vAmount As Integer = 0


                For k = 0 To dgvReports.RowCount - 2
                    For l = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(l).HeaderText = "Amount" Then
                            vAmount = vAmount + Val(dgvReports.Item(l, k).Value)

                        End If
                    Next
                Next
                lbl1.Text = "Amount"


                lblV1.Text = vAmount


                lbl1.Visible = True

                lblV1.Visible = True
            ElseIf rbSale.Checked = True And cboName.Text <> "ALL" Then
                ' Both arms make the same calls, and Companywise tests UseSerialNo itself.
                ' Companywise must run before ShowOnGrid because it rewrites PurchaseSale, the
                ' table this report displays.
                If UseSerialNo Then
                    Companywise()
                    ShowOnGrid("SELECT * FROM PurchaseSale")
                Else
                    Companywise()
                    ShowOnGrid("SELECT * FROM PurchaseSale")
                End If
                ' The variable names do not match their sources here. vTotalPaid sums PurAmt,
                ' vTotalBalance sums PurQty, vTotalAmount sums SaleQty and vTotal sums SaleAmt,
                ' and they are shown in lblV1 to lblV4 in that order.
                Dim vTotalPaid As Integer = 0
                Dim vTotalBalance As Integer = 0
                Dim vTotalAmount As Integer = 0
                Dim vTotal As Integer = 0

                On Error Resume Next
                For k = 0 To dgvReports.RowCount - 2
                    For l = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(l).HeaderText = "PurAmt" Then
                            vTotalPaid = vTotalPaid + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "PurQty" Then
                            vTotalBalance = vTotalBalance + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "SaleQty" Then
                            vTotalAmount = vTotalAmount + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "SaleAmt" Then
                            vTotal = vTotal + Val(dgvReports.Item(l, k).Value)
                        End If
                    Next
                Next
                lbl1.Text = "Amount"
                lbl2.Text = "Quantity"
                lbl3.Text = "SaleQty"
                lbl4.Text = "SaleAmt"
                lblV1.Text = vTotalPaid
                lblV2.Text = vTotalBalance
                lblV3.Text = vTotalAmount
                lblV4.Text = vTotal
                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lbl4.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
                lblV4.Visible = True


            ElseIf rbSale.Checked = True And cboName.Text = "ALL" Then
                If UseSerialNo Then
                    Companywise()
                    ShowOnGrid("SELECT * FROM PurchaseSale")
                Else
                    Companywise()
                    ShowOnGrid("SELECT * FROM PurchaseSale")
                End If
                Dim vTotalPaid As Integer = 0
                Dim vTotalBalance As Integer = 0
                Dim vTotalAmount As Integer = 0
                Dim vTotal As Integer = 0

                On Error Resume Next
                For k = 0 To dgvReports.RowCount - 2
                    For l = 0 To dgvReports.ColumnCount - 1
                        If dgvReports.Columns(l).HeaderText = "PurAmt" Then
                            vTotalPaid = vTotalPaid + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "PurQty" Then
                            vTotalBalance = vTotalBalance + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "SaleQty" Then
                            vTotalAmount = vTotalAmount + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "SaleAmt" Then
                            vTotal = vTotal + Val(dgvReports.Item(l, k).Value)
                        End If
                    Next
                Next
                lbl1.Text = "Amount"
                lbl2.Text = "Quantity"
                lbl3.Text = "SaleQty"
                lbl4.Text = "SaleAmt"
                lblV1.Text = vTotalPaid
                lblV2.Text = vTotalBalance
                lblV3.Text = vTotalAmount
                lblV4.Text = vTotal
                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lbl4.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
                lblV4.Visible = True

            ElseIf rbSaleItem.Checked = True And cboName.Text <> "ALL" Then
                ' With serial numbers in use, lists each product bought from the supplier in the
                ' range, with its summed purchase quantity and its total quantity sold in
                ' SalesDetail.
                If UseSerialNo Then
                    ShowOnGrid("SELECT (SELECT MainCategory +' '+ Category +' '+ Brand +' '+ Description +' '+ sSize +' '+ StyleCode +' '+ Shade FROM ProductMaster WHERE ProductID=PurchaseDetail.ProductID) AS Product,SUM(Quantity) AS Quantity,(SELECT SUM(Quantity) FROM SalesDetail WHERE ProductID=PurchaseDetail.ProductID) AS SaleQty FROM PurchaseDetail,PurchaseInformation WHERE PurchaseDetail.Transaction=PurchaseInformation.Transaction AND PurchaseInformation.Name='" & cboName.Text.Replace("'", "''") & "' AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) GROUP BY ProductID")
                Else
                    ShowOnGrid("SELECT BillNo,format(Date,'DD/MM/YYYY') AS SDate,(SELECT SUM(Quantity) FROM PurchaseDetail WHERE Transaction=p.Transaction) AS Quantity,(SELECT SUM(Amount) FROM PurchaseDetail WHERE Transaction=p.Transaction) AS Amount FROM PurchaseInformation,PurchaseDetail p WHERE Name='" & cboName.Text.Replace("'", "''") & "' AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)")
                End If
                Dim vTotalPaid As Integer = 0
                Dim vTotalBalance As Integer = 0
                Dim vTotalAmount As Integer = 0
                Dim vTotal As Integer = 0

                On Error Resume Next
                For k = 0 To dgvReports.RowCount - 2
                    For l = 0 To dgvReports.ColumnCount - 1
                        ' Only headers present in the current grid add anything. A header that
                        ' neither query here returns, such as SaleAmt, leaves its total at 0, and
                        ' the label shows 0.
                        If dgvReports.Columns(l).HeaderText = "Amount" Then
                            vTotalPaid = vTotalPaid + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "Quantity" Then
                            vTotalBalance = vTotalBalance + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "SaleQty" Then
                            vTotalAmount = vTotalAmount + Val(dgvReports.Item(l, k).Value)
                        ElseIf dgvReports.Columns(l).HeaderText = "SaleAmt" Then
                            vTotal = vTotal + Val(dgvReports.Item(l, k).Value)
                        End If
                    Next
                Next
                lbl1.Text = "Amount"
                lbl2.Text = "Quantity"
                lbl3.Text = "SaleQty"
                lbl4.Text = "SaleAmt"
                lblV1.Text = vTotalPaid
                lblV2.Text = vTotalBalance
                lblV3.Text = vTotalAmount
                lblV4.Text = vTotal
                lbl1.Visible = True
                lbl2.Visible = True
                lbl3.Visible = True
                lbl4.Visible = True
                lblV1.Visible = True
                lblV2.Visible = True
                lblV3.Visible = True
                lblV4.Visible = True
            End If

        Else

        End If

        ' The print buttons are enabled only after View. The load handler and the radio-button
        ' handler switch them off again.
        btnPrintReciept.Enabled = True
        btnPrint.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs strSQL on the shared connection con and binds the first result table to dgvReports,
    ''' replacing the previous report's columns and rows. The total loops in cmdView_Click depend on
    ''' this binding being done first. The row count is also written to the main window's status
    ''' label, and a failing query throws out of Fill to the caller.
    ''' </summary>
    Sub ShowOnGrid(ByVal strSQL As String)
        Dim da As New OleDbDataAdapter(strSQL, con)
        Dim ds As New DataSet
        ' Fill opens con if it is closed and returns it to that state afterwards.
        da.Fill(ds)
        dgvReports.DataSource = ds.Tables(0)
        dgvReports.ReadOnly = True
        mdiMain.ToolStripStatusLabel1.Text = "Total Records: " & ds.Tables(0).Rows.Count
    End Sub
    ''' <summary>
    ''' Rebuilds the PurchaseSale table that the sale reports display. After clearing it, one query
    ''' returns rows per bill (one supplier) or per supplier (ALL), and each row is saved with its
    ''' purchase and sale figures. A second query then sums PurRate for that bill or supplier and
    ''' writes the result into the saved row's cInvAmt. With UseSerialNo, sales are traced through
    ''' StockSerialNo rows whose JobNo is the purchase transaction and whose Flag is 1; otherwise
    ''' they are traced through SalesDetail rows that share a ProductID with the purchase.
    ''' </summary>
    Private Sub Companywise()
        ' The table is cleared before any early Exit Sub, so when no purchases match, the report
        ' shows an empty PurchaseSale.
        DeleteDetails("PurchaseSale", "")
        Dim SQL As String
        If UseSerialNo Then
            If cboName.Text <> "ALL" Then
                SQL = "SELECT Name,Transaction,BillNo,format(Date,'DD/MM/YYYY') AS SDate,(SELECT SUM(Quantity) FROM PurchaseDetail WHERE Transaction=p.Transaction) AS Quantity,(SELECT SUM(Amount) FROM PurchaseDetail WHERE Transaction=p.Transaction) AS Amount,(SELECT COUNT(*) FROM StockSerialNo WHERE JobNo=p.Transaction AND Flag=1) AS SaleQty,(SELECT SUM(Amount) FROM SalesDetail,StockSerialNo WHERE SalesDetail.InvoiceNo=StockSerialNo.InvoiceNo AND SalesDetail.ProductID=StockSerialNo.ProductID AND JobNo=p.Transaction AND Flag=1) AS SaleAmt FROM PurchaseInformation p WHERE Name=? AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
                Dim da As New OleDbDataAdapter(SQL, con)
                ' OleDb ignores parameter names and binds by position, so the AddWithValue calls
                ' must follow the order of the ? marks. Here the single ? is the Name filter.
                da.SelectCommand.Parameters.AddWithValue("?", cboName.Text)
                Dim ds As New DataSet
                da.Fill(ds)
                ' Leaving here returns with PurchaseSale cleared but not refilled.
                If ds.Tables(0).Rows.Count = 0 Then Exit Sub
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    ' The values are joined with ~ in the same order as the column list, seven
                    ' names for seven values. A new column must be added at the same position in
                    ' both strings.
                    SaveDetails("PurchaseSale", "wName,wBillNo,wDate,iPurQty,cPurAmt,iSaleQty,cSaleAmt", ds.Tables(0).Rows(i)("Name").ToString & "~" & ds.Tables(0).Rows(i)("BillNo").ToString & "~" & ds.Tables(0).Rows(i)("SDate").ToString & "~" & ds.Tables(0).Rows(i)("Quantity").ToString & "~" & ds.Tables(0).Rows(i)("Amount").ToString & "~" & ds.Tables(0).Rows(i)("SaleQty").ToString & "~" & ds.Tables(0).Rows(i)("SaleAmt").ToString)
                    ' A SUM without GROUP BY returns one row even when nothing matches, and that
                    ' row holds Null.
                    Dim da1 As New OleDbDataAdapter("SELECT SUM(PurRate) From PurchaseDetail WHERE ProductID IN (SELECT ProductID FROM StockSerialNo WHERE JobNo=PurchaseDetail.Transaction AND Flag=1) AND Transaction=?", con)
                    da1.SelectCommand.Parameters.AddWithValue("?", ds.Tables(0).Rows(i)("Transaction"))
                    Dim ds1 As New DataSet
                    da1.Fill(ds1)
                    If ds1.Tables(0).Rows.Count = 0 Then Exit Sub
                    ' The update targets rows by BillNo, so every PurchaseSale row with that bill
                    ' number gets the same cInvAmt.
                    UpdateDetails("PurchaseSale", "cInvAmt", ds1.Tables(0).Rows(0).Item(0).ToString, "BillNo='" & ds.Tables(0).Rows(i)("BillNo").ToString.Replace("'", "''") & "'")
                Next
            Else
                ' ALL variant: one row per supplier Name in PurchaseDetail, with no date filter.
                ' The sale quantity counts Flag=1 serial rows whose JobNo is any transaction of
                ' that supplier.
                SQL = "SELECT Name,SUM(Quantity) AS Quantity,SUM(Amount) AS Amount,(SELECT COUNT(*) FROM StockSerialNo WHERE JobNo IN (SELECT Transaction FROM PurchaseDetail WHERE Name=p.Name) AND Flag=1) AS SaleQty,(SELECT SUM(Amount) FROM SalesDetail,StockSerialNo WHERE SalesDetail.InvoiceNo=StockSerialNo.InvoiceNo AND SalesDetail.ProductID=StockSerialNo.ProductID AND JobNo IN (SELECT Transaction FROM PurchaseDetail) AND Flag=1) AS SaleAmt FROM PurchaseDetail p GROUP BY Name"
                Dim da As New OleDbDataAdapter(SQL, con)
                Dim ds As New DataSet
                da.Fill(ds)
                If ds.Tables(0).Rows.Count = 0 Then Exit Sub
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    SaveDetails("PurchaseSale", "wName,iPurQty,cPurAmt,iSaleQty,cSaleAmt", ds.Tables(0).Rows(i)("Name").ToString & "~" & ds.Tables(0).Rows(i)("Quantity").ToString & "~" & ds.Tables(0).Rows(i)("Amount").ToString & "~" & ds.Tables(0).Rows(i)("SaleQty").ToString & "~" & ds.Tables(0).Rows(i)("SaleAmt").ToString)
                    Dim da1 As New OleDbDataAdapter("SELECT SUM(PurRate) From PurchaseDetail WHERE ProductID IN (SELECT ProductID FROM StockSerialNo WHERE JobNo IN (SELECT Transaction FROM PurchaseDetail) AND Flag=1) AND Name=?", con)
                    da1.SelectCommand.Parameters.AddWithValue("?", ds.Tables(0).Rows(i)("Name").ToString)
                    Dim ds1 As New DataSet
                    da1.Fill(ds1)
                    If ds1.Tables(0).Rows.Count = 0 Then Exit Sub
                    ' The match is by Name, so the figure goes to that supplier's PurchaseSale
                    ' row.
                    UpdateDetails("PurchaseSale", "cInvAmt", ds1.Tables(0).Rows(0).Item(0).ToString, "Name='" & ds.Tables(0).Rows(i)("Name").ToString.Replace("'", "''") & "'")
                Next
            End If
        Else
            If cboName.Text <> "ALL" Then
                ' Without serial numbers, the sale quantity and amount come from every SalesDetail
                ' row whose ProductID appears among the bill's PurchaseDetail lines.
                SQL = "SELECT Name,Transaction,BillNo,format(Date,'DD/MM/YYYY') AS SDate,(SELECT SUM(Quantity) FROM PurchaseDetail WHERE Transaction=PurchaseInformation.Transaction) AS Quantity,(SELECT SUM(Amount) FROM PurchaseDetail WHERE Transaction=PurchaseInformation.Transaction) AS Amount,(SELECT SUM(SalesDetail.Quantity) FROM SalesDetail,PurchaseDetail WHERE SalesDetail.ProductID=PurchaseDetail.ProductID AND Transaction=PurchaseInformation.Transaction) AS SaleQty,(SELECT SUM(SalesDetail.Amount) FROM SalesDetail,PurchaseDetail WHERE SalesDetail.ProductID=PurchaseDetail.ProductID AND Transaction=PurchaseInformation.Transaction) AS SaleAmt FROM PurchaseInformation WHERE Name=? AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
                Dim da As New OleDbDataAdapter(SQL, con)
                da.SelectCommand.Parameters.AddWithValue("?", cboName.Text)
                Dim ds As New DataSet
                da.Fill(ds)
                If ds.Tables(0).Rows.Count = 0 Then Exit Sub
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    SaveDetails("PurchaseSale", "wName,wBillNo,wDate,iPurQty,cPurAmt,iSaleQty,cSaleAmt", ds.Tables(0).Rows(i)("Name").ToString & "~" & ds.Tables(0).Rows(i)("BillNo").ToString & "~" & ds.Tables(0).Rows(i)("SDate").ToString & "~" & ds.Tables(0).Rows(i)("Quantity").ToString & "~" & ds.Tables(0).Rows(i)("Amount").ToString & "~" & ds.Tables(0).Rows(i)("SaleQty").ToString & "~" & ds.Tables(0).Rows(i)("SaleAmt").ToString)
                    Dim da1 As New OleDbDataAdapter("SELECT SUM(PurRate) From PurchaseDetail WHERE ProductID IN (SELECT ProductID FROM SalesDetail) AND Transaction=?", con)
                    da1.SelectCommand.Parameters.AddWithValue("?", ds.Tables(0).Rows(i)("Transaction"))
                    Dim ds1 As New DataSet
                    da1.Fill(ds1)
                    If ds1.Tables(0).Rows.Count = 0 Then Exit Sub
                    ' Here cInvAmt is the bill's sale quantity times the summed PurRate, so
                    ' SaleQty 4 and SUM(PurRate) 150 give 600. Val turns a Null from either query
                    ' into 0.
                    UpdateDetails("PurchaseSale", "cInvAmt", Val(ds.Tables(0).Rows(i)("SaleQty").ToString) * Val(ds1.Tables(0).Rows(0).Item(0).ToString), "BillNo='" & ds.Tables(0).Rows(i)("BillNo").ToString.Replace("'", "''") & "'")
                Next
            Else
                ' Per-supplier version with no date filter. Unlike the per-bill branch, cInvAmt
                ' below stores the PurRate sum itself, not multiplied by the sale quantity.
                SQL = "SELECT Name,SUM(Quantity) AS Quantity,SUM(Amount) AS Amount,(SELECT SUM(SalesDetail.Quantity) FROM SalesDetail,PurchaseDetail WHERE SalesDetail.ProductID=PurchaseDetail.ProductID AND PurchaseDetail.Name=p.Name) AS SaleQty,(SELECT SUM(SalesDetail.Amount) FROM SalesDetail,PurchaseDetail WHERE SalesDetail.ProductID=PurchaseDetail.ProductID AND PurchaseDetail.Name=p.Name) AS SaleAmt FROM PurchaseDetail p GROUP BY Name"
                Dim da As New OleDbDataAdapter(SQL, con)
                Dim ds As New DataSet
                da.Fill(ds)
                If ds.Tables(0).Rows.Count = 0 Then Exit Sub
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    SaveDetails("PurchaseSale", "wName,iPurQty,cPurAmt,iSaleQty,cSaleAmt", ds.Tables(0).Rows(i)("Name").ToString & "~" & ds.Tables(0).Rows(i)("Quantity").ToString & "~" & ds.Tables(0).Rows(i)("Amount").ToString & "~" & ds.Tables(0).Rows(i)("SaleQty").ToString & "~" & ds.Tables(0).Rows(i)("SaleAmt").ToString)
                    Dim da1 As New OleDbDataAdapter("SELECT SUM(PurRate) From PurchaseDetail WHERE ProductID IN (SELECT ProductID FROM SalesDetail) AND Name=?", con)
                    da1.SelectCommand.Parameters.AddWithValue("?", ds.Tables(0).Rows(i)("Name").ToString)
                    Dim ds1 As New DataSet
                    da1.Fill(ds1)
                    If ds1.Tables(0).Rows.Count = 0 Then Exit Sub
                    UpdateDetails("PurchaseSale", "cInvAmt", ds1.Tables(0).Rows(0).Item(0).ToString, "Name='" & ds.Tables(0).Rows(i)("Name").ToString.Replace("'", "''") & "'")
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds SalesReportInvoice, the table ExcelReport exports, with one row per sales invoice
    ''' in the chosen range, or for today when chkToday is checked. Negative line amounts are summed
    ''' as returned (SUM_RAMT) and positive ones as sold (SUM_SAMT).
    ''' </summary>
    Private Sub SalesTransaction()
        DeleteDetails("SalesReportInvoice", "")
        Dim SQL As String = ""
        If chkToday.Checked Then
            ' Invoice numbers whose first four characters are EDIT are left out. The LEFT JOIN
            ' keeps detail lines whose invoice has no SalesInformation row, and the GROUP BY
            ' collapses the lines to one row per invoice and its header fields.
            SQL = "SELECT SD1.InvoiceNo,Grandtotal,Date,Time,SalesInformation.Discount, (SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount < 0) AS SUM_RAMT,(SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount > 0) AS SUM_SAMT,Paid,Balance FROM SalesDetail AS SD1 LEFT JOIN SalesInformation ON (SD1.[InvoiceNo] =SalesInformation.[InvoiceNo]) WHERE Date = #" & Format(Date.Today.Date, "MM\/dd\/yyyy") & "#  AND Mid(SD1.InvoiceNo, 1, 4) <> 'EDIT' Group By SD1.InvoiceNo,Grandtotal,Date,Time,Paid,Balance,SalesInformation.Discount"
        Else
            SQL = "SELECT SD1.InvoiceNo,Grandtotal,Date,Time,SalesInformation.Discount, (SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount < 0) AS SUM_RAMT,(SELECT SUM(SalesDetail.Amount) FROM SalesDetail WHERE SalesDetail.InvoiceNo = SD1.InvoiceNo AND Amount > 0) AS SUM_SAMT,Paid,Balance FROM SalesDetail AS SD1 LEFT JOIN SalesInformation ON (SD1.[InvoiceNo] =SalesInformation.[InvoiceNo]) WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)  AND Mid(SD1.InvoiceNo, 1, 4) <> 'EDIT' Group By SD1.InvoiceNo,Grandtotal,Date,Time,Paid,Balance,SalesInformation.Discount"
        End If
        Dim da As New OleDbDataAdapter(SQL, con)
        Dim ds As New DataSet
        da.Fill(ds)
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Columns are read by position in the SELECT: 0 InvoiceNo, 2 Date, 3 Time, 1
            ' Grandtotal, 6 SUM_SAMT into cSold, 5 SUM_RAMT into cReturned, 4 Discount, 7 Paid and
            ' 8 Balance. Reordering the SELECT list changes what lands in each column.
            SaveDetails("SalesReportInvoice", "wInvoiceNo,dDate,wTime,cGrandtotal,cSold,cReturned,cDiscount,cPaid,cBalance", ds.Tables(0).Rows(i)(0).ToString & "~" & ds.Tables(0).Rows(i)(2).ToString & "~" & ds.Tables(0).Rows(i)(3).ToString & "~" & ds.Tables(0).Rows(i)(1).ToString & "~" & ds.Tables(0).Rows(i)(6).ToString & "~" & ds.Tables(0).Rows(i)(5).ToString & "~" & ds.Tables(0).Rows(i)(4).ToString & "~" & ds.Tables(0).Rows(i)(7).ToString & "~" & ds.Tables(0).Rows(i)(8).ToString)
        Next
    End Sub
    ''' <summary>
    ''' Copies every SalesReportInvoice row into a new workbook through Excel COM interop, starting
    ''' at row 1 with no header row. It then saves the file to a fixed path and offers to open it.
    ''' New Excel.Application needs Excel installed on the machine.
    ''' </summary>
    Private Sub ExcelReport() Handles btnExcel.Click
        Dim xlApp As Excel.Application
        Dim xlWorkBook As Excel.Workbook
        Dim xlWorkSheet As Excel.Worksheet
        Dim misValue As Object = System.Reflection.Missing.Value
        xlApp = New Excel.Application
        xlWorkBook = xlApp.Workbooks.Add(misValue)
        xlWorkSheet = xlWorkBook.Sheets("sheet1")
        Dim m, n As Integer

        Dim da As New OleDbDataAdapter("SELECT * FROM SalesReportInvoice", con)
        Dim ds As New DataSet
        da.Fill(ds)

        Dim response As MsgBoxResult

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Excel cells are 1-based, so DataTable row i goes to sheet row i + 1. Sheet columns 1
            ' to 9 follow the order written here, not the table's own column order.
            xlWorkSheet.Cells(i + 1, 1) = ds.Tables(0).Rows(i)("InvoiceNo").ToString
            xlWorkSheet.Cells(i + 1, 2) = ds.Tables(0).Rows(i)("Date").ToString
            xlWorkSheet.Cells(i + 1, 3) = ds.Tables(0).Rows(i)("Time").ToString
            xlWorkSheet.Cells(i + 1, 4) = ds.Tables(0).Rows(i)("Sold").ToString
            xlWorkSheet.Cells(i + 1, 5) = ds.Tables(0).Rows(i)("Returned").ToString
            xlWorkSheet.Cells(i + 1, 6) = ds.Tables(0).Rows(i)("Discount").ToString
            xlWorkSheet.Cells(i + 1, 7) = ds.Tables(0).Rows(i)("Paid").ToString
            xlWorkSheet.Cells(i + 1, 8) = ds.Tables(0).Rows(i)("Balance").ToString
            xlWorkSheet.Cells(i + 1, 9) = ds.Tables(0).Rows(i)("Grandtotal").ToString
        Next
        xlWorkSheet.SaveAs("D:\vbexcel.xlsx")
        ' The workbook is closed and Excel is quit before the COM references are released.
        xlWorkBook.Close()
        xlApp.Quit()

        releaseObject(xlApp)
        releaseObject(xlWorkBook)
        releaseObject(xlWorkSheet)

        ' Process.Start with a file path opens the file in the program the shell associates with
        ' its extension.
        response = MsgBox("Process completed, Would you like to open file?", MsgBoxStyle.YesNo)
        If response = MsgBoxResult.Yes Then
            Process.Start("d:\vbexcel.xlsx")
        End If
    End Sub
    ''' <summary>
    ''' Releases the runtime-callable wrapper's hold on a COM object through
    ''' Marshal.ReleaseComObject and swallows any failure. GC.Collect in Finally runs in either
    ''' case. Setting obj to Nothing clears only this ByVal parameter, not the caller's variable.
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
    ''' Closes the form, then shows pnlDB on mdiMain and resets lblReportPurchase to white.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        mdiMain.pnlDB.Visible = True
        mdiMain.lblReportPurchase.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' These are created once in the constructor and kept for the life of the form.
    ''' </summary>
    Private prnDialog As Windows.Forms.PrintDialog
    Private prnPreview As Windows.Forms.PrintPreviewDialog
    Private prnDocument As Drawing.Printing.PrintDocument
    Private Sub btnPrintReciept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReciept.Click
        PrintReport()
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first so the designer's controls exist. The PrintPage handler
    ''' is attached only here, so each Print call raises it for each page.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        prnDialog = New Windows.Forms.PrintDialog
        prnPreview = New Windows.Forms.PrintPreviewDialog
        prnDocument = New Drawing.Printing.PrintDocument
        AddHandler prnDocument.PrintPage, AddressOf Me.prnDocument_PrintPage
    End Sub

    ''' <summary>
    ''' Prints straight to the printer named in InvPrinter without showing prnDialog. Any exception,
    ''' such as one for an invalid printer name, is shown in full in a message box instead of
    ''' propagating.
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
    ''' Print raises this once per page. e.HasMorePages is left False, so the document ends after
    ''' the first page.
    ''' </summary>
    Private Sub prnDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim sbrush As New SolidBrush(Color.Black)
        Dim g As Graphics = e.Graphics
        ' Makes coordinates passed to g count in millimetres rather than hundredths of an inch.
        g.PageUnit = GraphicsUnit.Millimeter
        e.PageSettings.PrinterSettings.PrinterName = InvPrinter
        Dim v As Integer = 0
        Dim FONT_10 As New Font("Arial", 6)
        Dim X As Integer = 2
    End Sub

    ''' <summary>
    ''' Starts with the totals hidden and printing disabled until a View, loads supplier names into
    ''' cboName, and sets the date range.
    ''' </summary>
    Private Sub frmReportPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

        FillCombo(cboName, "SELECT DISTINCT [Name] FROM PurchaseInformation", "PurchaseInformation", 1)
        ' The range opens on the first of the current month.
        dtpFrom.Value = New Date(Date.Today.Year, Date.Today.Month, 1)
        dtpTo.Value = Date.Today
        ' When the current user's TPurchase value is 1, the range is fixed to today: the date
        ' panel is hidden, and chkToday is checked and disabled so it cannot be cleared.
        ' Apostrophes in strUName are doubled for the SQL literal.
        If GetColumnData("TPurchase", "Users", "[UserName]='" & Replace(strUName, "'", "''") & "'") = 1 Then
            pnlDate.Visible = False
            dtpFrom.Value = Date.Today.Date
            dtpTo.Value = Date.Today.Date
            chkToday.Checked = True
            chkToday.Enabled = False
        End If
        ' The per-item sale report is offered only when UseSerialNo is set.
        If Not UseSerialNo Then
            rbSaleItem.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to rbTax and rbBill. CheckedChanged fires both for
    ''' the button being cleared and for the one being set. The late-bound sender.checked test
    ''' reacts only to the newly checked one, disabling printing until View runs again.
    ''' </summary>
    Private Sub rbName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTax.CheckedChanged, rbBill.CheckedChanged
        If sender.checked = True Then
            btnPrintReciept.Enabled = False
            btnPrint.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Keeps cboBillNo in step with the supplier: ALL lists every bill number, and any other name
    ''' lists only that supplier's, with apostrophes doubled for the SQL literal.
    ''' </summary>
    Private Sub cboName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboName.SelectedIndexChanged
        If cboName.Text = "ALL" Then
            FillCombo(cboBillNo, "SELECT DISTINCT [BillNo] FROM PurchaseInformation", "PurchaseInformation", 1)
        Else
            FillCombo(cboBillNo, "SELECT DISTINCT [BillNo] FROM PurchaseInformation WHERE Name='" & cboName.Text.Replace("'", "''") & "'", "PurchaseInformation", 1)
        End If
    End Sub

End Class
