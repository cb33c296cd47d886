' Lists products, with their price-list barcodes, in a stock grid filtered by eight dropdowns, and
' totals their quantity. Load fills each dropdown with distinct ProductMaster values, sets them
' all to "ALL" and then calls LoadForm. The focus handlers keep the shared GotFocus flag, and a
' selection change rebuilds the grid only while one of the dropdowns has focus. DisplayData turns
' every filter that is not "ALL" into an SQL condition, loads the matching rows into a DataSet and
' copies them into dgvStock while it moves the main window's progress bar.
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class frmPurchaseStockwise
    Inherits System.Windows.Forms.Form

    Private Sub frmPurchaseStockwise_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load


        ' Cleared first so that any SelectedIndexChanged raised while the combos are filled and
        ' set to "ALL" exits early and runs no query.
        GotFocus = False
        FillCombo(cboMainCat, "SELECT DISTINCT MainCategory FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboCategory, "SELECT DISTINCT Category FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboBrand, "SELECT DISTINCT Brand FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboType, "SELECT DISTINCT Description FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboStyleCode, "SELECT DISTINCT StyleCode FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboColor, "SELECT DISTINCT Shade FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboSize, "SELECT DISTINCT sSize FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboSQty, "SELECT DISTINCT Quantity FROM ProductMaster", "ProductMaster", 1)

        ' "ALL" is the value that DisplayData reads as "no filter on this column".
        cboMainCat.Text = "ALL"
        cboCategory.Text = "ALL"
        cboBrand.Text = "ALL"
        cboType.Text = "ALL"
        cboStyleCode.Text = "ALL"
        cboColor.Text = "ALL"
        cboSize.Text = "ALL"
        cboSQty.Text = "ALL"

        LoadForm()
    End Sub

#Region "UserDefinedFunctions"
    ''' <summary>
    ''' The quantity filter is not a parameter and is read directly from cboSQty.Text, so the caller
    ''' must have that combo set as well.
    ''' </summary>
    Private Sub DisplayData(ByVal MainCat As String, ByVal Category As String, ByVal Brand As String, ByVal Description As String, ByVal StyleCode As String, ByVal Shade As String, ByVal sSize As String)

        lblTotalQty.Text = 0
        Dim CNT As Integer
        Dim Row As Integer
        Dim lstX As List(Of ListViewItem) = New List(Of ListViewItem)
        ' Nine slots, indices 0 to 8, but only slots 0 to 7 map to a column, so slot 8 never adds
        ' a condition.
        Dim ary(8) As String
        Dim M_WhereCondition As String
        Dim tmpArray() As String
        Dim StrV As String = ""

        ' When every filter is "ALL", the SQL ends after the join condition with no trailing And,
        ' and StrV stays empty, so no condition is appended.
        If MainCat = "ALL" And Category = "ALL" And Brand = "ALL" And Description = "ALL" And _
            StyleCode = "ALL" And Shade = "ALL" _
        And sSize = "ALL" And cboSQty.Text = "ALL" Then

            ary(0) = "ALL"
            ary(1) = "ALL"
            ary(2) = "ALL"
            ary(3) = "ALL"
            ary(4) = "ALL"
            ary(5) = "ALL"
            ary(6) = "ALL"
            ary(7) = "ALL"
            ary(8) = "ALL"
            strPublicSQL = "SELECT ProductMaster.ProductID,MainCategory,Category,Brand,[Description],StyleCode,Shade,sSize,Quantity,PurRate,MRP,ShopSale,ProductPriceList.Barcode FROM ProductMaster,ProductPriceList Where ProductMaster.ProductID=ProductPriceList.ProductID "

        Else
            ary(0) = MainCat
            ary(1) = Category
            ary(2) = Brand
            ary(3) = Description
            ary(4) = StyleCode
            ary(5) = Shade
            ary(6) = sSize
            ary(7) = cboSQty.Text
            strPublicSQL = "Select ProductMaster.ProductID,MainCategory,Category,Brand,[Description],StyleCode,Shade,sSize,Quantity,PurRate,MRP,ShopSale,ProductPriceList.Barcode FROM ProductMaster,ProductPriceList Where ProductMaster.ProductID=ProductPriceList.ProductID And "
        End If

        Dim Length As Integer = ary.Count - 1
        CNT = 0
        For CNT = 0 To Length
            ' Example: MainCat "SHIRTS", Size "M" and the rest "ALL" give StrV = separator +
            ' "[MainCategory] = 'SHIRTS'" + separator + "[sSize] = 'M'".
            If Trim(ary(CNT)) <> "ALL" Then
                If CNT = 0 Then
                    ' Single quotes are doubled so that a value such as O'Neil stays inside the
                    ' SQL string literal.
                    StrV = StrV & vbNullChar & "[MainCategory] = '" & Replace(MainCat, "'", "''") & "'"
                End If
                If CNT = 1 Then
                    StrV = StrV & vbNullChar & "[Category] = '" & Replace(Category, "'", "''") & "'"
                End If
                If CNT = 2 Then
                    StrV = StrV & vbNullChar & "[Brand] = '" & Replace(Brand, "'", "''") & "'"
                End If
                If CNT = 3 Then
                    StrV = StrV & vbNullChar & "[Description] = '" & Replace(Description, "'", "''") & "'"
                End If
                If CNT = 4 Then
                    StrV = StrV & vbNullChar & "[StyleCode] = '" & Replace(StyleCode, "'", "''") & "'"
                End If

                If CNT = 5 Then
                    StrV = StrV & vbNullChar & "[Shade] = '" & Replace(Shade, "'", "''") & "'"
                End If
                If CNT = 6 Then
                    StrV = StrV & vbNullChar & "[sSize] = '" & Replace(sSize, "'", "''") & "'"
                End If
                If CNT = 7 Then
                    ' Quantity is compared as a number, and Val keeps only the leading digits, so
                    ' text with no number yields "[Quantity] = 0".
                    StrV = StrV & vbNullChar & "[Quantity] = " & CStr(Val(cboSQty.Text)) & ""
                End If

            End If
        Next
        ' StrV always starts with the separator, so element 0 of the split is empty and the loop starts
        ' at 1.
        tmpArray = Split(StrV, vbNullChar)
        For i As Integer = 1 To UBound(tmpArray)
            M_WhereCondition = M_WhereCondition & " AND " & tmpArray(i)
        Next i
        ' Each piece was prefixed with " AND " (five characters), so starting at character 6 drops
        ' the first one. The example above becomes "[MainCategory] = 'SHIRTS' AND [sSize] = 'M'",
        ' which follows the SQL's trailing And.
        M_WhereCondition = Mid(M_WhereCondition, 6)
        strPublicSQL = strPublicSQL & " " & M_WhereCondition & " ORDER BY ProductPriceList.PNo"


        Dim adpP As OleDbDataAdapter = New OleDbDataAdapter(strPublicSQL, con)
        Dim dsP As DataSet = New DataSet
        adpP.Fill(dsP)
        dgvStock.Rows.Clear()

        ' The grid starts with one row and gains one per result before row Row is written, so
        ' result rows fill indices 0 to n-1 and the final row stays blank.
        dgvStock.RowCount = 1

        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        ' Maximum equals the row count, and each row sets Value to Row + 1, so the bar reaches
        ' Maximum exactly on the last row.
        mdiMain.PBLoad.Maximum = dsP.Tables(0).Rows.Count


        For Row = 0 To dsP.Tables(0).Rows.Count - 1
            dgvStock.RowCount = dgvStock.RowCount + 1


            dgvStock.Rows(Row).Cells("gProductID").Value = dsP.Tables(0).Rows(Row)("ProductID").ToString
            dgvStock.Rows(Row).Cells("gProduct").Value = dsP.Tables(0).Rows(Row)("MainCategory").ToString & " " & dsP.Tables(0).Rows(Row)("Category").ToString & " " & _
                    dsP.Tables(0).Rows(Row)("Brand").ToString & " " & dsP.Tables(0).Rows(Row)("StyleCode").ToString & " " & dsP.Tables(0).Rows(Row)("Shade").ToString & " " & _
                    dsP.Tables(0).Rows(Row)("sSize").ToString & " " & dsP.Tables(0).Rows(Row)("Description").ToString

            dgvStock.Rows(Row).Cells("gQuantity").Value = dsP.Tables(0).Rows(Row)("Quantity").ToString
            dgvStock.Rows(Row).Cells("gBarcode").Value = dsP.Tables(0).Rows(Row)("Barcode").ToString

            ' The running total is stored as label text and re-read with Val on each row. For
            ' example, quantities 5 then 3 show 8.
            lblTotalQty.Text = Val(lblTotalQty.Text) + Val(dsP.Tables(0).Rows(Row)("Quantity").ToString)
            mdiMain.PBLoad.Value = Row + 1

        Next

        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False

    End Sub
#End Region


#Region "Events"
    Private Sub cntrl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSQty.GotFocus, cboMainCat.GotFocus, cboSize.GotFocus, cboColor.GotFocus, cboStyleCode.GotFocus, cboType.GotFocus, cboBrand.GotFocus, cboCategory.GotFocus   'Handles all controls focus
        ' The shared flag lets cntrl_SelectedIndexChanged tell a user's choice apart from changes
        ' made in code.
        GotFocus = True
        BackColorG(sender)
    End Sub

    Private Sub cntrl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSQty.LostFocus, cboMainCat.LostFocus, cboSize.LostFocus, cboColor.LostFocus, cboStyleCode.LostFocus, cboType.LostFocus, cboBrand.LostFocus, cboCategory.LostFocus
        GotFocus = False
        BackColorL(sender)
    End Sub

    Private Sub cntrl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSQty.SelectedIndexChanged, cboMainCat.SelectedIndexChanged, cboSize.SelectedIndexChanged, cboColor.SelectedIndexChanged, cboStyleCode.SelectedIndexChanged, cboType.SelectedIndexChanged, cboBrand.SelectedIndexChanged, cboCategory.SelectedIndexChanged
        ' Without this check, filling or setting the combos in code would run a full query and
        ' rebuild the grid.
        If GotFocus = False Then Exit Sub
        blnFromSearch = False
        ' Every change re-queries with all eight current filter values, not only the combo that
        ' changed.
        DisplayData(cboMainCat.Text, cboCategory.Text, cboBrand.Text, cboType.Text, cboStyleCode.Text, cboColor.Text, cboSize.Text)
    End Sub
#End Region

End Class
