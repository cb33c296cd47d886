' Builds stock, sales and purchase reports from the ProductMaster, purchase and sales tables
' through the shared OLE DB connection con, and shows them in dgvReports. cmdView_Click is the
' entry point. In current-stock mode it groups stock by each checked attribute through
' ShowCurrent. Otherwise it turns the seven filter combos into an AND-joined WHERE clause that
' drives one of these reports: a size-wise layout in a temporary table, a zero-stock list, sales
' or purchase summaries with totals in the labels, a per-product opening-balance, purchase and
' sale table rebuilt by ItemTransaction, or fast-moving rankings. Dates from dtpFrom and dtpTo go
' into every query as MM/dd/yyyy inside # literals. OB is shared state: FindOB writes it and
' ItemTransaction reads it straight after.
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Office.Interop


Public Class frmReportStock
    ''' <summary>
    ''' Set to True by CNTRL_GotFocus and back to False by CNTRL_LostFocus, so it is True only while
    ''' one of the handled filter combos has focus.
    ''' </summary>
    Dim gotF As Boolean
    ''' <summary>
    ''' Holds the result of the latest FindOB call: quantity purchased minus quantity sold before
    ''' dtpFrom for one product. ItemTransaction reads it into the cOB value of the PurchaseSale row
    ''' it saves next.
    ''' </summary>
    Dim OB As Integer
    ''' <summary>
    ''' Picks the report from the radio buttons and check boxes. Under On Error Resume Next a
    ''' statement that raises an error is passed over and the next one runs, so a failing query or
    ''' command does not stop the remaining steps.
    ''' </summary>
    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        On Error Resume Next
        ' Every summary label starts hidden. Each report branch below shows only the labels it
        ' fills, so totals from an earlier report never stay on screen next to a different grid.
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
        ' Each checked attribute calls ShowCurrent in this fixed order. Each call that finds rows
        ' clears and rebuilds the grid, so only the last checked attribute in this order is left
        ' on screen. The Exit Sub also skips enabling the print buttons.
        If rbCurrent.Checked = True Then
            If chkMain.Checked = True Then ShowCurrent("MainCategory")
            If chkCategory.Checked = True Then ShowCurrent("Category")
            If chkBrand.Checked = True Then ShowCurrent("Brand")
            If chkDesc.Checked = True Then ShowCurrent("Description")
            If chkSize.Checked = True Then ShowCurrent("sSize")
            If chkStyle.Checked = True Then ShowCurrent("StyleCode")
            If chkColor.Checked = True Then ShowCurrent("Shade")
            Exit Sub
        Else
            ' Declared with upper bound 7, so it has eight elements. sp(7) is never assigned; the
            ' loop below visits it, but no branch handles ctr = 7, so it never adds a condition.
            Dim sp(7) As String

            Dim strArray() As String
            Dim ctr As Integer
            Dim strSQL, where_clause As String
            strSQL = ""
            where_clause = ""

            ctr = 0
            'set the strings for SQL statement
            If cboMainCat.Text = "ALL" And cboCategory.Text = "ALL" And cboBrand.Text = "ALL" And cboDescription.Text = "ALL" And cboStyleCode.Text = "ALL" And cboColor.Text = "ALL" And cboSize.Text = "ALL" Then
                sp(0) = "ALL"
                sp(1) = "ALL"
                sp(2) = "ALL"
                sp(3) = "ALL"
                sp(4) = "ALL"
                sp(5) = "ALL"
                sp(6) = "ALL"
            Else
                sp(0) = cboMainCat.Text
                sp(1) = cboCategory.Text
                sp(2) = cboBrand.Text
                sp(3) = cboDescription.Text
                sp(4) = cboStyleCode.Text
                sp(5) = cboColor.Text
                sp(6) = cboSize.Text
            End If
            ' Each filter that is not "ALL" adds one vbNullChar & "[Field] = 'value'" piece. The Split
            ' then gives an empty element 0, so the join starts at index 1. Mid$ from position 6 strips
            ' the leading " AND " (5 characters). For example, Brand=X and sSize=M gives "[Brand]
            ' = 'X' AND [sSize] = 'M'". With no filters set, where_clause stays "".
            For ctr = 0 To (sp.Count - 1)
                If Trim(sp(ctr)) <> "ALL" Then
                    ' SqlText doubles any single quote in the combo text so the value stays inside
                    ' its quoted literal. Field names are bracketed so reserved words such as
                    ' Description are accepted.
                    If ctr = 0 Then strSQL = strSQL & vbNullChar & "[MainCategory] = '" & SqlText(cboMainCat.Text) & "'"
                    If ctr = 1 Then strSQL = strSQL & vbNullChar & "[Category] = '" & SqlText(cboCategory.Text) & "'"
                    If ctr = 2 Then strSQL = strSQL & vbNullChar & "[Brand] = '" & SqlText(cboBrand.Text) & "'"
                    If ctr = 3 Then strSQL = strSQL & vbNullChar & "[Description] = '" & SqlText(cboDescription.Text) & "'"
                    If ctr = 4 Then strSQL = strSQL & vbNullChar & "[StyleCode] = '" & SqlText(cboStyleCode.Text) & "'"
                    If ctr = 5 Then strSQL = strSQL & vbNullChar & "[Shade] = '" & SqlText(cboColor.Text) & "'"
                    If ctr = 6 Then strSQL = strSQL & vbNullChar & "[sSize] = '" & SqlText(cboSize.Text) & "'"
                End If
            Next
            strArray = Split(strSQL, vbNullChar)
            'join the conditions with AND
            For Strtemp As Integer = 1 To UBound(strArray)
                where_clause = where_clause & " AND " & strArray(Strtemp)
            Next Strtemp
            'Remove the leading " AND " from the string
            where_clause = Mid$(where_clause, 6)
            ' Size-wise layout. It creates tmpSizewise, writes one row per StyleCode, Shade and
            ' Description, puts each product's quantity into a column named after its size, shows
            ' the table, and then drops it. The steps must run in this order: the table before the
            ' inserts, the size columns before the UPDATE that writes to them, and the grid fill
            ' before the DROP.
            If rbSizewise.Checked Then
                Dim cmdTMP As New OleDbCommand("CREATE TABLE tmpSizewise (Pattern Text(255),Color Text(255),Cup Text(10))", con)
                cmdTMP.ExecuteNonQuery()
                ' Sorting by sSize means the size columns are met, and handed to DoesFieldExist,
                ' in ascending size order.
                Dim daTMP As New OleDbDataAdapter("SELECT StyleCode,Shade,Description,sSize FROM ProductMaster WHERE " & where_clause & " ORDER BY sSize", con)
                Dim dsTMP As New DataSet
                daTMP.Fill(dsTMP)
                If dsTMP.Tables(0).Rows.Count = 0 Then Exit Sub
                Dim sz As String = ""
                For I = 0 To dsTMP.Tables(0).Rows.Count - 1
                    Console.WriteLine(dsTMP.Tables(0).Rows(I).Item("sSize").ToString)
                    ' The COUNT check stops duplicate rows. For example, two products with the
                    ' same style, shade and description in sizes 32B and 34B share one row and
                    ' differ only in their size column.
                    If GetColumnData("COUNT(*)", "tmpSizewise", "Pattern='" & SqlText(dsTMP.Tables(0).Rows(I).Item("StyleCode").ToString) & "' AND Color='" & SqlText(dsTMP.Tables(0).Rows(I).Item("Shade").ToString) & "' AND Cup='" & SqlText(dsTMP.Tables(0).Rows(I).Item("Description").ToString) & "'") = 0 Then
                        ' The column list and the tilde-joined values must stay in the same order:
                        ' StyleCode goes to Pattern, Shade to Color and Description to Cup.
                        SaveDetails("tmpSizewise", "wPattern,wColor,wCup", dsTMP.Tables(0).Rows(I).Item("StyleCode").ToString & "~" & dsTMP.Tables(0).Rows(I).Item("Shade").ToString & "~" & dsTMP.Tables(0).Rows(I).Item("Description").ToString)
                    End If
                    ' The size column name is the first two characters of sSize, or the whole
                    ' value if it is shorter. For example, "34B" gives "34" and "M" gives "M".
                    ' Sizes that share their first two characters therefore share one column.
                    If dsTMP.Tables(0).Rows(I).Item("sSize").ToString.Length < 2 Then
                        sz = dsTMP.Tables(0).Rows(I).Item("sSize").ToString
                    Else
                        sz = dsTMP.Tables(0).Rows(I).Item("sSize").ToString.Substring(0, 2)
                    End If
                    DoesFieldExist("tmpSizewise", "w" & sz)
                Next
                ' Blocks the UI thread for two seconds before the quantities are read.
                Threading.Thread.Sleep(2000)
                ' Second read of the same filter, now with Quantity. Row order does not matter
                ' here because each UPDATE finds its target by the three key columns.
                Dim da As New OleDbDataAdapter("SELECT StyleCode,Shade,Description,sSize,Quantity FROM ProductMaster WHERE " & where_clause, con)
                Dim ds As New DataSet
                da.Fill(ds)
                If ds.Tables(0).Rows.Count = 0 Then Exit Sub
                For I = 0 To ds.Tables(0).Rows.Count - 1
                    Dim cmd As New OleDbCommand
                    If ds.Tables(0).Rows(I).Item("sSize").ToString.Length < 2 Then
                        sz = ds.Tables(0).Rows(I).Item("sSize").ToString
                    Else
                        sz = ds.Tables(0).Rows(I).Item("sSize").ToString.Substring(0, 2)
                    End If
                    ' The column name cannot be a parameter, so sz is joined into the SQL text,
                    ' while the values are passed as parameters. OleDb binds parameters by
                    ' position, not by name, so the AddWithValue calls below must follow the order
                    ' in which the placeholders appear in this text.
                    cmd.CommandText = "UPDATE tmpSizewise SET " & sz & "=@Quantity WHERE Pattern=@Pattern AND Color=@Color AND Cup=@Cup"
                    cmd.Parameters.Clear()
                    ' A quantity of zero or less is stored as an empty string, so that cell shows
                    ' blank. When two sizes map to the same column, the row read later overwrites
                    ' the earlier one.
                    cmd.Parameters.AddWithValue("@Quantity", IIf(Val(ds.Tables(0).Rows(I).Item("Quantity").ToString) <= 0, "", ds.Tables(0).Rows(I).Item("Quantity").ToString))
                    cmd.Parameters.AddWithValue("@Pattern", ds.Tables(0).Rows(I).Item("StyleCode").ToString)
                    cmd.Parameters.AddWithValue("@Color", ds.Tables(0).Rows(I).Item("Shade").ToString)
                    cmd.Parameters.AddWithValue("@Cup", ds.Tables(0).Rows(I).Item("Description").ToString)
                    cmd.Connection = con
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                Next
                ' ShowOnGrid copies the rows into an in-memory DataSet, so the grid keeps its data
                ' after the DROP below.
                ShowOnGrid("SELECT * FROM tmpSizewise")
                Threading.Thread.Sleep(2000)
                Dim cmdTMPDrop As New OleDbCommand("DROP TABLE tmpSizewise", con)
                cmdTMPDrop.ExecuteNonQuery()
            Else
                ' The zero-stock report puts the filter after a fixed condition. For example,
                ' Brand X gives "WHERE Quantity<=0 AND [Brand] = 'X'". When no filter is set, the
                ' AND is left out.
                If rbQty0.Checked Then
                    If where_clause <> "" Then where_clause = " AND " & where_clause
                    ShowOnGrid("SELECT ProductID,Barcode, (MainCategory +' '+ Category +' '+ Brand +' '+ [Description] +' '+ sSize +' '+ StyleCode) AS Product,Quantity FROM ProductMaster WHERE Quantity<=0" & where_clause)
                End If

                ' Sales for the inclusive From–To range, limited to the product IDs that
                ' FindProductIDs returns for the combos. Rows are grouped by ProductID, MRP and
                ' ShopSale, so a product sold at two prices appears twice. AmountAfterDiscount
                ' subtracts each line's discount: Amount 200 at 10% gives 180.
                If rbSale.Checked = True Then
                    ShowOnGrid("SELECT DISTINCT ProductID,(SELECT Category +' '+ Brand +' '+ [StyleCode] +' '+ sSize +' '+ Description +' '+ Shade FROM ProductMaster WHERE ProductID=SalesDetail.ProductID) AS Particulars,SUM(Quantity) AS TotalQuantity,MRP,ShopSale,SUM(Amount) AS Amount,SUM(AMOUNT-(AMOUNT*(DiscountPercent/100))) AS AmountAfterDiscount,(SELECT Quantity FROM ProductMaster WHERE ProductID=SalesDetail.ProductID) AS BalanceQty FROM SalesDetail,SalesInformation WHERE SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND ProductID IN (" & FindProductIDs(cboMainCat.Text, cboCategory.Text, cboBrand.Text, cboDescription.Text, cboSize.Text, cboStyleCode.Text, cboColor.Text) & ") GROUP BY ProductID,MRP,ShopSale")
                    ' The totals are Integers. Each running sum is a Double from Val that is
                    ' converted back to Integer on assignment, so it is rounded at every step. For
                    ' example, 10.4 plus 10.4 gives 10, and then 20.4 gives 20.
                    Dim TqtySale As Integer = 0, TMrpSale As Integer = 0, TShopSale As Integer = 0, TAmountSale As Integer = 0
                    ' Columns are found by header text. The grid takes these from the query's
                    ' column aliases, so renaming an alias in the SQL means changing the name
                    ' tested here too.
                    For row = 0 To dgvReports.RowCount - 1

                        For col = 0 To dgvReports.ColumnCount - 1
                            If dgvReports.Columns(col).HeaderText = "TotalQuantity" Then
                                TqtySale = TqtySale + Val(dgvReports.Item(col, row).Value)
                            ElseIf dgvReports.Columns(col).HeaderText = "MRP" Then
                                TMrpSale = TMrpSale + Val(dgvReports.Item(col, row).Value)
                            ElseIf dgvReports.Columns(col).HeaderText = "ShopSale" Then
                                TShopSale = TShopSale + Val(dgvReports.Item(col, row).Value)
                            ElseIf dgvReports.Columns(col).HeaderText = "Amount" Then
                                TAmountSale = TAmountSale + Val(dgvReports.Item(col, row).Value)
                            End If
                        Next
                    Next
                    lbl1.Text = "Total Quantity"
                    lbl2.Text = "Total Mrp"
                    lbl3.Text = "Total ShopSale"
                    lbl4.Text = "Total Amount"
                    lblV1.Text = TqtySale
                    lblV2.Text = TMrpSale
                    lblV3.Text = TShopSale
                    lblV4.Text = TAmountSale
                    lbl1.Visible = True
                    lbl2.Visible = True
                    lbl3.Visible = True
                    lbl4.Visible = True
                    lblV1.Visible = True
                    lblV2.Visible = True
                    lblV3.Visible = True
                    lblV4.Visible = True
                ElseIf rbPurchase.Checked = True Then
                    ' Purchases have only an upper date bound: everything bought up to the From
                    ' date counts. tQuantity is the product's current ProductMaster quantity, and
                    ' TotalAmount multiplies it by PurRate. Because rows are grouped by PurRate, a
                    ' product bought at two rates gives two rows, each carrying the same current
                    ' quantity.
                    ShowOnGrid("SELECT DISTINCT ProductID,(SELECT MainCategory +' '+ Category +' '+ Brand +' '+ [Description] +' '+ sSize +' '+ StyleCode FROM ProductMaster WHERE ProductID=PurchaseDetail.ProductID) AS Particulars,(SELECT Quantity  FROM ProductMaster WHERE ProductID=PurchaseDetail.ProductID) AS tQuantity,(tQuantity*PurRate) AS TotalAmount FROM PurchaseDetail,PurchaseInformation WHERE PurchaseDetail.Transaction=PurchaseInformation.Transaction AND Date <= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND ProductID IN (" & FindProductIDs(cboMainCat.Text, cboCategory.Text, cboBrand.Text, cboDescription.Text, cboSize.Text, cboStyleCode.Text, cboColor.Text) & ") GROUP BY ProductID,PurRate")
                    lbl1.Text = "Total Quantity"
                    lbl2.Text = "Total Amount"
                    Dim TqtyPur As Integer = 0, TAmountPur As Integer = 0
                    For row = 0 To dgvReports.RowCount - 1

                        For col = 0 To dgvReports.ColumnCount - 1
                            If dgvReports.Columns(col).HeaderText = "tQuantity" Then
                                TqtyPur = TqtyPur + Val(dgvReports.Item(col, row).Value)
                            ElseIf dgvReports.Columns(col).HeaderText = "TotalAmount" Then
                                TAmountPur = TAmountPur + Val(dgvReports.Item(col, row).Value)
                            End If
                        Next
                    Next
                    lblV1.Text = TqtyPur
                    lblV2.Text = TAmountPur
                    lbl1.Visible = True
                    lbl2.Visible = True
                    lblV1.Visible = True
                    lblV2.Visible = True

                ElseIf rbBoth.Checked = True Then
                    ' ItemTransaction must run first, because the grid query reads the
                    ' PurchaseSale rows it writes for the current filter and date range.
                    ItemTransaction()
                    ShowOnGrid("SELECT MainCategory +' '+ Category +' '+ Brand +' '+ [Description] +' '+ sSize +' '+ StyleCode AS Particulars,Barcode,OB AS OpeningBalance,PurQty,PurAmt,SaleQty,SaleAmt FROM PurchaseSale,ProductMaster WHERE PurchaseSale.ProductID=ProductMaster.ProductID")
                ElseIf rbFastMoving.Checked = True Then
                    ' Fast-moving ranking uses only the first checked attribute in this order:
                    ' main category, category, brand, shade, description, size, style. It ignores
                    ' the filter combos and sorts groups by quantity sold in the range, highest
                    ' first.
                    If chkMain.Checked = True Then
                        ShowOnGrid("SELECT MainCategory,SUM(SalesDetail.Quantity) FROM ProductMaster,SalesDetail,SalesInformation WHERE ProductMaster.ProductID = SalesDetail.ProductID AND SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) Group By MainCategory Order By SUM(SalesDetail.Quantity) Desc")
                    ElseIf chkCategory.Checked = True Then
                        ShowOnGrid("SELECT Category,SUM(SalesDetail.Quantity) FROM ProductMaster,SalesDetail,SalesInformation WHERE ProductMaster.ProductID = SalesDetail.ProductID AND SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) Group By Category Order By SUM(SalesDetail.Quantity) Desc")
                    ElseIf chkBrand.Checked = True Then
                        ShowOnGrid("SELECT Brand,SUM(SalesDetail.Quantity) FROM ProductMaster,SalesDetail,SalesInformation WHERE ProductMaster.ProductID = SalesDetail.ProductID AND SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) Group By Brand Order By SUM(SalesDetail.Quantity) Desc")
                    ElseIf chkColor.Checked = True Then
                        ShowOnGrid("SELECT Shade,SUM(SalesDetail.Quantity) FROM ProductMaster,SalesDetail,SalesInformation WHERE ProductMaster.ProductID = SalesDetail.ProductID AND SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) Group By Shade Order By SUM(SalesDetail.Quantity) Desc")
                    ElseIf chkDesc.Checked = True Then
                        ShowOnGrid("SELECT [Description],SUM(SalesDetail.Quantity) FROM ProductMaster,SalesDetail,SalesInformation WHERE ProductMaster.ProductID = SalesDetail.ProductID AND SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) Group By [Description] Order By SUM(SalesDetail.Quantity) Desc")
                    ElseIf chkSize.Checked = True Then
                        ShowOnGrid("SELECT [sSize],SUM(SalesDetail.Quantity) FROM ProductMaster,SalesDetail,SalesInformation WHERE ProductMaster.ProductID = SalesDetail.ProductID AND SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) Group By [sSize] Order By SUM(SalesDetail.Quantity) Desc")
                    ElseIf chkStyle.Checked = True Then
                        ShowOnGrid("SELECT [StyleCode],SUM(SalesDetail.Quantity) FROM ProductMaster,SalesDetail,SalesInformation WHERE ProductMaster.ProductID = SalesDetail.ProductID AND SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) Group By [StyleCode] Order By SUM(SalesDetail.Quantity) Desc")
                    End If
                End If
                ' Printing is enabled after any filtered report except the size-wise one. Those
                ' reports return earlier or never reach this line.
                btnPrintReciept.Enabled = True
                btnPrint.Enabled = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' For each product that matches the filters, this writes one PurchaseSale row. The row holds
    ''' the product's opening balance and its purchase figures, and the product's sales figures are
    ''' then written to it. GetColumnDataMulti returns the selected columns joined by "~", and only
    ''' elements 0 to 4 of each split are used.
    ''' </summary>
    Public Sub ItemTransaction()
        DeleteDetails("PurchaseSale", "")
        Dim daSale As New OleDbDataAdapter(FindProductIDQuery, con)
        Dim dsSale As New DataSet
        daSale.Fill(dsSale)
        If dsSale.Tables(0).Rows.Count = 0 Then Exit Sub
        For row = 0 To dsSale.Tables(0).Rows.Count - 1
            Dim pID As String = dsSale.Tables(0).Rows(row).Item(0).ToString
            ' Must run before SaveDetails, because it sets the shared OB field that the value
            ' string below reads.
            FindOB(pID)
            Dim ArrTmp() As String = GetColumnDataMulti("Date,PurchaseInformation.BillNo,PurchaseInformation.Name,SUM(Quantity) AS PurQty,SUM(Amount) AS PurAmt", "PurchaseDetail,PurchaseInformation", "PurchaseDetail.Transaction=PurchaseInformation.Transaction AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND ProductID='" & SqlText(pID) & "' GROUP By PurchaseInformation.Date,PurchaseInformation.BillNo,PurchaseInformation.Name").Split("~")

            ' A result with no "~" splits into one element, so UBound is 0 and no row is saved.
            ' For example, an empty result gives one element.
            If UBound(ArrTmp) <> 0 Then SaveDetails("PurchaseSale", "dDate,wBillNo,wName,cPurQty,cPurAmt,wProductID,cOB", ArrTmp(0) & "~" & ArrTmp(1) & "~" & ArrTmp(2) & "~" & ArrTmp(3) & "~" & ArrTmp(4) & "~" & pID & "~" & OB)
            Dim ArrTmp1() As String = GetColumnDataMulti("Date,SalesInformation.InvoiceNo,SalesInformation.Name,SUM(Quantity) AS SaleQty,SUM(Amount) AS SaleAmt", "SalesDetail,SalesInformation", "SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND ProductID='" & SqlText(pID) & "' GROUP By SalesInformation.Date,SalesInformation.InvoiceNo,SalesInformation.Name").Split("~")
            ' Sales values are written to the PurchaseSale row whose ProductID matches this
            ' product.
            If UBound(ArrTmp1) <> 0 Then UpdateDetails("PurchaseSale", "dDate,wInvoiceNo,wCustName,cSaleQty,cSaleAmt", ArrTmp1(0) & "~" & ArrTmp1(1) & "~" & ArrTmp1(2) & "~" & ArrTmp1(3) & "~" & ArrTmp1(4), "ProductID='" & SqlText(pID) & "'")
        Next
    End Sub
    ''' <summary>
    ''' Computes the opening balance as the purchased quantity minus the sold quantity, both
    ''' strictly before dtpFrom. Sales on the From date itself therefore count in the period, not in
    ''' the balance. Example: 50 bought and 20 sold earlier gives OB = 30.
    ''' </summary>
    Private Sub FindOB(ByVal ProductID As String)
        ' Reset first, so a product with no earlier movements does not inherit the previous
        ' product's value.
        OB = 0
        OB = Val(GetColumnData("SUM(Quantity)", "PurchaseDetail,PurchaseInformation", "PurchaseDetail.Transaction=PurchaseInformation.Transaction AND Date < CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND ProductID='" & SqlText(ProductID) & "'"))
        OB = OB - Val(GetColumnData("SUM(Quantity)", "SalesDetail,SalesInformation", "SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date < CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND ProductID='" & SqlText(ProductID) & "'"))
    End Sub
    ''' <summary>
    ''' Runs strSQL into a fresh DataSet and binds its first table to the grid as read-only. The row
    ''' count is written to the main window's status label. On any exception the message is shown
    ''' and the grid keeps its previous contents.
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
    ''' Narrows the later filter combos to the values that fit the earlier ones. Conditions come
    ''' from combos 0 to Index, in this order: main category, category, description, brand, size,
    ''' style code, shade. Each combo after Index gets a DISTINCT query for its column. This order
    ''' differs from the one cmdView_Click uses.
    ''' </summary>
    Private Sub FilterData(ByVal Index As Integer)
        Dim str As String
        Dim strArray() As String
        Dim ctr As Integer
        Dim strSQL, where_clause As String
        strSQL = ""
        where_clause = ""
        Dim col(6) As String
        Dim field(6) As String


        col(0) = cboMainCat.Text
        col(1) = cboCategory.Text
        col(2) = cboDescription.Text
        col(3) = cboBrand.Text
        col(4) = cboSize.Text
        col(5) = cboStyleCode.Text
        col(6) = cboColor.Text

        field(0) = "MainCategory"
        field(1) = "Category"
        field(2) = "Description"
        field(3) = "Brand"
        field(4) = "sSize"
        field(5) = "StyleCode"
        field(6) = "Shade"

        ' Three cases. If the chosen combo has a value, only later combos are narrowed. If it is
        ' "ALL" and the main category is also "ALL", later combos get unfiltered lists. If it is
        ' "ALL" but the main category is set, nothing changes.
        If col(Index) <> "ALL" Then
            ctr = 0
            'set the strings for SQL statement
            For ctr = 0 To Index
                If col(ctr) <> "ALL" Then
                    If ctr = 0 Then strSQL = strSQL & vbNullChar & "MainCategory = '" & SqlText(col(ctr)) & "'"
                    If ctr = 1 Then strSQL = strSQL & vbNullChar & "Category = '" & SqlText(col(ctr)) & "'"
                    ' Trims the stored description before comparing, so trailing spaces in the
                    ' table do not stop a match.
                    If ctr = 2 Then strSQL = strSQL & vbNullChar & "Trim(Description) = '" & SqlText(col(ctr)) & "'"
                    If ctr = 3 Then strSQL = strSQL & vbNullChar & "Brand = '" & SqlText(col(ctr)) & "'"
                    If ctr = 4 Then strSQL = strSQL & vbNullChar & "[sSize] = '" & SqlText(col(ctr)) & "'"
                    If ctr = 5 Then strSQL = strSQL & vbNullChar & "Stylecode = '" & SqlText(col(ctr)) & "'"
                    If ctr = 6 Then strSQL = strSQL & vbNullChar & "[Shade] = '" & SqlText(col(ctr)) & "'"
                End If
            Next
            strArray = Split(strSQL, vbNullChar)
            'join the conditions with AND
            For Strtemp As Integer = 1 To UBound(strArray)
                where_clause = where_clause & " AND " & strArray(Strtemp)
            Next Strtemp
            'Remove the leading " AND " from the string
            where_clause = Mid$(where_clause, 6)

            Dim selectstatement As String
            ' Starts after Index, so only downstream combos are touched. For Index 6 the loop body
            ' never runs.
            For item = Index + 1 To col.Count - 1
                If item = 0 Then str = "MainCategory"
                If item = 1 Then str = "Category"
                If item = 2 Then str = "Description"
                If item = 3 Then str = "Brand"
                If item = 4 Then str = "[sSize]"
                If item = 5 Then str = "StyleCode"
                If item = 6 Then str = "[Shade]"

                ' Example: Index 0 with main category X gives "Select Distinct Category From
                ' ProductMaster Where MainCategory = 'X'" on the first pass.
                selectstatement = "Select Distinct " & str & " From ProductMaster Where " & where_clause
                field(item) = "ALL"
                If field(item) = "MainCategory" Then
                    FillCombo(cboMainCat, selectstatement, str, 1)
                End If

                If field(item) = "Category" Then
                    FillCombo(cboCategory, selectstatement, str, 1)
                End If
                If field(item) = "Description" Then
                    FillCombo(cboDescription, selectstatement, str, 1)
                End If
                If field(item) = "Brand" Then
                    FillCombo(cboBrand, selectstatement, str, 1)
                End If
                If field(item) = "sSize" Then
                    FillCombo(cboSize, selectstatement, str, 1)
                End If
                If field(item) = "Stylecode" Then
                    FillCombo(cboStyleCode, selectstatement, str, 1)
                End If
                If field(item) = "Shade" Then
                    FillCombo(cboColor, selectstatement, str, 1)
                End If

            Next
        ElseIf col(0) = "ALL" Then
            Dim selectstatement As String
            For item = Index + 1 To col.Count - 1
                If item = 1 Then str = "Category"
                If item = 2 Then str = "Description"
                If item = 3 Then str = "Brand"
                If item = 4 Then str = "[sSize]"
                If item = 5 Then str = "StyleCode"
                If item = 6 Then str = "[Shade]"

                ' No WHERE clause here, so every distinct value of the column is offered.
                selectstatement = "Select Distinct " & str & " From ProductMaster"

                If field(item) = "Category" Then
                    FillCombo(cboCategory, selectstatement, str, 1)
                End If
                If field(item) = "Description" Then
                    FillCombo(cboDescription, selectstatement, str, 1)
                End If
                If field(item) = "Brand" Then
                    FillCombo(cboBrand, selectstatement, str, 1)
                End If
                If field(item) = "sSize" Then
                    FillCombo(cboSize, selectstatement, str, 1)
                End If
                If field(item) = "StyleCode" Then
                    FillCombo(cboStyleCode, selectstatement, str, 1)
                End If
                If field(item) = "Shade" Then
                    FillCombo(cboColor, selectstatement, str, 1)
                End If

            Next
        End If
    End Sub
    ''' <summary>
    ''' cboBrand is not among the handled controls, so focusing it does not change gotF or call
    ''' BackColorG.
    ''' </summary>
    Private Sub CNTRL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMainCat.GotFocus, _
   cboCategory.GotFocus, _
   cboDescription.GotFocus, _
   cboSize.GotFocus, _
   cboStyleCode.GotFocus, _
   cboColor.GotFocus
        gotF = True
        BackColorG(sender)
    End Sub
    Private Sub CNTRL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMainCat.LostFocus, _
   cboCategory.LostFocus, _
   cboDescription.LostFocus, _
   cboSize.LostFocus, _
   cboStyleCode.LostFocus, _
   cboColor.LostFocus
        BackColorL(sender)
        gotF = False
    End Sub
    ''' <summary>
    ''' Fills each filter combo with the distinct values of its column, then sets every combo to
    ''' "ALL". The filter-building code treats "ALL" as no condition for that field.
    ''' </summary>
    Private Sub frmReportStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCombo(cboMainCat, "SELECT DISTINCT MainCategory FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboCategory, "SELECT DISTINCT Category FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboBrand, "SELECT DISTINCT Brand FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboDescription, "SELECT DISTINCT Description FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboStyleCode, "SELECT DISTINCT StyleCode FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboColor, "SELECT DISTINCT Shade FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboSize, "SELECT DISTINCT sSize FROM ProductMaster", "ProductMaster", 1)
        cboMainCat.Text = "ALL"
        cboCategory.Text = "ALL"
        cboBrand.Text = "ALL"
        cboDescription.Text = "ALL"
        cboStyleCode.Text = "ALL"
        cboColor.Text = "ALL"
        cboSize.Text = "ALL"

        ' The range opens on the 1st of the current month.
        dtpFrom.Value = New Date(Date.Today.Year, Date.Today.Month, 1)
        dtpTo.Value = Date.Today
        ' Users whose TStock value is 1 get a date range fixed to today. The date panel is hidden
        ' and chkToday is checked and locked, so they cannot widen the range.
        If GetColumnData("TStock", "Users", "[UserName]='" & SqlText(strUName) & "'") = 1 Then
            pnlDate.Visible = False
            dtpFrom.Value = Today.Date
            dtpTo.Value = Today.Date
            chkToday.Checked = True
            chkToday.Enabled = False
        End If
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        ' Resets the colour of the main window's report-stock label after the form closes.
        mdiMain.lblReportStock.ForeColor = Color.White
    End Sub
    ''' <summary>
    ''' Returns the product-ID query for the current combos. With no filters it returns all products
    ''' ordered by ID; otherwise it returns the filtered IDs with no ORDER BY. Example: category X
    ''' and shade Y give "SELECT ProductID FROM ProductMaster WHERE Category = 'X' AND [Shade] =
    ''' 'Y'".
    ''' </summary>
    Private Function FindProductIDQuery() As String
        Dim col(6) As String

        Dim str1(6) As String
        Dim strArray() As String
        Dim ctr As Integer
        Dim strSQL, where_clause As String
        strSQL = ""
        where_clause = ""

        col(0) = cboMainCat.Text
        col(1) = cboCategory.Text
        col(2) = cboDescription.Text
        col(3) = cboBrand.Text
        col(4) = cboSize.Text
        col(5) = cboStyleCode.Text
        col(6) = cboColor.Text

        str1(0) = "MainCategory"
        str1(1) = "Category"
        str1(2) = "Description"
        str1(3) = "Brand"
        str1(4) = "sSize"
        str1(5) = "StyleCode"
        str1(6) = "Shade"

        ctr = 0
        'set the strings for SQL statement
        Do Until ctr > 6
            If col(ctr) <> "ALL" Then
                If ctr = 0 Then strSQL = strSQL & vbNullChar & "MainCategory = '" & SqlText(col(ctr)) & "'"
                If ctr = 1 Then strSQL = strSQL & vbNullChar & "Category = '" & SqlText(col(ctr)) & "'"
                If ctr = 2 Then strSQL = strSQL & vbNullChar & "Description = '" & SqlText(col(ctr)) & "'"
                If ctr = 3 Then strSQL = strSQL & vbNullChar & "Brand = '" & SqlText(col(ctr)) & "'"
                If ctr = 4 Then strSQL = strSQL & vbNullChar & "[sSize] = '" & SqlText(col(ctr)) & "'"
                If ctr = 5 Then strSQL = strSQL & vbNullChar & "Stylecode = '" & SqlText(col(ctr)) & "'"
                If ctr = 6 Then strSQL = strSQL & vbNullChar & "[Shade] = '" & SqlText(col(ctr)) & "'"
            End If
            ctr = ctr + 1
        Loop
        strArray = Split(strSQL, vbNullChar)
        'join the conditions with AND
        For Strtemp As Integer = 1 To UBound(strArray)
            where_clause = where_clause & " AND " & strArray(Strtemp)
        Next Strtemp
        'Remove the leading " AND " from the string
        where_clause = Mid$(where_clause, 6)

        If where_clause = "" Then
            FindProductIDQuery = "SELECT ProductID FROM ProductMaster ORDER BY ProductID"
        Else
            FindProductIDQuery = "SELECT ProductID FROM ProductMaster WHERE " & where_clause
        End If
    End Function
    ''' <summary>
    ''' Groups every ProductMaster row by the given column, summing Quantity into column 1 and
    ''' each product's Quantity times its purchase rate into column 2. FindInGrid checks for an existing group row before a new
    ''' one is added.
    ''' </summary>
    Private Sub ShowCurrent(ByVal str As String)
        ' Reads every product with no filter. Column 1 is Quantity and column 0 is ProductID,
        ' which the price lookup below uses.
        Dim daTmp As New OleDbDataAdapter("SELECT ProductID,Quantity," & str & " FROM ProductMaster", con)
        Dim dsTmp As New DataSet
        daTmp.Fill(dsTmp)
        ' With no products the grid is left exactly as it was.
        If dsTmp.Tables(0).Rows.Count = 0 Then Exit Sub
        ' The DataSource must be cleared first. A data-bound DataGridView throws when its rows are
        ' cleared or its ColumnCount is set.
        dgvReports.DataSource = Nothing
        dgvReports.Rows.Clear()
        dgvReports.ColumnCount = 3
        ' The grid starts with one empty row, and each new group adds another, so there is always
        ' a blank last row. nRow indexes the next free row. For values A, B, A: A fills row 0, B
        ' fills row 1, and the second A is found at row 0 and added to it.
        dgvReports.RowCount = 1
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        ' One step per product row read.
        mdiMain.PBLoad.Maximum = dsTmp.Tables(0).Rows.Count
        Dim nRow, fRow As Integer
        nRow = 0
        For row = 0 To dsTmp.Tables(0).Rows.Count - 1
            Dim id As String = dsTmp.Tables(0).Rows(row).Item(str).ToString
            fRow = FindInGrid(id)
            If fRow = -1 Then
                dgvReports.RowCount = dgvReports.RowCount + 1
                dgvReports.Rows(nRow).Cells(0).Value = dsTmp.Tables(0).Rows(row).Item(str).ToString
                dgvReports.Rows(nRow).Cells(1).Value = Val(dgvReports.Rows(nRow).Cells(1).Value) + Val(dsTmp.Tables(0).Rows(row).Item(1).ToString)
                ' Column 2 adds quantity times the product's PurRate from ProductPriceList, looked
                ' up with one query per product. Example: quantity 4 at rate 150 adds 600.
                dgvReports.Rows(nRow).Cells(2).Value = Val(dgvReports.Rows(nRow).Cells(2).Value) + Val(dsTmp.Tables(0).Rows(row).Item(1).ToString) * Val(GetColumnData("PurRate", "ProductPriceList", "ProductID='" & SqlText(dsTmp.Tables(0).Rows(row).Item(0).ToString) & "'"))
                nRow = nRow + 1
            Else
                dgvReports.Rows(fRow).Cells(1).Value = Val(dgvReports.Rows(fRow).Cells(1).Value) + Val(dsTmp.Tables(0).Rows(row).Item(1).ToString)
                dgvReports.Rows(fRow).Cells(2).Value = Val(dgvReports.Rows(fRow).Cells(2).Value) + Val(dsTmp.Tables(0).Rows(row).Item(1).ToString) * Val(GetColumnData("PurRate", "ProductPriceList", "ProductID='" & SqlText(dsTmp.Tables(0).Rows(row).Item(0).ToString) & "'"))
            End If
            mdiMain.PBLoad.PerformStep()
        Next
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub
    ''' <summary>
    ''' Linear search of column 0 for str. Returns the first matching row index, or -1 if none
    ''' matches. ShowCurrent calls it once per product, so its cost grows with products times
    ''' groups.
    ''' </summary>
    Private Function FindInGrid(ByVal str As String) As Integer
        Dim fRowPos As Integer = -1
        For rw = 0 To dgvReports.Rows.Count - 1
            If dgvReports.Rows(rw).Cells(0).Value = str Then
                fRowPos = rw
                Exit For
            End If
        Next
        Return fRowPos
    End Function
    ''' <summary>
    ''' Transposes a table. The pivot column's name heads the first new column, and each row's pivot
    ''' value becomes a further column name. Every other column becomes one row. Example: columns
    ''' Size and Qty with rows (S,5) and (M,7) give columns Size, S, M and one row Qty, 5, 7.
    ''' Duplicate pivot values would give duplicate column names, which Columns.Add rejects.
    ''' </summary>
    Private Function PivotTable(ByVal oldTable As DataTable, Optional ByVal pivotColumnOrdinal As Integer = 0) As DataTable

        Dim newTable As New DataTable()
        newTable.Columns.Add(oldTable.Columns(pivotColumnOrdinal).ColumnName)
        For Each dataRow In oldTable.Rows
            newTable.Columns.Add(dataRow(pivotColumnOrdinal))
        Next
        Dim newDataRow As DataRow

        For I As Integer = 0 To oldTable.Columns.Count - 1
            If I = pivotColumnOrdinal Then
                Continue For
            End If
            newDataRow = newTable.NewRow()

            newDataRow(0) = oldTable.Columns(I).ColumnName
            For II As Integer = 0 To oldTable.Rows.Count - 1
                newDataRow(II + 1) = oldTable.Rows(II)(I)
            Next
            newTable.Rows.Add(newDataRow)
        Next
        Return newTable
    End Function
    ''' <summary>
    ''' Starts Excel through late binding and writes all ProductMaster rows to the first sheet under
    ''' a header row. It then builds a pivot table on a new sheet from that data and shows Excel
    ''' only when everything is finished.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Dim myExcel As Microsoft.Office.Interop.Excel.Application
        Dim myWB As Microsoft.Office.Interop.Excel.Workbook
        Dim myCS As Microsoft.Office.Interop.Excel.Worksheet
        Dim myRangE1 As String

        Dim sql = "SELECT * FROM ProductMaster"

        'start Excel and add a workbook with a data sheet
        myExcel = CreateObject("Excel.Application")
        myWB = myExcel.Workbooks.Add
        myCS = myWB.Worksheets(1)
        'keep Excel hidden while the data is written
        myExcel.Visible = False

        'read the products and write them row by row to the worksheet
        Dim cmd As OleDb.OleDbCommand = Nothing
        Dim SQLReader As OleDb.OleDbDataReader = Nothing
        Try
            cmd = New OleDb.OleDbCommand(sql, con)
            SQLReader = cmd.ExecuteReader

            'Set the column / Header text
            myCS.Cells(1, 1).value = "ProductID"
            myCS.Cells(1, 2).value = "Category"
            myCS.Cells(1, 3).value = "Brand"
            myCS.Cells(1, 4).value = "Description"
            myCS.Cells(1, 5).value = "Stylecode"
            myCS.Cells(1, 6).value = "sSize"
            myCS.Cells(1, 7).value = "Quantity"

            Dim X As Integer
            X = 2 'used since the first row is the header at 1.

            While SQLReader.Read
                myCS.Cells(X, 1).value = SQLReader.Item("ProductID")
                myCS.Cells(X, 2).value = SQLReader.Item("Category")
                myCS.Cells(X, 3).value = SQLReader.Item("Brand")
                myCS.Cells(X, 4).value = SQLReader.Item("Description")
                myCS.Cells(X, 5).value = SQLReader.Item("Stylecode")
                myCS.Cells(X, 6).value = SQLReader.Item("sSize")
                myCS.Cells(X, 7).value = SQLReader.Item("Quantity")
                X = X + 1

            End While

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            'always close the reader and command after the loop has finished.
            SQLReader.Close()
            cmd.Dispose()
        End Try

        'set the columns to AutoFit so they display all the data after it has
        'been written.
        myCS.Cells.EntireColumn.AutoFit()

        Dim strRange As String
        Dim oRange As Microsoft.Office.Interop.Excel.Range
        'find the last used cell of the data sheet
        oRange = myCS.Cells.SpecialCells(Microsoft.Office.Interop.Excel.XlCellType.xlCellTypeLastCell)
        strRange = oRange.Address

        'set a range that is simply the extent of the used cells in the worksheet.
        myRangE1 = "A1:" + strRange

        'Add a new named sheet for the pivot table
        myExcel.Sheets.Add().name = "WELVANIX Pivot Table"

        'build the pivot table on the new sheet from the data range
        myWB.ActiveSheet.PivotTableWizard(Excel.XlPivotTableSourceType.xlDatabase, myCS.Range(myRangE1))

        'place the fields on the pivot table
        myWB.ActiveSheet.PivotTables(1).PivotFields("ProductID").Orientation = Excel.XlPivotFieldOrientation.xlPageField
        myWB.ActiveSheet.PivotTables(1).PivotFields("Category").Orientation = Excel.XlPivotFieldOrientation.xlPageField
        myWB.ActiveSheet.PivotTables(1).PivotFields("Brand").Orientation = Excel.XlPivotFieldOrientation.xlPageField
        myWB.ActiveSheet.PivotTables(1).PivotFields("Description").Orientation = Excel.XlPivotFieldOrientation.xlRowField
        myWB.ActiveSheet.PivotTables(1).PivotFields("Stylecode").Orientation = Excel.XlPivotFieldOrientation.xlColumnField
        myWB.ActiveSheet.PivotTables(1).PivotFields("sSize").Orientation = Excel.XlPivotFieldOrientation.xlPageField
        myWB.ActiveSheet.PivotTables(1).PivotFields("Quantity").Orientation = Excel.XlPivotFieldOrientation.xlPageField

        Dim pivotend As String
        pivotend = myWB.ActiveSheet.Cells.SpecialCells(Excel.XlCellType.xlCellTypeLastCell).Address

        ' Hides Excel's PivotTable command bar.
        myExcel.CommandBars("PivotTable").Visible = False
        ' Index 1 of Subtotals is the automatic subtotal. Setting it to False removes subtotal
        ' rows for the field.
        myWB.ActiveSheet.PivotTables(1).PivotFields("ProductID").Subtotals(1) = False
        myWB.ActiveSheet.PivotTables(1).PivotFields("Category").Subtotals(1) = False
        myWB.ActiveSheet.PivotTables(1).PivotFields("Brand").Subtotals(1) = False
        myWB.ActiveSheet.PivotTables(1).PivotFields("Description").Subtotals(1) = False
        myWB.ActiveSheet.PivotTables(1).PivotFields("StyleCode").Subtotals(1) = False
        myWB.ActiveSheet.PivotTables(1).PivotFields("sSize").Subtotals(1) = False
        myWB.ActiveSheet.PivotTables(1).PivotFields("Quantity").Subtotals(1) = False

        ' Autofits the pivot sheet columns, then makes Excel visible and leaves it open for the
        ' user.
        myWB.ActiveSheet.Cells.EntireColumn.AutoFit()
        myExcel.Visible = True
    End Sub

    ''' <summary>
    ''' Checking limits the range to today: From is set to today and both pickers are locked, while
    ''' To keeps its value (set to today at load). Unchecking restores From to the first of the
    ''' current month and unlocks both pickers.
    ''' </summary>
    Private Sub chkToday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkToday.CheckedChanged
        If chkToday.Checked Then
            dtpFrom.Value = Date.Today
            dtpFrom.Enabled = False
            dtpTo.Enabled = False
        Else
            dtpFrom.Value = New Date(Date.Today.Year, Date.Today.Month, 1)
            dtpFrom.Enabled = True
            dtpTo.Enabled = True
        End If
    End Sub

    'doubles single quotes so a value can stand inside a quoted SQL text
    Private Function SqlText(ByVal value As String) As String
        ' Example: "it's" becomes "it''s", which SQL reads back as the original text inside single
        ' quotes.
        Return Replace(value, "'", "''")
    End Function
End Class
