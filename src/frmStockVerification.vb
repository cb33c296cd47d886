Imports System.Data.OleDb

Public Class frmStockVerification
    Private strPublicSQL As String
    Private GotFocus As Boolean

    Private Sub frmStockVerification_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        GotFocus = False

        ' Session date and time start as today; StockCheck replaces them with the values stored on
        ' saved records, so a session in progress keeps its original start.
        lblDate.Text = FormatDateTime(Date.Today, DateFormat.ShortDate)
        lblTime.Text = FormatDateTime(TimeOfDay.ToString, DateFormat.ShortTime)

        ' Each filter combo is filled with the distinct values of one ProductMaster column, in the
        ' order MainCategory, Category, Brand, Description, StyleCode, Shade, sSize, Quantity,
        ' which is also the order of DisplayData's filter parameters.
        FillCombo(cboMainCat, "SELECT DISTINCT MainCategory FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboCategory, "SELECT DISTINCT Category FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboBrand, "SELECT DISTINCT Brand FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboType, "SELECT DISTINCT Description FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboStyleCode, "SELECT DISTINCT StyleCode FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboColor, "SELECT DISTINCT Shade FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboSize, "SELECT DISTINCT sSize FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboSQty, "SELECT DISTINCT Quantity FROM ProductMaster", "ProductMaster", 1)

        ' Every filter starts as ALL so the first load shows the whole ProductMaster table.
        cboMainCat.Text = "ALL"
        cboCategory.Text = "ALL"
        cboBrand.Text = "ALL"
        cboType.Text = "ALL"
        cboStyleCode.Text = "ALL"
        cboColor.Text = "ALL"
        cboSize.Text = "ALL"
        cboSQty.Text = "ALL"

        ' DisplayData must run before StockCheck, because StockCheck replays saved scans by
        ' matching ProductIDs against the rows DisplayData has just put in dgvProduct.
        DisplayData(cboMainCat.Text, cboCategory.Text, cboBrand.Text, cboType.Text, cboStyleCode.Text, cboColor.Text, cboSize.Text)
        StockCheck()
    End Sub

    ''' <summary>
    ''' Rebuilds dgvProduct from ProductMaster using the seven filter values passed in plus cboSQty,
    ''' which is read directly. Any value other than ALL adds an equality test, and the tests are
    ''' joined with AND. Each row starts with Scanned and gStatus at 0, so scan counts must be
    ''' reapplied afterwards by StockCheck.
    ''' </summary>
    Private Sub DisplayData(ByVal MainCat As String, ByVal Category As String, ByVal Brand As String, ByVal Description As String, ByVal StyleCode As String, ByVal Shade As String, ByVal sSize As String)
        Dim intMax, i As Integer
        Dim lstItems As New List(Of ListViewItem)
        Dim lstParams As New List(Of Object)
        Dim sArr(8), strWhere, sTempCriteria As String
        Dim SArr1() As String
        lblTotalQty.Text = 0
        strWhere = ""
        sTempCriteria = ""

        i = 0

        ' When all eight filters are ALL the query has no WHERE clause; otherwise the SQL ends in
        ' Where and the criteria built below are appended.
        If MainCat = "ALL" And Category = "ALL" And Brand = "ALL" And Description = "ALL" And StyleCode = "ALL" And Shade = "ALL" And sSize = "ALL" And cboSQty.Text = "ALL" Then
            sArr(0) = "ALL"
            sArr(1) = "ALL"
            sArr(2) = "ALL"
            sArr(3) = "ALL"
            sArr(4) = "ALL"
            sArr(5) = "ALL"
            sArr(6) = "ALL"
            sArr(7) = "ALL"
            sArr(8) = "ALL"
            strPublicSQL = "SELECT ProductID,MainCategory,Category,Brand,[Description],StyleCode,Shade,sSize,Quantity FROM ProductMaster "
        Else
            sArr(0) = MainCat
            sArr(1) = Category
            sArr(2) = Brand
            sArr(3) = Description
            sArr(4) = StyleCode
            sArr(5) = Shade
            sArr(6) = sSize
            sArr(7) = cboSQty.Text
            strPublicSQL = "Select ProductID,MainCategory,Category,Brand,[Description],StyleCode,Shade,sSize,Quantity FROM ProductMaster Where "
        End If

        intMax = sArr.Count - 1

        i = 0

        ' Each non-ALL slot appends ",[Column] = ?" and pushes its value, so placeholders and
        ' parameters stay in the same order; OleDb binds ? parameters by position, not by name.
        ' Slot 7 passes Val of the quantity text, so "12" binds as the number 12.
        For i = 0 To intMax
            If Trim(sArr(i)) <> "ALL" Then

                If i = 0 Then
                    strWhere = strWhere & ",[MainCategory] = ?"
                    lstParams.Add(MainCat)
                End If

                If i = 1 Then
                    strWhere = strWhere & ",[Category] = ?"
                    lstParams.Add(Category)
                End If

                If i = 2 Then
                    strWhere = strWhere & ",[Brand] = ?"
                    lstParams.Add(Brand)
                End If

                If i = 3 Then
                    strWhere = strWhere & ",[Description] = ?"
                    lstParams.Add(Description)
                End If

                If i = 4 Then
                    strWhere = strWhere & ",[StyleCode] = ?"
                    lstParams.Add(StyleCode)
                End If

                If i = 5 Then
                    strWhere = strWhere & ",[Shade] = ?"
                    lstParams.Add(Shade)
                End If

                If i = 6 Then
                    strWhere = strWhere & ",[sSize] = ?"
                    lstParams.Add(sSize)
                End If

                If i = 7 Then
                    strWhere = strWhere & ",[Quantity] = ?"
                    lstParams.Add(Val(cboSQty.Text))
                End If

            End If
        Next

        ' The leading comma makes element 0 of the split empty, so joining starts at index 1.
        ' Example: Category X and Brand Y give ",[Category] = ?,[Brand] = ?", then " AND
        ' [Category] = ? AND [Brand] = ?", and Mid from position 6 drops the five characters " AND
        ' " to leave "[Category] = ? AND [Brand] = ?".
        SArr1 = Split(strWhere, ",")


        For i = 1 To UBound(SArr1)
            sTempCriteria = sTempCriteria + " AND " + SArr1(i)
        Next
        sTempCriteria = Mid(sTempCriteria, 6)

        strPublicSQL = strPublicSQL & " " & sTempCriteria

        strPublicSQL = strPublicSQL & " ORDER BY ProductMaster.ProductID"

        ' Uses the shared connection con; parameters are added in the same order the placeholders
        ' were written above.
        Dim da As New OleDbDataAdapter(strPublicSQL, con)
        For Each objParam As Object In lstParams
            da.SelectCommand.Parameters.AddWithValue("?", objParam)
        Next
        Dim ds As New DataSet()
        da.Fill(ds)

        ' After clearing, one row is kept and each record adds a row before filling Rows(i), so n
        ' records leave n+1 rows with the last one blank; loops elsewhere over Rows.Count include
        ' that blank row.
        dgvProduct.Rows.Clear()
        dgvProduct.RowCount = 1

        ' The main window's progress bar is shown with its maximum at the record count while the
        ' grid fills, then reset and hidden.
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count

        For i = 0 To ds.Tables(0).Rows.Count - 1

            dgvProduct.RowCount = dgvProduct.RowCount + 1

            dgvProduct.Rows(i).Cells("ProductID").Value = ds.Tables(0).Rows(i)("ProductID").ToString
            dgvProduct.Rows(i).Cells("Product").Value = ds.Tables(0).Rows(i)("MainCategory").ToString & " " & ds.Tables(0).Rows(i)("Category").ToString & " " & ds.Tables(0).Rows(i)("Brand").ToString & " " & ds.Tables(0).Rows(i)("Description").ToString & " " & ds.Tables(0).Rows(i)("StyleCode").ToString & " " & ds.Tables(0).Rows(i)("Shade").ToString & " " & ds.Tables(0).Rows(i)("sSize").ToString
            dgvProduct.Rows(i).Cells("Qty").Value = ds.Tables(0).Rows(i)("Quantity").ToString
            dgvProduct.Rows(i).Cells("Scanned").Value = 0
            dgvProduct.Rows(i).Cells("gStatus").Value = 0
            ' Running total of stocked quantity for the loaded rows; Val turns blank or
            ' non-numeric Quantity text into 0.
            lblTotalQty.Text = Val(lblTotalQty.Text) + Val(ds.Tables(0).Rows(i)("Quantity").ToString)

        Next

        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    ''' <summary>
    ''' Replays every saved StockCheck record onto the grids so a session survives closing the form
    ''' or changing filters. It restores the session date and time from the first record, recounts
    ''' the three side lists and their labels, and adds each record to the Scanned count of the
    ''' matching dgvProduct row. With no saved records it returns and leaves grids and labels as
    ''' they were.
    ''' </summary>
    Private Sub StockCheck()
        Dim da As New OleDbDataAdapter("SELECT * FROM StockCheck", con)
        Dim ds As New DataSet()
        da.Fill(ds)

        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        ' The first record's Date and Time become the session start shown on the form, which every
        ' later save writes again as dDate and wTime.
        lblDate.Text = ds.Tables(0).Rows(0)("Date").ToString
        lblTime.Text = ds.Tables(0).Rows(0)("Time").ToString

        ' Counters and side grids are rebuilt from scratch so calling this again after DisplayData
        ' does not double them.
        lblQtyScan.Text = 0
        lblQtyDone.Text = 0
        lblQtyNot.Text = 0

        dgvScanned.Rows.Clear()
        dgvDone.Rows.Clear()
        dgvNot.Rows.Clear()

        For i = 0 To ds.Tables(0).Rows.Count - 1

            ' The Remark text decides which list a record goes to; a record with any other Remark
            ' is skipped entirely.
            If ds.Tables(0).Rows(i)("Remark").ToString = "ALREADY SCANNED" Then

                ' Growing RowCount and writing to RowCount - 2 fills the row just above the
                ' trailing blank row, which moves down by one each time.
                dgvScanned.RowCount = dgvScanned.RowCount + 1
                dgvScanned.Rows(dgvScanned.RowCount - 2).Cells("ProductIDScan").Style.Font = New Font("Agency FB", 9)
                dgvScanned.Rows(dgvScanned.RowCount - 2).Cells("IMEIScan").Style.Font = New Font("Agency FB", 9)
                dgvScanned.Item("ProductIDScan", dgvScanned.RowCount - 2).Value = ds.Tables(0).Rows(i)("ProductID").ToString
                dgvScanned.Item("IMEIScan", dgvScanned.RowCount - 2).Value = ds.Tables(0).Rows(i)("Barcode").ToString
                ' Only rows whose first column equals the record's ProductID get the extra scan
                ' and a gStatus of 1, but the colour check below runs on every row for each
                ' record.
                For j = 0 To dgvProduct.Rows.Count - 1
                    If dgvProduct.Item(0, j).Value = ds.Tables(0).Rows(i)("ProductID").ToString Then
                        dgvProduct.Item("Scanned", j).Value = Val(dgvProduct.Item("Scanned", j).Value) + 1
                        dgvProduct.Item("gStatus", j).Value = 1
                    End If


                    ' The Qty cell turns CornflowerBlue when Scanned equals Qty and Red when
                    ' Scanned exceeds it; for example Qty 3 with 4 matching records turns it red.
                    If dgvProduct.Item("Qty", j).Value = dgvProduct.Item("Scanned", j).Value Then  '(Perfect)
                        dgvProduct.Item("Qty", j).Style.BackColor = Color.CornflowerBlue
                    ElseIf dgvProduct.Item("Qty", j).Value < dgvProduct.Item("Scanned", j).Value Then  'Variance (Add New Product) 
                        dgvProduct.Item("Qty", j).Style.BackColor = Color.Red
                    End If

                Next
                lblQtyScan.Text = Val(lblQtyScan.Text) + 1

            ElseIf ds.Tables(0).Rows(i)("Remark").ToString = "NOT IN STOCK" Then

                dgvNot.RowCount = dgvNot.RowCount + 1
                dgvNot.Rows(dgvNot.RowCount - 2).Cells("ProductIDNot").Style.Font = New Font("Agency FB", 9)
                dgvNot.Rows(dgvNot.RowCount - 2).Cells("IMEINot").Style.Font = New Font("Agency FB", 9)
                dgvNot.Item("ProductIDNot", dgvNot.RowCount - 2).Value = ds.Tables(0).Rows(i)("ProductID").ToString
                dgvNot.Item("IMEINot", dgvNot.RowCount - 2).Value = ds.Tables(0).Rows(i)("Barcode").ToString
                ' Not-in-stock records still add to Scanned for a matching row, but only the equal
                ' case recolours the Qty cell.
                For j = 0 To dgvProduct.Rows.Count - 1
                    If dgvProduct.Item(0, j).Value = ds.Tables(0).Rows(i)("ProductID").ToString Then
                        dgvProduct.Item("Scanned", j).Value = Val(dgvProduct.Item("Scanned", j).Value) + 1
                    End If


                    If dgvProduct.Item("Qty", j).Value = dgvProduct.Item("Scanned", j).Value Then
                        dgvProduct.Item("Qty", j).Style.BackColor = Color.CornflowerBlue
                    End If

                Next
                lblQtyNot.Text = Val(lblQtyNot.Text) + 1

            ElseIf ds.Tables(0).Rows(i)("Remark").ToString = "DONE" Then
                dgvDone.RowCount = dgvDone.RowCount + 1
                dgvDone.Rows(dgvDone.RowCount - 2).Cells("ProductIDDone").Style.Font = New Font("Agency FB", 9)
                dgvDone.Rows(dgvDone.RowCount - 2).Cells("IMEIDone").Style.Font = New Font("Agency FB", 9)
                dgvDone.Item("ProductIDDone", dgvDone.RowCount - 2).Value = ds.Tables(0).Rows(i)("ProductID").ToString
                dgvDone.Item("IMEIDone", dgvDone.RowCount - 2).Value = ds.Tables(0).Rows(i)("Barcode").ToString
                ' Done records colour all four cells of a row blue once Scanned reaches Qty, the
                ' same as a live barcode or serial scan does.
                For j = 0 To dgvProduct.Rows.Count - 1
                    If dgvProduct.Item(0, j).Value = ds.Tables(0).Rows(i)("ProductID").ToString Then
                        dgvProduct.Item("Scanned", j).Value = Val(dgvProduct.Item("Scanned", j).Value) + 1
                    End If

                    If dgvProduct.Item("Qty", j).Value = dgvProduct.Item("Scanned", j).Value Then
                        dgvProduct.Item("ProductID", j).Style.BackColor = Color.CornflowerBlue
                        dgvProduct.Item("Product", j).Style.BackColor = Color.CornflowerBlue
                        dgvProduct.Item("Qty", j).Style.BackColor = Color.CornflowerBlue
                        dgvProduct.Item("Scanned", j).Style.BackColor = Color.CornflowerBlue
                    End If
                Next
                lblQtyDone.Text = Val(lblQtyDone.Text) + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Closes the form and restores the main window's dashboard panel and the menu label colour.
    ''' </summary>
    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        mdiMain.pnlDB.Visible = True
        mdiMain.lblStockVerification.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Pressing Enter with text still in the box logs that text as NOT IN STOCK; a recognised scan
    ''' would already have been cleared by txtScan_TextChanged, so text left at Enter is one the
    ''' lookup did not take.
    ''' </summary>
    Private Sub txtScan_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtScan.KeyDown
        If e.KeyData = Keys.Enter AndAlso Trim(txtScan.Text) <> "" Then
            dgvNot.RowCount = dgvNot.RowCount + 1
            dgvNot.Rows(dgvNot.RowCount - 2).Cells("ProductIDNot").Style.Font = New Font("Agency FB", 9)
            dgvNot.Rows(dgvNot.RowCount - 2).Cells("IMEINot").Style.Font = New Font("Agency FB", 9)
            dgvNot.Item("ProductIDNot", dgvNot.RowCount - 2).Value = Me.ProductID
            dgvNot.Item("IMEINot", dgvNot.RowCount - 2).Value = Me.txtScan.Text
            lblQtyNot.Text = Val(lblQtyNot.Text) + 1

            ' SaveDetails receives a comma-separated column list and the values joined with "~" in
            ' the same order, seven here. dSCDate and wSCTime carry the current date and time,
            ' while dDate and wTime carry the session start from lblDate and lblTime.
            SaveDetails("StockCheck", "wBarcode,wRemark,dSCDate,wSCTime,wSCUser,dDate,wTime", txtScan.Text & "~" & "NOT IN STOCK" & "~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~" & FormatDateTime(TimeOfDay.ToString, DateFormat.ShortTime) & "~" & strUName & "~" & lblDate.Text & "~" & lblTime.Text)

            txtScan.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Handles each scan as the text changes, in one of two modes chosen by UseSerialNo: serial
    ''' mode identifies a single unit through StockSerialNo and files it by that unit's Flag, while
    ''' barcode mode identifies only the product through ProductMaster. An accepted scan bumps the
    ''' product's Scanned count, adds a row to a side list, saves a StockCheck record and clears the
    ''' box.
    ''' </summary>
    Private Sub txtScan_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtScan.TextChanged
        Dim iFlag As Integer = 10, PID As String = "", SerialNo As String = ""
        Dim TQty As Integer = 0, QtyScan As Integer = 0, strTP As String = ""
        ' Doubling single quotes keeps the scanned text a single literal inside the quoted filters
        ' below.
        Dim sScan As String = Replace(txtScan.Text, "'", "''")

        If UseSerialNo Then  '---------serialno
            ' This runs on every keystroke, so serial lookups wait until at least 10 characters
            ' have arrived.
            If Trim(txtScan.Text) = "" Or txtScan.Text.Length < 10 Then Exit Sub
            ' A unit matches on either IMEI, or on ProductID and SerialNo joined; ProductID P01
            ' with SerialNo 0007 matches the scan "P010007".
            Dim str As String = GetColumnDataMulti("ProductID,SerialNo,Flag", "StockSerialNo", "IMEI1='" & sScan & "'" _
                                                                              & " OR IMEI2='" & sScan & "'" _
                                                                              & " OR ProductID+SerialNo='" & sScan & "'")
            ' The result comes back "~"-joined; a result with no "~" is treated as no match and
            ' the text is left in the box. Flag is converted to Integer on assignment.
            Dim sArr1() As String = str.Split("~")
            If UBound(sArr1) <> 0 Then
                PID = sArr1(0) : SerialNo = sArr1(1) : iFlag = sArr1(2)
            Else
                Exit Sub
            End If
            ' If the unit's ProductID is not among the filtered rows, TQty, QtyScan and strTP stay
            ' 0, 0 and empty and are saved that way.
            For i = 0 To dgvProduct.Rows.Count - 1
                If dgvProduct.Item(0, i).Value = PID Then
                    dgvProduct.Item("Scanned", i).Value = Val(dgvProduct.Item("Scanned", i).Value) + 1
                    TQty = dgvProduct.Item("Qty", i).Value : QtyScan = dgvProduct.Item("Scanned", i).Value
                    strTP = dgvProduct.Item("Product", i).Value

                    If dgvProduct.Item("Qty", i).Value = dgvProduct.Item("Scanned", i).Value Then
                        dgvProduct.Item("ProductID", i).Style.BackColor = Color.CornflowerBlue
                        dgvProduct.Item("Product", i).Style.BackColor = Color.CornflowerBlue
                        dgvProduct.Item("Qty", i).Style.BackColor = Color.CornflowerBlue
                        dgvProduct.Item("Scanned", i).Style.BackColor = Color.CornflowerBlue
                    End If
                End If
            Next
            ' Flag 1 is logged as ALREADY SCANNED, Flag 0 as DONE and any other value as NOT IN
            ' STOCK, each into its own side list and counter.
            If iFlag = 1 Then
                dgvScanned.RowCount = dgvScanned.RowCount + 1
                dgvScanned.Rows(dgvScanned.RowCount - 2).Cells("ProductIDScan").Style.Font = New Font("Agency FB", 9)
                dgvScanned.Rows(dgvScanned.RowCount - 2).Cells("IMEIScan").Style.Font = New Font("Agency FB", 9)
                dgvScanned.Item("ProductIDScan", dgvScanned.RowCount - 2).Value = PID
                dgvScanned.Item("IMEIScan", dgvScanned.RowCount - 2).Value = txtScan.Text

                lblQtyScan.Text = Val(lblQtyScan.Text) + 1

                ' In VB arithmetic binds tighter than &, so TQty - QtyScan is computed before
                ' joining; Qty 5 with 3 scanned saves 2 as iRemQty.
                SaveDetails("StockCheck", "wProductID,wSerialNo,wBarcode,iQuantity,iScanQty,iRemQty,wRemark,wProduct,dSCDate,wSCTime,wSCUser,dDate,wTime", _
                            PID & "~" & SerialNo & "~" & txtScan.Text & "~" & TQty & "~" & QtyScan & "~" & TQty - QtyScan & "~ALREADY SCANNED~" & strTP & "~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~" & _
                            FormatDateTime(TimeOfDay.ToString, DateFormat.ShortTime) & "~" & _
                            strUName & "~" & lblDate.Text & "~" & lblTime.Text)

                ' Clearing the box raises TextChanged again; the empty-text check at the top makes
                ' that nested call return at once.
                txtScan.Text = ""
            ElseIf iFlag = 0 Then
                dgvDone.RowCount = dgvDone.RowCount + 1
                dgvDone.Rows(dgvDone.RowCount - 2).Cells("ProductIDDone").Style.Font = New Font("Agency FB", 9)
                dgvDone.Rows(dgvDone.RowCount - 2).Cells("IMEIDone").Style.Font = New Font("Agency FB", 9)
                dgvDone.Item("ProductIDDone", dgvDone.RowCount - 2).Value = PID
                dgvDone.Item("IMEIDone", dgvDone.RowCount - 2).Value = txtScan.Text

                lblQtyDone.Text = Val(lblQtyDone.Text) + 1

                SaveDetails("StockCheck", "wProductID,wSerialNo,wBarcode,iQuantity,iScanQty,iRemQty,wRemark,wProduct,dSCDate,wSCTime,wSCUser,dDate,wTime", _
                            PID & "~" & SerialNo & "~" & txtScan.Text & "~" & TQty & "~" & QtyScan & "~" & TQty - QtyScan & "~DONE~" & strTP & "~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~" & _
                            FormatDateTime(TimeOfDay.ToString, DateFormat.ShortTime) & "~" & _
                            strUName & "~" & lblDate.Text & "~" & lblTime.Text)

                txtScan.Text = ""

            Else
                'iflag=2,3:Not in stock
                dgvNot.RowCount = dgvNot.RowCount + 1
                dgvNot.Rows(dgvNot.RowCount - 2).Cells("ProductIDNot").Style.Font = New Font("Agency FB", 9)
                dgvNot.Rows(dgvNot.RowCount - 2).Cells("IMEINot").Style.Font = New Font("Agency FB", 9)
                dgvNot.Item("ProductIDNot", dgvNot.RowCount - 2).Value = PID
                dgvNot.Item("IMEINot", dgvNot.RowCount - 2).Value = txtScan.Text

                lblQtyNot.Text = Val(lblQtyNot.Text) + 1

                SaveDetails("StockCheck", "wProductID,wSerialNo,wBarcode,iQuantity,iScanQty,iRemQty,wRemark,wProduct,dSCDate,wSCTime,wSCUser,dDate,wTime", _
                            PID & "~" & SerialNo & "~" & txtScan.Text & "~" & TQty & "~" & QtyScan & "~" & TQty - QtyScan & "~NOT IN STOCK~" & strTP & "~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~" & _
                            FormatDateTime(TimeOfDay.ToString, DateFormat.ShortTime) & "~" & _
                            strUName & "~" & lblDate.Text & "~" & lblTime.Text)
                txtScan.Text = ""
            End If
        Else   '------------singlebarcode
            ' The lookup runs on every change, so the scan is taken as soon as the text so far
            ' equals a ProductID or Barcode in ProductMaster.
            If Trim(txtScan.Text) = "" Then Exit Sub
            PID = GetColumnData("ProductID", "ProductMaster", "ProductID ='" & sScan & "' OR Barcode ='" & sScan & "'")

            ' Only a product present in the current filtered grid is counted and logged; otherwise
            ' nothing is saved and the text stays for txtScan_KeyDown to log on Enter.
            For i = 0 To dgvProduct.Rows.Count - 1
                If dgvProduct.Item(0, i).Value = PID Then
                    dgvProduct.Item("Scanned", i).Value = Val(dgvProduct.Item("Scanned", i).Value) + 1
                    TQty = dgvProduct.Item("Qty", i).Value : QtyScan = dgvProduct.Item("Scanned", i).Value
                    strTP = dgvProduct.Item("Product", i).Value

                    ' Unlike serial mode, this mode sets gStatus and colours the whole row red
                    ' once Scanned goes past Qty, for example a third scan of a product with Qty
                    ' 2.
                    dgvProduct.Item("gStatus", i).Value = 1

                    If dgvProduct.Item("Qty", i).Value = dgvProduct.Item("Scanned", i).Value Then
                        dgvProduct.Item("ProductID", i).Style.BackColor = Color.CornflowerBlue
                        dgvProduct.Item("Product", i).Style.BackColor = Color.CornflowerBlue
                        dgvProduct.Item("Qty", i).Style.BackColor = Color.CornflowerBlue
                        dgvProduct.Item("Scanned", i).Style.BackColor = Color.CornflowerBlue
                    ElseIf dgvProduct.Item("Qty", i).Value < dgvProduct.Item("Scanned", i).Value Then
                        dgvProduct.Item("ProductID", i).Style.BackColor = Color.Red
                        dgvProduct.Item("Product", i).Style.BackColor = Color.Red
                        dgvProduct.Item("Qty", i).Style.BackColor = Color.Red
                        dgvProduct.Item("Scanned", i).Style.BackColor = Color.Red
                    End If

                    ' Every recognised barcode is listed as ALREADY SCANNED; DONE and NOT IN STOCK
                    ' come only from serial mode or Enter.
                    dgvScanned.RowCount = dgvScanned.RowCount + 1
                    dgvScanned.Rows(dgvScanned.RowCount - 2).Cells("ProductIDScan").Style.Font = New Font("Agency FB", 9)
                    dgvScanned.Rows(dgvScanned.RowCount - 2).Cells("IMEIScan").Style.Font = New Font("Agency FB", 9)
                    dgvScanned.Item("ProductIDScan", dgvScanned.RowCount - 2).Value = PID
                    dgvScanned.Item("IMEIScan", dgvScanned.RowCount - 2).Value = txtScan.Text

                    lblQtyScan.Text = Val(lblQtyScan.Text) + 1
                    SaveDetails("StockCheck", "wProductID,wSerialNo,wBarcode,iQuantity,iScanQty,iRemQty,wRemark,wProduct,dSCDate,wSCTime,wSCUser,dDate,wTime", _
                                PID & "~" & SerialNo & "~" & txtScan.Text & "~" & TQty & "~" & QtyScan & "~" & TQty - QtyScan & "~ALREADY SCANNED~" & strTP & "~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~" & _
                                FormatDateTime(TimeOfDay.ToString, DateFormat.ShortTime) & "~" & _
                                strUName & "~" & lblDate.Text & "~" & lblTime.Text)

                    txtScan.Text = ""
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The eight filter combos share these focus handlers; sender is the combo concerned, and the
    ''' flag they set is what cntrl_SelectedIndexChanged checks.
    ''' </summary>
    Private Sub cntrl_GotFocus(sender As Object, e As System.EventArgs) Handles cboSQty.GotFocus, cboMainCat.GotFocus, _
                cboSize.GotFocus, cboColor.GotFocus, cboStyleCode.GotFocus, cboType.GotFocus, _
                cboBrand.GotFocus, cboCategory.GotFocus
        GotFocus = True
        BackColorG(sender)
    End Sub

    Private Sub cntrl_LostFocus(sender As Object, e As System.EventArgs) Handles cboSQty.LostFocus, cboMainCat.LostFocus, _
                cboSize.LostFocus, cboColor.LostFocus, cboStyleCode.LostFocus, cboType.LostFocus, _
                cboBrand.LostFocus, cboCategory.LostFocus
        GotFocus = False
        BackColorL(sender)
    End Sub

    ''' <summary>
    ''' Changing a filter while its combo has focus reloads dgvProduct with all current filters,
    ''' then reapplies the saved scans to the new rows. Saved records for products outside the
    ''' filter still fill the side lists and counters.
    ''' </summary>
    Private Sub cntrl_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboSQty.SelectedIndexChanged, cboMainCat.SelectedIndexChanged, _
                cboSize.SelectedIndexChanged, cboColor.SelectedIndexChanged, cboStyleCode.SelectedIndexChanged, cboType.SelectedIndexChanged, _
                cboBrand.SelectedIndexChanged, cboCategory.SelectedIndexChanged
        If GotFocus Then
            DisplayData(cboMainCat.Text, cboCategory.Text, cboBrand.Text, cboType.Text, cboStyleCode.Text, cboColor.Text, cboSize.Text)
            StockCheck()
        End If

    End Sub

    ''' <summary>
    ''' Writes the scan results back as stock movements: one SalesInformation and one
    ''' PurchaseInformation header, both named Stock Verification and dated to the session, then per
    ''' product a purchase line for a surplus or a sales line for a shortage, with ProductMaster
    ''' quantity set to the scanned count. Rows where Qty equals Scanned, including the trailing
    ''' blank row where both Val to 0, are left alone, and both headers are written even when no row
    ''' differs.
    ''' </summary>
    Private Sub btnAdjust_Click(sender As System.Object, e As System.EventArgs) Handles btnAdjust.Click
        Dim msg1 As String = "Confirm Warning: "
        Dim msg2 As String = "Do you really want to Adjust stock?"
        Dim btn As MessageBoxButtons = MessageBoxButtons.YesNo

        ' All three prompts must be answered Yes; their titles count down 3, 2, last, and any No
        ' ends the handler with nothing written.
        If MessageBox.Show(msg2, msg1 & "3", btn) = DialogResult.Yes Then
            If MessageBox.Show(msg2, msg1 & "2", btn) = DialogResult.Yes Then
                If MessageBox.Show(msg2, msg1 & "last", btn) = DialogResult.Yes Then
                    ' iTran serves as both the purchase transaction number and its bill number;
                    ' the sales invoice number is the GetID result padded to six digits, so 42
                    ' becomes "000042".
                    Dim iTran As Integer = GetID("PurchaseInformation", "Transaction", ""), ID As String
                    ID = Format(GetID("SalesInformation", "InvoiceNo", ""), "000000")
                    SaveDetails("SalesInformation", "wInvoiceNo,wName,dDate,wTime,cTotal,cGrandTotal,cMargin,wAddress,cPaid,cBalance,iCompanyID,cCash,cCashReturn,iEditBill,cDiscountPercent,cDiscount,iPoints,iTotalQty,cAmountSaved,wSeller,wUser,iApproval,wPC,wStatus,cMVAT,wInvoice,wPrevApproval", ID & "~" & "Stock Verification" & "~" & FormatDateTime(CDate(lblDate.Text), DateFormat.ShortDate) & _
                                "~" & lblTime.Text & "~0~0~" & 0 & "~" & "~0~" & 0 & "~" & strCompanyID & "~" & 0 & "~" & 0 & "~" & 0 & "~" & _
                                0 & "~" & 0 & "~" & 0 & "~" & 0 & "~~" & "~" & strUName & "~" & 0 & "~" & strPC & "~" & "~" & "~" & "~" & "")

                    SaveDetails("PurchaseInformation", "iTransaction,wName,dDate,wBillNo,wAddress,cTotal,cGrandtotal,cDiscountPercent,cDiscount,cPaid,cBalance,iCompanyID,cOthers,wDueDate,wUser", iTran & "~" & "Stock Verification" & "~" & FormatDateTime(CDate(lblDate.Text), DateFormat.ShortDate) & "~" & iTran & "~" & "~0~0~0~0~0~0~" & _
                                strCompanyID & "~0~" & "~" & strUName)

                    For i = 0 To dgvProduct.Rows.Count - 1
                        Dim sPID As String = Replace(Convert.ToString(dgvProduct.Item("ProductID", i).Value), "'", "''")
                        ' Surplus case: Qty 5 and Scanned 7 saves a purchase line of 2 units. Val
                        ' makes the cell values compare as numbers.
                        If Val(dgvProduct.Item("Qty", i).Value) < Val(dgvProduct.Item("Scanned", i).Value) Then
                            Dim iSrNo As String = GetID("PurchaseDetail", "SrNo", "Transaction =" & iTran & "")

                            ' Rates come from the product's purchase lines ordered by Transaction
                            ' descending; if the lookup yields no "~" the three rates stay "0".
                            Dim str() As String = GetColumnDataMulti("PurRate,SaleRate,ShopSale", "PurchaseDetail", "ProductID='" & sPID & "' ORDER BY Transaction Desc").Split("~")
                            Dim pRate As String = "0", SRate As String = "0", shopRate As String = "0"
                            If UBound(str) > 0 Then
                                pRate = str(0) : SRate = str(1) : shopRate = str(2)
                            End If

                            SaveDetails("PurchaseDetail", "iTransaction,iSrNo,wName,wBillNo,wProductID,wParticulars,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iCompanyID,wExpDate,cDiscPer,cDisc,wTaxPer,cTax,iFreeQty,wBatchNo", _
                                        iTran & "~" & iSrNo & "~" & "Stock Verification" & "~" & iTran & "~" & dgvProduct.Item("ProductID", i).Value & "~" & DescriptionProduct(dgvProduct.Item("ProductID", i).Value, 0) & "~" & (Val(dgvProduct.Item("Scanned", i).Value) - Val(dgvProduct.Item("Qty", i).Value)) & "~" & pRate & "~" & SRate & "~" & "0" & "~" & shopRate & "~" & 0 & "~" & strCompanyID & "~" & "" & "~" & 0 & "~" & 0 & "~" & 0 & "~" & 0 & "~" & 0 & "~" & "")

                            UpdateDetails("ProductMaster", "cQuantity", dgvProduct.Item("Scanned", i).Value, "ProductID='" & sPID & "'")

                        ElseIf Val(dgvProduct.Item("Qty", i).Value) > Val(dgvProduct.Item("Scanned", i).Value) Then
                            ' Shortage case: Qty 5 and Scanned 3 saves a sales line of 2 units on
                            ' the adjustment invoice.
                            Dim iSrNo As String = GetID("SalesDetail", "SrNo", "InvoiceNo ='" & ID & "'")

                            SaveDetails("SalesDetail", "wInvoiceNo,iSrNo,wProductID,wSerialNo,wParticulars,cQuantity,cMRP,cAmount,iDiscountPer,cDiscount,wFree,cShopSale,iCompanyID,cTaxPer,cTax,wIMEI", _
                                        ID & "~" & iSrNo & "~" & dgvProduct.Item("ProductID", i).Value & "~" & "" & "~" & dgvProduct.Item("Product", i).Value & "~" & (Val(dgvProduct.Item("Qty", i).Value) - Val(dgvProduct.Item("Scanned", i).Value)) & "~" & 0 & "~" & 0 & "~" & 0 & "~" & 0 & "~" & "" & "~" & 0 & "~" & strCompanyID & "~" & 0 & "~" & 0 & "~" & "")

                            UpdateDetails("ProductMaster", "cQuantity", dgvProduct.Item("Scanned", i).Value, "ProductID='" & sPID & "'")

                            ' Units of this product with Flag 0 that were not scanned as DONE in
                            ' this session are set to Flag 1 and tagged with the adjustment
                            ' invoice number.
                            Dim da As New OleDbDataAdapter("SELECT * FROM StockSerialNo WHERE ProductID=? AND Flag=0", con)
                            da.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(dgvProduct.Item("ProductID", i).Value))
                            Dim ds As New DataSet()
                            da.Fill(ds)

                            For k = 0 To ds.Tables(0).Rows.Count - 1
                                If InGridDone(ds.Tables(0).Rows(k)("ProductID").ToString, ds.Tables(0).Rows(k)("SerialNo").ToString, ds.Tables(0).Rows(k)("IMEI1").ToString, ds.Tables(0).Rows(k)("IMEI2").ToString) = False Then
                                    UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 1 & "~" & ID, "ProductID='" & Replace(ds.Tables(0).Rows(k)("ProductID").ToString, "'", "''") & "' AND SerialNo='" & Replace(ds.Tables(0).Rows(k)("SerialNo").ToString, "'", "''") & "'")
                                End If
                            Next
                        End If
                    Next

                    MessageBox.Show("Done")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when some dgvDone row's IMEIDone value equals the unit's ProductID and SerialNo
    ''' joined, or equals its IMEI1 or IMEI2, which are the forms a serial scan accepts.
    ''' </summary>
    Private Function InGridDone(ByVal ProductID As String, ByVal SerialNo As String, ByVal IMEI1 As String, ByVal IMEI2 As String) As Boolean
        InGridDone = False
        For k = 0 To dgvDone.Rows.Count - 1
            Dim sCell As String = Convert.ToString(dgvDone.Rows(k).Cells("IMEIDone").Value)
            ' The non-empty test stops a unit with a blank IMEI from matching blank cells such as
            ' the grid's trailing row.
            If dgvDone.Rows(k).Cells("IMEIDone").Value = ProductID & SerialNo OrElse (sCell <> "" AndAlso (sCell = IMEI1 OrElse sCell = IMEI2)) Then
                InGridDone = True
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' After three confirmations, passes StockCheck to DeleteDetails, reloads dgvProduct with the
    ''' current filters so Scanned, gStatus and colours start fresh, and clears the side lists and
    ''' counters. lblDate and lblTime keep their values here.
    ''' </summary>
    Private Sub btnReset_Click(sender As System.Object, e As System.EventArgs) Handles btnReset.Click
        Dim msg1 As String = "Confirm Warning: "
        Dim msg2 As String = "Do you really want to reset stock?"
        Dim btn As MessageBoxButtons = MessageBoxButtons.YesNo

        If MessageBox.Show(msg2, msg1 & "3", btn) = DialogResult.Yes Then
            If MessageBox.Show(msg2, msg1 & "2", btn) = DialogResult.Yes Then
                If MessageBox.Show(msg2, msg1 & "last", btn) = DialogResult.Yes Then
                    DeleteDetails("StockCheck", "")
                    DisplayData(cboMainCat.Text, cboCategory.Text, cboBrand.Text, cboType.Text, cboStyleCode.Text, cboColor.Text, cboSize.Text)
                    dgvScanned.Rows.Clear()
                    dgvDone.Rows.Clear()
                    dgvNot.Rows.Clear()
                    lblQtyScan.Text = 0
                    lblQtyDone.Text = 0
                    lblQtyNot.Text = 0

                End If
            End If
        End If
    End Sub
End Class
