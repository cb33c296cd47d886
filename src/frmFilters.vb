' Lets the user narrow ProductMaster through seven cascading filter combos, or through a text
' search, and hands the chosen product back to frmSale. When a value is picked in a focused combo,
' FilterData builds an AND condition from that combo and the ones before it in a fixed order, then
' refills the later combos. It then calls FindProduct, which writes the matching ProductIDs into
' lblProduct as a comma-prefixed list. That list drives the refill of the shop combo and the Enter
' key handling. Typing in txtProduct runs DisplayProduct instead, which lists prefix matches in
' lstProduct.
Imports System.Data.OleDb
Public Class frmFilters
    ''' <summary>
    ''' True only while one of the filter combos has focus. Selection changes made while it is
    ''' False, such as the Load assignments, skip filtering.
    ''' </summary>
    Private gotF As Boolean

    Private Sub frmFilters_Load(sender As Object, e As EventArgs) Handles Me.Load
        FillCombo(cboMainCat, "SELECT DISTINCT MainCategory FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboCategory, "SELECT DISTINCT Category FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboBrand, "SELECT DISTINCT Brand FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboDescription, "SELECT DISTINCT Description FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboStyleCode, "SELECT DISTINCT StyleCode FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboColor, "SELECT DISTINCT Shade FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboSize, "SELECT DISTINCT sSize FROM ProductMaster", "ProductMaster", 1)
        ' The shop combo starts with every ShopSale value in the price list. After a filter
        ' narrows the products, it is reloaded with only their prices.
        FillCombo(cboShop, "SELECT DISTINCT ShopSale FROM ProductPriceList", "ProductMaster", 1)

        ' "ALL" is the literal that means no filter. FilterData and FindProduct compare against
        ' this exact text, so every combo must start on it.
        cboMainCat.Text = "ALL"
        cboCategory.Text = "ALL"
        cboBrand.Text = "ALL"
        cboDescription.Text = "ALL"
        cboStyleCode.Text = "ALL"
        cboColor.Text = "ALL"
        cboSize.Text = "ALL"
        cboShop.Text = "ALL"
    End Sub

    Private Sub CNTRL_KeyDown(sender As Object, e As KeyEventArgs) Handles cboMainCat.KeyDown, cboCategory.KeyDown, cboDescription.KeyDown, cboBrand.KeyDown, cboStyleCode.KeyDown, cboSize.KeyDown, cboColor.KeyDown, Me.KeyDown, cboShop.KeyDown
        If e.KeyData = Keys.Enter Then
            ' Acts only when the label is exactly seven characters: the leading comma plus six
            ' more. Mid from position 2 drops the comma, so ",AB1234" sends "AB1234" to the scan
            ' box.
            If lblProduct.Text.Length = 7 Then
                Me.Visible = False
                frmSale.gblScan.Text = Mid(lblProduct.Text, 2)
                frmSale.gblMRP.Text = cboShop.Text
                frmSale.gblMRP.Focus()
                ' If the form was shown modally, setting DialogResult also closes it.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        ElseIf e.KeyData = Keys.Escape Then
            Me.Visible = False
        End If
    End Sub

    Private Sub CNTRL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMainCat.SelectedIndexChanged, cboCategory.SelectedIndexChanged, cboDescription.SelectedIndexChanged, cboBrand.SelectedIndexChanged, cboStyleCode.SelectedIndexChanged, cboSize.SelectedIndexChanged, cboColor.SelectedIndexChanged
        If gotF = True Then
            ' Each combo's Tag must hold its position in FilterData's order, 0 for main category
            ' through 6 for colour, because FilterData uses it as an array index.
            FilterData(sender.tag)
            If lblProduct.Text.Length > 1 Then
                ' Turns the comma list into a quoted IN list. For example, ",A1,B2" loses its
                ' first character, and each comma becomes "','", giving IN ('A1','B2').
                FillCombo(cboShop, "SELECT DISTINCT ShopSale FROM ProductPriceList WHERE ProductID IN ('" & Replace(Replace(lblProduct.Text.Substring(1), "'", "''"), ",", "','") & "')", "ProductPriceList", 0)
            End If
        End If
    End Sub

    Private Sub CNTRL_GotFocus(sender As Object, e As EventArgs) Handles cboMainCat.GotFocus, cboCategory.GotFocus, cboDescription.GotFocus, cboBrand.GotFocus, cboStyleCode.GotFocus, cboSize.GotFocus, cboColor.GotFocus, cboShop.GotFocus
        With sender
            ' Selects the whole text on entry, so typing replaces the current value.
            .SelectionStart = 0
            .SelectionLength = Len(sender.Text)
        End With
        gotF = True
        BackColorG(sender)
    End Sub

    Private Sub CNTRL_LostFocus(sender As Object, e As EventArgs) Handles cboMainCat.LostFocus, cboCategory.LostFocus, cboDescription.LostFocus, cboBrand.LostFocus, cboStyleCode.LostFocus, cboSize.LostFocus, cboColor.LostFocus, cboShop.LostFocus
        BackColorL(sender)
        gotF = False
    End Sub

    Private Sub FilterData(Index As Integer)
        Dim SplitV() As String
        Dim I As Integer, J As Integer
        Dim FV As String = "", FK As String, MyH As String = ""
        Dim SQL As String
        ' Both arrays share one order: main category, category, description, brand, size, style
        ' code, shade. A combo can only filter the combos that come after it in this order.
        Dim FromFill(6) As String, ToFill(6) As String

        FromFill(0) = cboMainCat.Text
        FromFill(1) = cboCategory.Text
        FromFill(2) = cboDescription.Text
        FromFill(3) = cboBrand.Text
        FromFill(4) = cboSize.Text
        FromFill(5) = cboStyleCode.Text
        FromFill(6) = cboColor.Text

        ToFill(0) = "MainCategory"
        ToFill(1) = "Category"
        ToFill(2) = "Description"
        ToFill(3) = "Brand"
        ToFill(4) = "sSize"
        ToFill(5) = "StyleCode"
        ToFill(6) = "Shade"

        ' A specific value narrows the later combos. Choosing "ALL" only resets them when the main
        ' category is also "ALL". Otherwise the later lists are left as they are.
        If FromFill(Index) <> "ALL" Then
            ' Conditions come only from the changed combo and the ones before it. For example,
            ' with Category "Shirts" and Brand "X" chosen at index 3, the clause is "Category =
            ' 'Shirts' AND Brand = 'X'".
            For J = 0 To Index
                If FromFill(J) <> "ALL" Then
                    If J = 0 Then FV = FV & vbNullChar & "MainCategory = '" & Replace(FromFill(J), "'", "''") & "'"
                    If J = 1 Then FV = FV & vbNullChar & "Category = '" & Replace(FromFill(J), "'", "''") & "'"
                    If J = 2 Then FV = FV & vbNullChar & "Trim(Description) = '" & Replace(FromFill(J), "'", "''") & "'"
                    If J = 3 Then FV = FV & vbNullChar & "Brand = '" & Replace(FromFill(J), "'", "''") & "'"
                    If J = 4 Then FV = FV & vbNullChar & "[sSize] = '" & Replace(FromFill(J), "'", "''") & "'"
                    If J = 5 Then FV = FV & vbNullChar & "Stylecode = '" & Replace(FromFill(J), "'", "''") & "'"
                    If J = 6 Then FV = FV & vbNullChar & "[Shade] = '" & Replace(FromFill(J), "'", "''") & "'"
                End If
            Next

            ' Each condition starts with a vbNullChar separator, so element 0 of the split is empty
            ' and the loop starts at 1. For example, conditions Category = 'X' and Brand = 'Y'
            ' become " AND Category = 'X' AND Brand = 'Y'".
            SplitV = Split(FV, vbNullChar)
            For J = 1 To UBound(SplitV)
                MyH = MyH & " AND " & SplitV(J)
            Next
            ' Mid is 1-based, so starting at position 6 drops the five characters of the leading "
            ' AND ".
            MyH = Mid(MyH, 6)

            ' Every combo after the changed one is reloaded with the distinct values that still
            ' match the clause built above.
            For I = (Index + 1) To FromFill.Count - 1
                If I = 0 Then FK = "MainCategory"
                If I = 1 Then FK = "Category"
                If I = 2 Then FK = "Description"
                If I = 3 Then FK = "Brand"
                If I = 4 Then FK = "[sSize]"
                If I = 5 Then FK = "StyleCode"
                If I = 6 Then FK = "[Shade]"
                SQL = "Select Distinct " & FK & " From ProductMaster Where " & MyH
                If ToFill(I) = "MainCategory" Then FillCombo(cboMainCat, SQL, FK, 1)
                If ToFill(I) = "Category" Then FillCombo(cboCategory, SQL, FK, 1)
                If ToFill(I) = "Description" Then FillCombo(cboDescription, SQL, FK, 1)
                If ToFill(I) = "Brand" Then FillCombo(cboBrand, SQL, FK, 1)
                If ToFill(I) = "sSize" Then FillCombo(cboSize, SQL, FK, 1)
                If ToFill(I) = "StyleCode" Then FillCombo(cboStyleCode, SQL, FK, 1)
                If ToFill(I) = "Shade" Then FillCombo(cboColor, SQL, FK, 1)
                ' Marks this slot as done.
                ToFill(I) = "ALL"
            Next
        ElseIf FromFill(0) = "ALL" Then
            For I = 0 To FromFill.Count - 1
                If I = 1 Then FK = "Category"
                If I = 2 Then FK = "Description"
                If I = 3 Then FK = "Brand"
                If I = 4 Then FK = "[sSize]"
                If I = 5 Then FK = "StyleCode"
                If I = 6 Then FK = "[Shade]"
                SQL = "Select Distinct " & FK & " From ProductMaster"
                If ToFill(I) = "Category" Then FillCombo(cboCategory, SQL, FK, 1)
                If ToFill(I) = "Description" Then FillCombo(cboDescription, SQL, FK, 1)
                If ToFill(I) = "Brand" Then FillCombo(cboBrand, SQL, FK, 1)
                If ToFill(I) = "sSize" Then FillCombo(cboSize, SQL, FK, 1)
                If ToFill(I) = "StyleCode" Then FillCombo(cboStyleCode, SQL, FK, 1)
                If ToFill(I) = "Shade" Then FillCombo(cboColor, SQL, FK, 1)
            Next
        End If
        ' Runs after every branch, so lblProduct always reflects all seven combos, not just the
        ' changed one.
        FindProduct(cboMainCat.Text, cboCategory.Text, cboBrand.Text, cboDescription.Text, cboSize.Text, cboStyleCode.Text, cboColor.Text)
    End Sub

    Private Sub FindProduct(MainCategory As String, Category As String, Brand As String, Description As String, sSize As String, StyleCode As String, Shade As String)
        Dim I As Integer, J As Integer
        Dim Fv(6) As String
        Dim MyH As String = ""
        Dim M() As String
        Dim FinalV As String = ""
        Dim da As OleDbDataAdapter
        Dim ds As DataSet

        ' Cleared first, because the loop below only appends.
        lblProduct.Text = ""

        ' With every value "ALL", no WHERE is added. FinalV stays empty, so only a trailing space
        ' is appended to the query.
        If Description = "ALL" And sSize = "ALL" And Brand = "ALL" And Category = "ALL" And MainCategory = "ALL" And StyleCode = "ALL" And Shade = "ALL" Then
            Fv(0) = "ALL"
            Fv(1) = "ALL"
            Fv(2) = "ALL"
            Fv(3) = "ALL"
            Fv(4) = "ALL"
            Fv(5) = "ALL"
            Fv(6) = "ALL"

            strSQL = "SELECT * FROM ProductMaster"
        Else
            Fv(0) = MainCategory
            Fv(1) = Category
            Fv(2) = Description
            Fv(3) = Brand
            Fv(4) = sSize
            Fv(5) = StyleCode
            Fv(6) = Shade

            strSQL = "SELECT * FROM ProductMaster Where "
        End If

        For J = 0 To Fv.Count - 1
            ' Trim is applied here, so a value padded with spaces around "ALL" also counts as no
            ' filter.
            If Trim(Fv(J)) <> "ALL" Then
                If J = 0 Then MyH = MyH & vbNullChar & "MainCategory = '" & Replace(MainCategory, "'", "''") & "'"
                If J = 1 Then MyH = MyH & vbNullChar & "Category = '" & Replace(Category, "'", "''") & "'"
                If J = 2 Then MyH = MyH & vbNullChar & "Description = '" & Replace(Description, "'", "''") & "'"
                If J = 3 Then MyH = MyH & vbNullChar & "Brand = '" & Replace(Brand, "'", "''") & "'"
                If J = 4 Then MyH = MyH & vbNullChar & "[sSize] = '" & Replace(sSize, "'", "''") & "'"
                If J = 5 Then MyH = MyH & vbNullChar & "[StyleCode] = '" & Replace(StyleCode, "'", "''") & "'"
                If J = 6 Then MyH = MyH & vbNullChar & "Shade = '" & Replace(Shade, "'", "''") & "'"
            End If
        Next

        ' Same leading-separator split and " AND " trim as in FilterData.
        M = Split(MyH, vbNullChar)
        For I = 1 To UBound(M)
            FinalV = FinalV & " AND " & M(I)
        Next

        ' Same as in FilterData: this strips the leading " AND " from the joined conditions.
        FinalV = Mid(FinalV, 6)
        strSQL = strSQL & " " & FinalV
        J = 0

        da = New OleDbDataAdapter(strSQL, con)
        ds = New DataSet
        da.Fill(ds)
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        For I = 0 To ds.Tables(0).Rows.Count - 1
            ' Rows with an empty ProductID are left out of the list and do not advance the
            ' progress bar.
            If ds.Tables(0).Rows(I)("ProductID").ToString <> "" Then
                ' Builds ",id1,id2,..." with a leading comma. The Enter handler and the shop
                ' refill both expect that first comma.
                lblProduct.Text = lblProduct.Text & "," & ds.Tables(0).Rows(I)("ProductID").ToString
                mdiMain.PBLoad.PerformStep()
            End If
        Next
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    Private Sub DisplayProduct()
        Dim I As Integer, J As Integer, MyW As Integer
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim Items As New List(Of ListViewItem)
        lblProduct.Text = ""
        MyW = 0
        ' OleDb binds "?" markers by position, not by name. The seven values added below fill them
        ' in order, so their count must stay seven.
        strSQL = "SELECT * FROM ProductMaster WHERE MainCategory Like ? OR Category Like ? OR Brand Like ? OR Description Like ? OR sSize Like ? OR Stylecode Like ? OR Shade Like ?"
        da = New OleDbDataAdapter(strSQL, con)
        For J = 1 To 7
            ' Appending "%" makes each LIKE match values that start with the typed text. Any one
            ' of the seven columns matching is enough to include the row.
            da.SelectCommand.Parameters.AddWithValue("@p" & J, txtProduct.Text & "%")
        Next
        ds = New DataSet
        da.Fill(ds)

        ' The ID and barcode columns take 12 percent of the list width, converted to an Integer.
        ' For example, a width of 800 gives 96.
        MyW = Me.lstProduct.Width * 0.12
        With lstProduct
            ' Clear removes the columns as well as the rows, so they are added again on every
            ' search.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("ProductID", MyW, HorizontalAlignment.Center)
            .Columns.Add("Product", 300, HorizontalAlignment.Center)
            .Columns.Add("Quantity", 50, HorizontalAlignment.Center)
            .Columns.Add("ShopSale", 50, HorizontalAlignment.Center)
            .Columns.Add("MRP", 50, HorizontalAlignment.Center)
            .Columns.Add("Barcode", MyW, HorizontalAlignment.Center)
        End With

        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        For I = 0 To ds.Tables(0).Rows.Count - 1
            Dim LIT As ListViewItem = New ListViewItem
            If ds.Tables(0).Rows(I)("ProductID").ToString <> "" Then
                LIT.Text = ds.Tables(0).Rows(I)("ProductID").ToString
                LIT.SubItems.Add(ds.Tables(0).Rows(I)("MainCategory").ToString & " " & ds.Tables(0).Rows(I)("Category").ToString & " " & ds.Tables(0).Rows(I)("Brand").ToString & " " & ds.Tables(0).Rows(I)("Description").ToString & " " & ds.Tables(0).Rows(I)("StyleCode").ToString & " " & ds.Tables(0).Rows(I)("Shade").ToString)
                LIT.SubItems.Add(ds.Tables(0).Rows(I)("Quantity").ToString)
                ' ShopSale and MRP are left blank so that the Barcode value lines up with its
                ' column.
                LIT.SubItems.Add("")
                LIT.SubItems.Add("")
                LIT.SubItems.Add(ds.Tables(0).Rows(I)("Barcode").ToString)

                lblProduct.Text = lblProduct.Text & "," & ds.Tables(0).Rows(I)("ProductID").ToString
                Items.Add(LIT)
                mdiMain.PBLoad.PerformStep()
            End If
        Next
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
        ' Rows are collected first and added in one call, not one at a time inside the loop.
        lstProduct.Items.AddRange(Items.ToArray)
    End Sub

    Private Sub txtProduct_KeyDown(sender As Object, e As KeyEventArgs) Handles txtProduct.KeyDown
        If e.KeyData = Keys.Escape Then
            Me.Visible = False
        End If
    End Sub

    Private Sub txtProduct_TextChanged(sender As Object, e As EventArgs) Handles txtProduct.TextChanged
        ' Searches again on every change to the text, including each keystroke.
        DisplayProduct()
    End Sub

    Private Sub lstProduct_KeyDown(sender As Object, e As KeyEventArgs) Handles lstProduct.KeyDown
        If e.KeyCode = Keys.Return AndAlso lstProduct.SelectedItems.Count > 0 Then
            ' Only the ProductID goes back to frmSale here. Unlike the combo path, gblMRP is not
            ' set and DialogResult is not changed.
            frmSale.gblScan.Text = lstProduct.SelectedItems(0).SubItems(0).Text
            frmSale.gblScan.Focus()
            Me.Visible = False
        ElseIf e.KeyData = Keys.Escape Then
            Me.Visible = False
        End If
    End Sub

End Class
