' Builds a counter bill in a grid from a product master and mirrors each added line into a queue
' table keyed by the value in cboMRP. The product master is loaded into dtProd on Load. Typing in
' txtScan either finds an exact ShortName match or lists prefix matches in lstProduct. Either path
' ends in DisplayScanRecord, which fills the grid's last row, recomputes the totals, appends a
' blank row and saves the line. Pressing Enter in cboMRP rebuilds the grid from the queue rows
' saved for that value.
Imports System.Data.OleDb

Public Class frmCounter
    ''' <summary>
    ''' Current product ID shared between the handlers: set by the TextChanged lookup or by Enter in
    ''' the list, then read by DisplayScanRecord.
    ''' </summary>
    Dim strProductID As String
    Private Sub frmCounter_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Cleared first so that Fill does not append the master rows to whatever dtProd already
        ' holds.
        dtProd.Clear()
        Dim adp As New OleDb.OleDbDataAdapter("SELECT * FROM HotelMaster", con)
        adp.Fill(dtProd)
    End Sub
    Private Sub txtScan_KeyDown(sender As Object, e As KeyEventArgs) Handles txtScan.KeyDown
        If (e.KeyCode = Keys.Down) Then
            lstProduct.Focus()
        End If
    End Sub

    Private Sub txtScan_TextChanged(sender As Object, e As EventArgs) Handles txtScan.TextChanged
        ' Also hit when DisplayScanRecord clears txtScan, because that assignment fires this
        ' handler again.
        If (txtScan.Text.Trim().Equals("")) Then
            Return
        End If

        strProductID = GetColumnData("ProductID", "HotelMaster", "ShortName='" & txtScan.Text.Replace("'", "''") & "'")
        ' Any lookup result other than 0 is treated as an exact ShortName hit, so the line is
        ' added without showing the list.
        If strProductID <> 0 Then
            Me.lstProduct.Visible = False

            DisplayScanRecord()
        Else
            Me.lstProduct.Visible = True
            With Me.lstProduct
                ' Clear removes columns as well as items, so re-adding the three columns on each
                ' keystroke does not stack them.
                .Clear()
                .View = View.Details
                .FullRowSelect = True
                .GridLines = True
                .Columns.Add("ProductID", 50, HorizontalAlignment.Center)
                .Columns.Add("Product", 300, HorizontalAlignment.Center)
                .Columns.Add("Rate", 50, HorizontalAlignment.Center)
            End With

            ' Prefix match on either column; typing "ch" selects rows whose Item or ShortName
            ' starts with "ch". Quotes are doubled so the filter expression stays valid.
            Dim dr() As DataRow = dtProd.Select("Item Like '" & txtScan.Text.Replace("'", "''") & "%' OR ShortName Like '" & txtScan.Text.Replace("'", "''") & "%'")
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = dr.Count

            Dim itm As List(Of ListViewItem) = New List(Of ListViewItem)
            Dim i As Integer
            For i = 0 To dr.Count - 1
                Dim lstItem As ListViewItem = New ListViewItem
                ' Rows with an empty ProductID are left out of the list and do not advance the
                ' progress bar.
                If dr(i).Item("ProductID").ToString() <> "" Then
                    lstItem.Text = dr(i).Item("ProductID").ToString()
                    lstItem.SubItems.Add(dr(i).Item("Item").ToString())
                    lstItem.SubItems.Add(dr(i).Item("Rate").ToString())
                    itm.Add(lstItem)
                    mdiMain.PBLoad.PerformStep()
                End If
            Next
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False

            ' Items are added in one batch after the loop rather than one at a time.
            Me.lstProduct.Items.AddRange(itm.ToArray)
        End If
    End Sub

    Private Sub lstProduct_KeyDown(sender As Object, e As KeyEventArgs) Handles lstProduct.KeyDown
        If e.KeyCode = Keys.Enter AndAlso lstProduct.SelectedItems.Count > 0 Then
            ' Setting Text fires TextChanged, which runs its own lookup; the next line then
            ' overwrites strProductID with the chosen ID.
            txtScan.Text = lstProduct.SelectedItems(0).SubItems(0).Text
            strProductID = txtScan.Text
            lstProduct.Visible = False
            DisplayScanRecord()
        ElseIf e.KeyData = Keys.Escape Then
            lstProduct.Visible = False
        End If
    End Sub


    Sub DisplayScanRecord()
        If Trim(txtScan.Text) = "" Then Exit Sub

        Dim iRow As Integer = 0

        lblTotal.Text = 0

        ' Targets the last row, which is normally the blank row appended after the previous add.
        ' An empty grid gets one row first.
        iRow = dgvDetails.RowCount - 1
        If dgvDetails.RowCount = 0 Then
            dgvDetails.RowCount = dgvDetails.RowCount + 1
            iRow = 0
        End If

        dgvDetails.Rows(iRow).Cells("SrNo").Value = iRow + 1
        dgvDetails.Rows(iRow).Cells("ProductID").Value = strProductID
        ' Matches on ShortName or ProductID, so this works both for a scanned short name and for
        ' an ID chosen from the list.
        Dim drRow() As DataRow = dtProd.Select("ShortName ='" & txtScan.Text.Replace("'", "''") & "' OR ProductID ='" & Replace(strProductID, "'", "''") & "'")
        ' On no match, SrNo and ProductID are already written, but totals, the new row and the
        ' save are skipped.
        If drRow.Count = 0 Then Exit Sub

        dgvDetails.Rows(iRow).Cells("Particulars").Value = drRow(0)("Item").ToString()
        dgvDetails.Rows(iRow).Cells("Quantity").Value = 1
        dgvDetails.Rows(iRow).Cells("Free").Value = "NO"
        dgvDetails.Rows(iRow).Cells("ShopSale").Value = drRow(0)("Rate").ToString()
        dgvDetails.Rows(iRow).Cells("T").Value = ""
        dgvDetails.Rows(iRow).Cells("DiscPer").Value = 0
        dgvDetails.Rows(iRow).Cells("Discount").Value = 0
        ' Quantity times rate minus discount; 1 × 120 − 0 gives 120.
        dgvDetails.Rows(iRow).Cells("Amount").Value = Val(dgvDetails.Rows(iRow).Cells("Quantity").Value) * Val(dgvDetails.Rows(iRow).Cells("ShopSale").Value) - Val(dgvDetails.Rows(iRow).Cells("Discount").Value)
        ' Extracts tax from a tax-inclusive amount: Amount − Amount/(1+T/100). T is "" here, so
        ' Val gives 0 and Tax is 0. With T=5 and Amount 105, Tax is 5.
        dgvDetails.Rows(iRow).Cells("Tax").Value = Math.Round(Val(dgvDetails.Rows(iRow).Cells("Amount").Value) - Val(dgvDetails.Rows(iRow).Cells("Amount").Value) / (1 + Val(dgvDetails.Rows(iRow).Cells("T").Value) / 100), 2)

        TotalQty()
        txtScan.Text = ""
        txtScan.Focus()
        CalculateAmount()
        ' Appends the blank row that the next scan fills.
        dgvDetails.RowCount = dgvDetails.RowCount + 1
        dgvDetails.FirstDisplayedScrollingRowIndex = iRow

        ' Seven values joined by "~" in the same order as the column list, starting with the
        ' cboMRP value.
        SaveDetails("HotelQueue", "wqTable,wProductID,wParticulars,iQuantity,cRate,cAmount,cDiscount", cboMRP.Text & "~" & dgvDetails.Rows(iRow).Cells("ProductID").Value & "~" & dgvDetails.Rows(iRow).Cells("Particulars").Value & "~" & dgvDetails.Rows(iRow).Cells("Quantity").Value & "~" & dgvDetails.Rows(iRow).Cells("ShopSale").Value & "~" & dgvDetails.Rows(iRow).Cells("Amount").Value & "~" & dgvDetails.Rows(iRow).Cells("Discount").Value)


    End Sub


    ''' <summary>
    ''' Sums Quantity through Val, so the trailing blank row adds 0.
    ''' </summary>
    Private Sub TotalQty()
        Dim i As Integer

        lblTotalQty.Text = 0
        For i = 0 To dgvDetails.RowCount - 1
            lblTotalQty.Text = Val(lblTotalQty.Text) + Val(dgvDetails.Rows(i).Cells("Quantity").Value)
        Next

    End Sub
    Private Sub CalculateAmount()

        lblTotal.Text = 0

        For i As Integer = 0 To dgvDetails.RowCount - 1
            ' The running total is rounded to 2 decimals before each addition.
            lblTotal.Text = Math.Round(Val(lblTotal.Text), 2) + Convert.ToDouble(Convert.ToDecimal(Val(dgvDetails.Rows(i).Cells("Amount").Value)))
        Next

        ' Subtotal minus discount plus other, rounded to a whole number. 249.5 − 10 + 5 = 244.5
        ' becomes 244, because Math.Round sends halves to the even number.
        lblGrandtotal.Text = Math.Round(Val(lblTotal.Text) - Val(txtDiscount.Text) + Val(txtOther.Text))
        txtPaid.Text = Val(lblGrandtotal.Text)


    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Hides instead of closing, so the grid and dtProd survive until the form is shown again.
        Me.Visible = False
        mdiMain.lblHotel.ForeColor = Color.White
    End Sub
    Private Sub cboMRP_KeyDown(sender As Object, e As KeyEventArgs) Handles cboMRP.KeyDown
        If e.KeyCode = Keys.Enter Then
            DisplayData()
            txtScan.Focus()
        End If
    End Sub
    Private Sub DisplayData()
        Dim da As New OleDbDataAdapter("SELECT * FROM HotelQueue WHERE qTable=?", con)
        ' OleDb binds by position to the "?", so the parameter name is not used for matching.
        da.SelectCommand.Parameters.AddWithValue("@qTable", cboMRP.Text)
        Dim ds As New DataSet
        da.Fill(ds)
        Dim i As Integer
        dgvDetails.Rows.Clear()
        ' Starts with one row; each loop pass adds another, leaving a blank row at the end for the
        ' next scan.
        dgvDetails.RowCount = 1

        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count

        For i = 0 To ds.Tables(0).Rows.Count - 1
            dgvDetails.Rows(i).Cells("SrNo").Value = i + 1
            dgvDetails.Rows(i).Cells("ProductID").Value = ds.Tables(0).Rows(i)("ProductID").ToString()
            dgvDetails.Rows(i).Cells("Particulars").Value = ds.Tables(0).Rows(i)("Particulars").ToString()
            dgvDetails.Rows(i).Cells("Quantity").Value = ds.Tables(0).Rows(i)("Quantity").ToString()
            dgvDetails.Rows(i).Cells("ShopSale").Value = ds.Tables(0).Rows(i)("Rate").ToString()

            dgvDetails.Rows(i).Cells("Discount").Value = ds.Tables(0).Rows(i)("Discount").ToString()
            dgvDetails.Rows(i).Cells("Amount").Value = ds.Tables(0).Rows(i)("Amount").ToString()

            dgvDetails.RowCount = dgvDetails.RowCount + 1
            mdiMain.PBLoad.PerformStep()
        Next
        TotalQty()
        CalculateAmount()
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

End Class
