' Lists ProductMaster rows in a grid filtered by eight combo boxes, lets the user add or edit a
' product in an entry panel, and shows a scanned product's prices, stock and recent purchases.
' Load fills each combo with the distinct values of one column, sets every combo to "ALL" and
' calls DisplayData once. After that, a combo selection calls DisplayData again only while the
' shared GotFocus flag is set by the focus handlers. Saving inserts or updates depending on
' blnEdit and then re-runs DisplayData with the current filters. Scanning an ID or barcode fills
' the detail labels and then loads that product's purchase and sale history.
Imports System.Data.OleDb

Partial Public Class frmProductMaster
    Inherits System.Windows.Forms.Form

    Private Sub frmProductMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' blnEdit False means the next save inserts a new product rather than updating one.
        blnEdit = False
        ' With the flag False, the Text assignments below cannot trigger
        ' cntrl_SelectedIndexChanged into a query, so the grid is loaded only once, by the
        ' DisplayData call after them.
        GotFocus = False
        ClearText()

        FillCombo(cboMainCat, "SELECT DISTINCT MainCategory FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboCategory, "SELECT DISTINCT Category FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboBrand, "SELECT DISTINCT Brand FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboType, "SELECT DISTINCT Description FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboStyleCode, "SELECT DISTINCT StyleCode FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboColor, "SELECT DISTINCT Shade FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboSize, "SELECT DISTINCT sSize FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboSQty, "SELECT DISTINCT Quantity FROM ProductMaster", "ProductMaster", 1)

        ' "ALL" is the value DisplayData treats as "no filter on this column".
        cboMainCat.Text = "ALL"
        cboCategory.Text = "ALL"
        cboBrand.Text = "ALL"
        cboType.Text = "ALL"
        cboStyleCode.Text = "ALL"
        cboColor.Text = "ALL"
        cboSize.Text = "ALL"
        cboSQty.Text = "ALL"
        cmdSave.Enabled = False

        pnlBillDetails.Visible = False
        pnlFilter.Visible = True
        pnlSingle.Visible = True
        pnlMore.Visible = False
        pnlSingle.BringToFront()

        ' cboSQty is not passed; DisplayData reads cboSQty.Text itself.
        DisplayData(cboMainCat.Text, cboCategory.Text, cboBrand.Text, cboType.Text, cboStyleCode.Text, cboColor.Text, cboSize.Text)

        ChangeName(txtMain, "SELECT DISTINCT MainCategory FROM ProductMaster", "MainCategory")
        ChangeName(txtCategory, "SELECT DISTINCT Category FROM ProductMaster", "Category")
        ChangeName(txtBrand, "SELECT DISTINCT Brand FROM ProductMaster", "Brand")
        ChangeName(txtDescription, "SELECT DISTINCT Description FROM ProductMaster", "Description")
        ChangeName(txtStyleCode, "SELECT DISTINCT StyleCode FROM ProductMaster", "StyleCode")
        ChangeName(txtColor, "SELECT DISTINCT Shade FROM ProductMaster", "Shade")
        ChangeName(txtSize, "SELECT DISTINCT sSize FROM ProductMaster", "sSize")

    End Sub

    ''' <summary>
    ''' Builds a parameterized SELECT from the filter values, fills dgvProduct and sums quantity and
    ''' stock value into lblTotalQty and lblTotalValue.
    ''' </summary>
    Private Sub DisplayData(ByVal MainCat As String, ByVal Category As String, ByVal Brand As String, ByVal Description As String, ByVal StyleCode As String, ByVal Shade As String, ByVal sSize As String)
        Dim i As Integer, j As Integer
        lblTotalQty.Text = 0
        lblTotalValue.Text = 0
        Dim lstList As New List(Of ListViewItem)
        ' Nine slots: eight filters plus slot 8. Slot 8 holds "ALL" or "hii", and the loop has no
        ' branch for it, so it never adds a criterion.
        Dim strArr(8) As String
        Dim strCriteria As String = ""
        Dim lstParams As New List(Of Object)

        Dim arrCriteria() As String
        Dim strCriteria2 As String = ""
        Dim n As Integer = 0
        ' Only when all eight filters are "ALL" does the query have no WHERE clause. Otherwise at
        ' least one criterion is appended after the trailing "Where ".
        If MainCat = "ALL" And Category = "ALL" And Brand = "ALL" And Description = "ALL" And StyleCode = "ALL" And Shade = "ALL" And sSize = "ALL" And cboSQty.Text = "ALL" Then
            strArr(0) = "ALL" : strArr(1) = "ALL" : strArr(2) = "ALL" : strArr(3) = "ALL" : strArr(4) = "ALL" : strArr(5) = "ALL" : strArr(6) = "ALL" : strArr(7) = "ALL" : strArr(8) = "ALL"
            ' Each price column comes from a TOP 1 subquery on ProductPriceList for the same
            ' ProductID, so a product with no price row gets nulls there.
            strPublicSQL = "SELECT ProductID,MainCategory,Category,Brand,[Description],StyleCode,Shade,sSize,Quantity,(SELECT top 1 PurRate FROM ProductPriceList WHERE ProductID=ProductMaster.ProductID) AS Price,(SELECT top 1 MRP FROM ProductPriceList WHERE ProductID=ProductMaster.ProductID) AS MRP,(SELECT top 1 ShopSale FROM ProductPriceList WHERE ProductID=ProductMaster.ProductID) AS ShopSale FROM ProductMaster"
        Else
            strArr(0) = MainCat : strArr(1) = Category : strArr(2) = Brand : strArr(3) = Description : strArr(4) = StyleCode : strArr(5) = Shade : strArr(6) = sSize : strArr(7) = cboSQty.Text : strArr(8) = "hii"
            strPublicSQL = "Select ProductID,MainCategory,Category,Brand,[Description],StyleCode,Shade,sSize,Quantity,(SELECT top 1 PurRate FROM ProductPriceList WHERE ProductID=ProductMaster.ProductID) AS Price,(SELECT top 1 MRP FROM ProductPriceList WHERE ProductID=ProductMaster.ProductID) AS MRP,(SELECT top 1 ShopSale FROM ProductPriceList WHERE ProductID=ProductMaster.ProductID) AS ShopSale FROM ProductMaster Where "
        End If

        ' OleDb placeholders are positional. This loop adds each "?" and its value in the same
        ' index order, which keeps lstParams aligned with the SQL text.
        For n = 0 To strArr.Count - 1
            If Trim(strArr(n)) <> "ALL" Then
                If n = 0 Then strCriteria = strCriteria & ",[MainCategory] = ?" : lstParams.Add(MainCat)
                If n = 1 Then strCriteria = strCriteria & ",[Category] = ?" : lstParams.Add(Category)
                If n = 2 Then strCriteria = strCriteria & ",[Brand] = ?" : lstParams.Add(Brand)
                If n = 3 Then strCriteria = strCriteria & ",[Description] = ?" : lstParams.Add(Description)
                If n = 4 Then strCriteria = strCriteria & ",[StyleCode] = ?" : lstParams.Add(StyleCode)
                If n = 5 Then strCriteria = strCriteria & ",[Shade] = ?" : lstParams.Add(Shade)
                If n = 6 Then strCriteria = strCriteria & ",[sSize] = ?" : lstParams.Add(sSize)
                ' Quantity is compared as a number; Val turns non-numeric text into 0.
                If n = 7 Then strCriteria = strCriteria & ",[Quantity] = ?" : lstParams.Add(Val(cboSQty.Text))
            End If
        Next

        ' strCriteria starts with a comma, so element 0 is empty and the loop starts at 1. For
        ' example, ",[Brand] = ?,[Shade] = ?" becomes " AND [Brand] = ? AND [Shade] = ?". Mid from
        ' 6 drops the five-character " AND " and leaves "[Brand] = ? AND [Shade] = ?". With no
        ' criteria, the split yields one empty element and strCriteria2 stays empty.
        arrCriteria = Split(strCriteria, ",")
        For i = 1 To UBound(arrCriteria)
            strCriteria2 = strCriteria2 & " AND " & arrCriteria(i)
        Next
        strCriteria2 = Mid(strCriteria2, 6)
        strPublicSQL = strPublicSQL & " " & strCriteria2 & " ORDER BY ProductID"
        Dim ad As New OleDbDataAdapter(strPublicSQL, con)
        For Each objParam As Object In lstParams
            ad.SelectCommand.Parameters.AddWithValue("?", objParam)
        Next
        Dim ds As New DataSet
        ad.Fill(ds)
        dgvProduct.Rows.Clear()
        ' The grid starts with one row, and each result grows it by one before row i is written.
        ' It ends with one more row than there are results, and the last row is empty.
        dgvProduct.RowCount = 1
        mdiMain.PBLoad.Visible = True : mdiMain.PBLoad.Value = 0 : mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        For i = 0 To ds.Tables(0).Rows.Count - 1
            dgvProduct.RowCount += 1
            dgvProduct.Rows(i).Cells("ProductID").Value = ds.Tables(0).Rows(i).Item("ProductID").ToString
            dgvProduct.Rows(i).Cells("MainCategory").Value = ds.Tables(0).Rows(i).Item("MainCategory").ToString
            dgvProduct.Rows(i).Cells("Category").Value = ds.Tables(0).Rows(i).Item("Category").ToString
            dgvProduct.Rows(i).Cells("Brand").Value = ds.Tables(0).Rows(i).Item("Brand").ToString
            dgvProduct.Rows(i).Cells("Description").Value = ds.Tables(0).Rows(i).Item("Description").ToString
            dgvProduct.Rows(i).Cells("StyleCode").Value = ds.Tables(0).Rows(i).Item("StyleCode").ToString
            dgvProduct.Rows(i).Cells("Shade").Value = ds.Tables(0).Rows(i).Item("Shade").ToString
            dgvProduct.Rows(i).Cells("Size").Value = ds.Tables(0).Rows(i).Item("sSize").ToString
            dgvProduct.Rows(i).Cells("Quantity").Value = ds.Tables(0).Rows(i).Item("Quantity").ToString
            dgvProduct.Rows(i).Cells("Price").Value = ds.Tables(0).Rows(i).Item("Price").ToString
            dgvProduct.Rows(i).Cells("SaleRate").Value = ds.Tables(0).Rows(i).Item("MRP").ToString
            dgvProduct.Rows(i).Cells("ShopSale").Value = ds.Tables(0).Rows(i).Item("ShopSale").ToString
            dgvProduct.Rows(i).Cells("Barcode").Value = "Check Barcodes"
            ' Totals are re-read from the labels with Val. A null price gives "" and counts as 0.
            ' A row with quantity 3 at price 12.5 adds 3 to the quantity total and 37.5 to the
            ' value total.
            lblTotalQty.Text = Val(lblTotalQty.Text) + Val(ds.Tables(0).Rows(i).Item("Quantity").ToString)
            lblTotalValue.Text = Val(lblTotalValue.Text) + (Val(ds.Tables(0).Rows(i).Item("Quantity").ToString) * Val(ds.Tables(0).Rows(i).Item("Price").ToString))
            mdiMain.PBLoad.PerformStep()
        Next
        mdiMain.PBLoad.Value = 0 : mdiMain.PBLoad.Visible = False
    End Sub

    ''' <summary>
    ''' Turns each reader row into one ListViewItem: column 0 as the text, the rest as subitems. All
    ''' items are added in a single AddRange once the reader is exhausted. The reader is left open.
    ''' </summary>
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDbDataReader)
        Dim lstList As New List(Of ListViewItem)
        Dim x As String
        While myData.Read
            Dim objListViewItem As ListViewItem = New ListViewItem()
            ' A null first column becomes an empty item text.
            x = IIf(myData.IsDBNull(0), "", myData.GetValue(0))
            objListViewItem.Text = x
            Dim z As Integer
            For z = 1 To myData.FieldCount - 1
                ' A null column adds an empty subitem, so later values keep their columns.
                If Not myData.IsDBNull(z) Then
                    objListViewItem.SubItems.Add(myData.GetValue(z))
                Else
                    objListViewItem.SubItems.Add("")
                End If
            Next
            lstList.Add(objListViewItem)
        End While
        lvList.Items.AddRange(lstList.ToArray)
    End Sub

    ''' <summary>
    ''' Has no declared return type, so it returns Object. That is the open reader from the
    ''' ProductMasterGrid stored procedure on con, or the caught Exception itself, so a caller must
    ''' check which one came back.
    ''' </summary>
    Public Function GetDataSP()
        Dim cmd As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand
        Dim DataRead As System.Data.OleDb.OleDbDataReader
        Try
            cmd.Connection = con
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "ProductMasterGrid"
            DataRead = cmd.ExecuteReader()
            Return DataRead
        Catch objException As Exception
            Return objException
        End Try
    End Function

    ''' <summary>
    ''' Same contract as GetDataSP but runs the given SQL text. The result is either a reader or the
    ''' Exception object.
    ''' </summary>
    Public Function GetData(ByVal sSQL As String)
        Dim cmd As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand(sSQL)
        Dim DataRead As System.Data.OleDb.OleDbDataReader
        Try
            cmd.Connection = con
            DataRead = cmd.ExecuteReader()
            Return DataRead
        Catch objException As Exception
            Return objException
        End Try
    End Function

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' The button caption doubles as the mode flag: "&Cancel" means the entry panel is open.
        If cmdAdd.Text <> "&Cancel" Then
            ClearText()
            pnlEntry.Visible = True
            pnlEntry.BringToFront()
            cmdAdd.Text = "&Cancel"
            dgvProduct.Visible = False
            cmdSave.Enabled = True
            btclose.Enabled = False
            ' For a numeric ID from GetID, Format pads it to six digits, so 42 is shown as
            ' "000042".
            lblProductID.Text = Format(GetID("ProductMaster", "ProductID", ""), "000000")
            ' A new entry always saves as an insert.
            blnEdit = False
            pnlBillDetails.Visible = False
            pnlFilter.Visible = False
        Else
            ' Cancelling hides the entry panel and restores the grid and filters without saving
            ' anything.
            pnlEntry.Visible = False
            cmdAdd.Text = "&Add"
            dgvProduct.Visible = True
            cmdSave.Enabled = False
            btclose.Enabled = True
            pnlFilter.Visible = True
        End If
    End Sub

    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim cmd As OleDbCommand = New OleDbCommand
        cmd = New OleDbCommand
        If blnEdit = False Then
            ' The "~"-joined values must stay in the same order and number as the field list: ten
            ' for the insert and nine for the update, which leaves out the ID. The order pairs the
            ' Shortname box with the Barcode field and InnerQty with the last field.
            SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wDescription,wStyleCode,wShade,wsSize,wBarcode,cInnerQty", lblProductID.Text & "~" & txtMain.Text & "~" & txtCategory.Text & "~" & txtBrand.Text & "~" & txtDescription.Text & "~" & txtStyleCode.Text & "~" & txtColor.Text & "~" & txtSize.Text & "~" & txtShortname.Text & "~" & txtInnerQty.Text)
        Else
            ' The updated row is chosen by the ID shown in lblProductID.
            UpdateDetails("ProductMaster", "wMainCategory,wCategory,wBrand,wDescription,wStyleCode,wShade,wsSize,wBarcode,cInnerQty", txtMain.Text & "~" & txtCategory.Text & "~" & txtBrand.Text & "~" & txtDescription.Text & "~" & txtStyleCode.Text & "~" & txtColor.Text & "~" & txtSize.Text & "~" & txtShortname.Text & "~" & txtInnerQty.Text, "ProductID='" & lblProductID.Text & "'")
        End If
        If blnEdit = False Then
            MsgBox("New Product has been created successfully.")
        Else
            MsgBox("Product has been Updated successfully.")
        End If
        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"

        ' The grid is reloaded with the current filter selections, so the saved product shows only
        ' if it matches them.
        DisplayData(cboMainCat.Text, cboCategory.Text, cboBrand.Text, cboType.Text, cboStyleCode.Text, cboColor.Text, cboSize.Text)

        dgvProduct.Visible = True
        btclose.Enabled = True
        cmdSave.Enabled = False
    End Sub

    Private Sub btclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btclose.Click
        Me.Close()
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblStock.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Resets the entry boxes and the scan detail labels. Inner quantity defaults to 1, and both
    ''' history windows default to 15 days.
    ''' </summary>
    Private Sub ClearText()
        txtCategory.Text = ""
        txtDescription.Text = ""
        txtBrand.Text = ""
        txtStyleCode.Text = ""
        txtColor.Text = ""
        txtSize.Text = ""
        txtShortname.Text = ""
        txtInnerQty.Text = 1
        lblInnerQty.Text = 1

        lblApproval.Text = 0
        lblMRP.Text = 0
        lblProduct.Text = ""
        lblPurchase.Text = 0
        lblPurRate.Text = 0
        lblProductID.Text = ""
        lblQuantity.Text = 0
        lblReturn.Text = 0
        lblSale.Text = 0
        lblShopSale.Text = 0
        lblTax.Text = 0
        lblTotalQty.Text = 0
        lblTotalValue.Text = 0
        ' txtPDays is the number of days back that DisplayPurchase searches.
        txtPDays.Text = 15
        txtSDays.Text = 15
        lblScanProductID.Text = ""
    End Sub

    Private Sub cntrl_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScan.GotFocus, cboBrand.GotFocus, cboCategory.GotFocus, cboColor.GotFocus, cboMainCat.GotFocus, cboSize.GotFocus, cboStyleCode.GotFocus, cboType.GotFocus, txtPDays.GotFocus, txtSDays.GotFocus, cboSQty.GotFocus
        ' The shared flag lets cntrl_SelectedIndexChanged tell a selection made by the user on a
        ' focused control from a Text change made in code.
        GotFocus = True
        BackColorG(CType(sender, Control))
    End Sub

    Private Sub cntrl_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScan.LostFocus, cboBrand.LostFocus, cboCategory.LostFocus, cboColor.LostFocus, cboMainCat.LostFocus, cboSize.LostFocus, cboStyleCode.LostFocus, cboType.LostFocus, txtPDays.LostFocus, txtSDays.LostFocus, cboSQty.LostFocus
        GotFocus = False
        BackColorL(CType(sender, Control))
    End Sub

    Private Sub cntrl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMainCat.SelectedIndexChanged, cboSQty.SelectedIndexChanged, cboCategory.SelectedIndexChanged, cboColor.SelectedIndexChanged, cboSize.SelectedIndexChanged, cboStyleCode.SelectedIndexChanged, cboType.SelectedIndexChanged, cboBrand.SelectedIndexChanged
        ' Changes made while none of the listed controls has focus, such as during Load, do not
        ' re-query.
        If Not GotFocus Then Exit Sub
        DisplayData(cboMainCat.Text, cboCategory.Text, cboBrand.Text, cboType.Text, cboStyleCode.Text, cboColor.Text, cboSize.Text)
    End Sub

    Private Sub btBillBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBillBack.Click
        pnlBillDetails.Visible = False
    End Sub

    ''' <summary>
    ''' Builds an adapter for the query on con. The OleDbException handler comes before the general
    ''' one because it is the more specific type. Both rethrow with the original exception as the
    ''' inner exception.
    ''' </summary>
    Function GetDataAdeptor(ByVal QueryString As String) As OleDbDataAdapter
        Dim ad As New OleDbDataAdapter
        Try
            ad = New OleDbDataAdapter(QueryString, con)
            Return ad
        Catch oleDBExp As OleDbException
            Throw New Exception("Error Getting The Table", oleDBExp)
        Catch objExp As Exception
            Throw New Exception("Error Getting The DataAdapter", objExp)
        End Try
    End Function

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
    End Sub

    ''' <summary>
    ''' The two radio handlers only swap which of pnlSingle and pnlMore is shown on top.
    ''' </summary>
    Private Sub rbSingle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSingle.CheckedChanged
        pnlSingle.Visible = True
        pnlMore.Visible = False
        pnlSingle.BringToFront()
    End Sub

    Private Sub rbMore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMore.CheckedChanged
        pnlSingle.Visible = False
        pnlMore.Visible = True
        pnlMore.BringToFront()
    End Sub

    ''' <summary>
    ''' Runs on every text change, so a lookup happens for each character typed or scanned.
    ''' </summary>
    Private Sub txtScan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScan.TextChanged
        Dim strArray() As String
        If txtScan.Text = "" Then Exit Sub
        ' Matches the text against either ProductID or Barcode, with single quotes doubled for the
        ' SQL literal. The first returned field joins the seven descriptive columns with spaces
        ' into one product name.
        strArray = Split(GetColumnDataMulti("MainCategory + ' ' + Category + ' ' + Brand + ' ' + Description + ' ' + StyleCode + ' ' + Shade + ' ' + sSize,[InnerQty],[Quantity],[Approval],[ProductID]", "ProductMaster", "ProductID='" & Replace(txtScan.Text, "'", "''") & "' OR Barcode='" & Replace(txtScan.Text, "'", "''") & "'"), "~")

        ' A match returns several "~"-separated fields. No match leaves at most one element, and
        ' then the details are cleared.
        If UBound(strArray) > 0 Then
            lblProduct.Text = strArray(0)
            lblInnerQty.Text = strArray(1)
            ' Quantity is rounded to two decimals. A non-numeric value makes Convert.ToDecimal
            ' throw.
            lblQuantity.Text = Math.Round(Convert.ToDecimal(strArray(2)), 2)
            lblApproval.Text = strArray(3)
            lblScanProductID.Text = strArray(4)

            Dim strArray1() As String
            strArray1 = Split(GetColumnDataMulti("[PurRate],[MRP],[ShopSale],[Tax]", "ProductPriceList", "ProductID='" & Replace(lblScanProductID.Text, "'", "''") & "'"), "~")
            ' With no price row the lookup gives one empty field; the four are made up, and Val
            ' reads an empty one (no tax) as 0.
            ReDim Preserve strArray1(3)
            lblPurRate.Text = Math.Round(Val(strArray1(0)), 2)
            lblMRP.Text = Math.Round(Val(strArray1(1)), 2)
            lblShopSale.Text = Math.Round(Val(strArray1(2)), 2)
            lblTax.Text = Math.Round(Val(strArray1(3)), 2)
            ' Clearing the box raises TextChanged again, and that nested call stops at the
            ' empty-text check.
            txtScan.Text = ""
        Else
            ClearText()
        End If

        ' After ClearText, lblScanProductID is empty, so the history lookups run with an empty ID.
        DisplayPurchase(lblScanProductID.Text)
        DisplaySale(lblScanProductID.Text)
    End Sub

    ''' <summary>
    ''' Rebuilds lvPurchase for one product from the purchase records in the last txtPDays days, and
    ''' sums the purchased quantity into lblPurchase.
    ''' </summary>
    Private Sub DisplayPurchase(ByVal ProductID As String)
        lblPurchase.Text = 0

        With lvPurchase
            ' Clear removes columns as well as items, so the columns are re-added on every call.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            ' Column widths are fractions of the list width and total 99%. At a width of 500,
            ' BillNo is 75 pixels wide and Name is 150.
            .Columns.Add("BillNo", Integer.Parse(Math.Round(.Width * 0.15)), HorizontalAlignment.Center)
            .Columns.Add("Name", Integer.Parse(Math.Round(.Width * 0.3)), HorizontalAlignment.Center)
            .Columns.Add("Date", Integer.Parse(Math.Round(.Width * 0.14)), HorizontalAlignment.Center)
            .Columns.Add("Qty", Integer.Parse(Math.Round(.Width * 0.1)), HorizontalAlignment.Center)
            .Columns.Add("FreeQty", Integer.Parse(Math.Round(.Width * 0.1)), HorizontalAlignment.Center)
            .Columns.Add("PurRate", Integer.Parse(Math.Round(.Width * 0.1)), HorizontalAlignment.Center)
            .Columns.Add("Tax", Integer.Parse(Math.Round(.Width * 0.1)), HorizontalAlignment.Center)
            .Font = New Font("Agency FB", 11, FontStyle.Bold)
        End With

        ' The window runs from today minus txtPDays days through today, as Access #MM/dd/yyyy#
        ' literals. The escaped slashes keep "/" whatever the current culture's date separator.
        ' The ProductID is bound through the ? parameter.
        Dim LoginDataAdapter As New OleDb.OleDbDataAdapter("SELECT PurchaseInformation.BillNo,[PurchaseInformation.Name],[Date],[Quantity],[FreeQty],[PurRate],[Tax] FROM PurchaseInformation,PurchaseDetail WHERE PurchaseInformation.Transaction=PurchaseDetail.Transaction AND ProductID=? AND Date >= CDate( #" & Date.Today.AddDays(-(Val(txtPDays.Text))).ToString("MM\/dd\/yyyy") & "#)" & " AND Date <= CDate(#" & Date.Today.ToString("MM\/dd\/yyyy") & "#)", con)
        LoginDataAdapter.SelectCommand.Parameters.AddWithValue("?", ProductID)
        Dim ds As New DataSet()
        LoginDataAdapter.Fill(ds)

        mdiMain.PBLoad.Visible = True : mdiMain.PBLoad.Value = 0 : mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count

        Dim lstList As New List(Of ListViewItem)
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim obj As New ListViewItem
            ' Rows with an empty Name are skipped but still advance the progress bar.
            If ds.Tables(0).Rows(i).Item(1).ToString <> "" Then
                obj.Text = ds.Tables(0).Rows(i).Item(0).ToString
                obj.Font = New Font("Agency FB", 10)
                obj.SubItems.Add(ds.Tables(0).Rows(i).Item(1).ToString)
                obj.SubItems.Add(ds.Tables(0).Rows(i).Item("Date").ToString)
                obj.SubItems.Add(ds.Tables(0).Rows(i).Item("Quantity").ToString)
                ' Only Quantity is summed; FreeQty is shown but not counted.
                lblPurchase.Text = Val(lblPurchase.Text) + Val(ds.Tables(0).Rows(i).Item("Quantity").ToString)
                obj.SubItems.Add(ds.Tables(0).Rows(i).Item("FreeQty").ToString)
                obj.SubItems.Add(ds.Tables(0).Rows(i).Item("PurRate").ToString)
                obj.SubItems.Add(ds.Tables(0).Rows(i).Item("Tax").ToString)
                lstList.Add(obj)
                ' Shading uses the dataset index i, so skipped rows can break the alternation of
                ' the rows that are shown.
                If i Mod 2 = 0 Then obj.BackColor = Color.PowderBlue
            End If
            mdiMain.PBLoad.PerformStep()
        Next
        lvPurchase.Items.AddRange(lstList.ToArray)

        mdiMain.PBLoad.Value = 0 : mdiMain.PBLoad.Visible = False
    End Sub

End Class
