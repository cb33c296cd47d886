' Shows a vendor's purchase bills, their payments and purchase-return credits, and records new
' payments against the open bills. Choosing a status fills the vendor list; choosing a vendor
' fills the bill grid, the balance totals and the payment history, and clicking a bill narrows
' that history to payments that touched it. The payment panel lists open bills oldest first and
' spreads a typed amount over them in that order. Saving writes a VendorOS header and one
' VendorOSDetail row for each bill that received money, and moves that money from Balance to Paid
' on the bill; deleting a payment moves it back first. The shared lvDetails list changes layout by
' mode: payment history, or open return credits when goods-return mode is picked.
Imports System.Data.OleDb
Public Class frmOSVendor

    ''' <summary>
    ''' Wired to btnExit, not btnClose: closes the form and resets the main window's vendor label
    ''' colour to white.
    ''' </summary>
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Me.Close()
        mdiMain.lblVendorOS.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Setting the first status raises cboStatus_SelectedIndexChanged, which fills the vendor list.
    ''' The bill-wise button stays off until a bill is clicked, because its handler reads the
    ''' selected row of lstProduct.
    ''' </summary>
    Private Sub frmVendorOutstanding_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        cboStatus.SelectedIndex = 0
        pnlPartPayment.Visible = False
        btnPPBillwise.Enabled = False
    End Sub

    ''' <summary>
    ''' Refills the vendor list by status: PAID takes names having a bill at zero or below, UNPAID
    ''' names having a bill above zero, ALL every name. A vendor with both kinds of bill appears
    ''' under both. Any other text leaves the list as it was.
    ''' </summary>
    Private Sub cboStatus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboStatus.SelectedIndexChanged
        If cboStatus.Text = "PAID" Then
            FillCombo(cboName, "SELECT DISTINCT [Name] FROM PurchaseInformation WHERE Balance <=0", "PurchaseInformation", 0)
        ElseIf cboStatus.Text = "UNPAID" Then
            FillCombo(cboName, "SELECT DISTINCT [Name] FROM PurchaseInformation WHERE Balance >0", "PurchaseInformation", 0)
        ElseIf cboStatus.Text = "ALL" Then
            FillCombo(cboName, "SELECT DISTINCT [Name] FROM PurchaseInformation", "PurchaseInformation", 0)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds everything shown for the selected vendor: bills in lstProduct, the outstanding
    ''' total in lblBalance, the return-credit total in lblGRAmt and the payment history in
    ''' lvDetails. It takes no event arguments, so btnSave_Click can call it directly to refresh
    ''' after saving. Bills are listed newest first.
    ''' </summary>
    Private Sub cboName_SelectedIndexChanged() Handles cboName.SelectedIndexChanged
        Dim intCount, lCount, intI As Integer
        Dim itmX As ListViewItem
        Dim arlItems As List(Of ListViewItem) = New List(Of ListViewItem)()
        Dim strSQL As String
        intI = 0

        strSQL = ""
        ' Each branch doubles single quotes in the vendor name, so a name with an apostrophe stays
        ' inside the SQL string literal.
        If cboStatus.Text = "UNPAID" Then
            strSQL = "SELECT [Date],BillNo,[Others],[Discount],[Grandtotal],[Paid],[Balance],[GRAmt],Transaction" & _
                              " FROM PurchaseInformation WHERE [Name]='" & Replace(cboName.Text, "'", "''") & "' AND Balance > 0 Order By [Date] Desc"
        ElseIf cboStatus.Text = "PAID" Then
            strSQL = "SELECT [Date],BillNo,[Others],[Discount],[Grandtotal],[Paid],[Balance],[GRAmt],Transaction" & _
                              " FROM PurchaseInformation WHERE [Name]='" & Replace(cboName.Text, "'", "''") & "' AND Balance = 0 Order By [Date] Desc"
        ElseIf cboStatus.Text = "ALL" Then
            strSQL = "SELECT [Date],BillNo,[Others],[Discount],[Grandtotal],[Paid],[Balance],[GRAmt],Transaction" & _
                              " FROM PurchaseInformation WHERE [Name]='" & Replace(cboName.Text, "'", "''") & "' Order By [Date] Desc"
        End If

        Dim cmd As OleDbDataAdapter = New OleDbDataAdapter(strSQL, con)

        Dim ds As DataSet = New DataSet
        cmd.Fill(ds)

        ' The total restarts at zero and is built up row by row in the loop below.
        lblBalance.Text = CStr(0)

        Dim lvl As ListView
        lvl = lstProduct
        ' Clear drops both items and columns, so the ten columns are added again on every reload.
        ' Their order fixes the SubItems indexes, with Transaction at index 9, which
        ' btnPPBillwise_Click and lstProduct_Click read.
        With lvl
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("SrNo", 50, HorizontalAlignment.Center)
            .Columns.Add("Date", 80, HorizontalAlignment.Center)
            .Columns.Add("BillNo", 100, HorizontalAlignment.Center)
            .Columns.Add("Others", 75, HorizontalAlignment.Center)
            .Columns.Add("Discount", 75, HorizontalAlignment.Center)
            .Columns.Add("Grandtotal", 75, HorizontalAlignment.Center)
            .Columns.Add("Paid", 75, HorizontalAlignment.Center)
            .Columns.Add("Balance", 75, HorizontalAlignment.Center)
            .Columns.Add("GRAmt", 75, HorizontalAlignment.Center)
            .Columns.Add("Transaction", 75, HorizontalAlignment.Center)
        End With
        For intCount = 0 To ds.Tables(0).Rows.Count - 1
            itmX = New ListViewItem
            ' Rows without a date are skipped, yet each still uses up a serial number and a colour
            ' step, because both come from intCount.
            If ds.Tables(0).Rows(intCount).Item("Date").ToString <> "" Then
                itmX.Text = CStr(intCount + 1)
                itmX.SubItems.Add(FormatDateTime(CDate(ds.Tables(0).Rows(intCount).Item("Date").ToString), DateFormat.ShortDate))
                itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item("BillNo").ToString)
                ' Math.Round with no digit count rounds to a whole number with halves going to the
                ' even neighbour, so 12.5 shows as 12 and 13.5 as 14.
                itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Others")))
                itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Discount")))
                itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Grandtotal")))
                itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Paid")))
                itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Balance")))
                itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("GRAmt")))
                itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Transaction")))
                arlItems.Add(itmX)
                If intCount Mod 2 = 0 Then itmX.BackColor = Color.PowderBlue
                ' Adds the rounded balance, so the total is a sum of rounded figures: balances of
                ' 120.4 and 79.6 show as 120 and 80 and give a total of 200.
                lblBalance.Text = Val(lblBalance.Text) + Math.Round(ds.Tables(0).Rows(intCount).Item("Balance"))
            End If
        Next
        lblAdvance.Text = CStr(0)
        lblGRAmt.Text = CStr(0)
        ' The credit total is the summed open balance of this vendor's purchase returns, fetched
        ' through GetColumnData.
        lblGRAmt.Text = GetColumnData("SUM(Balance)", "PurchaseReturn", "PRName='" & Replace(cboName.Text, "'", "''") & "'")
        lstProduct.Items.AddRange(arlItems.ToArray)
        ' The history shows only VendorOS rows flagged Purchase=1, which is the flag btnSave_Click
        ' writes, with the newest payment first.
        PartPayment("SELECT [RNo],Paydate,[Remark],[Mode],Details,CheqDate,Amount FROM VendorOS WHERE [VName]='" & Replace(cboName.Text, "'", "''") & "' AND Purchase=1 Order By [PayDate] Desc")
    End Sub

    ''' <summary>
    ''' Wired to the panel's btnClose: it only hides the payment panel, and nothing typed there is
    ''' saved.
    ''' </summary>
    Private Sub btnClose_Click_1(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        pnlPartPayment.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the payment panel for every open bill of the vendor, with a new receipt number from
    ''' GetID and the inputs reset. Bills are listed oldest first, which is the order
    ''' txtAmount_TextChanged spreads money in.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        pnlPartPayment.Visible = True
        lblName.Text = cboName.Text
        lblRNo.Text = GetID("VendorOS", "RNo", "")
        txtRemark.Text = ""
        rbCash.Checked = True
        txtPayDetails.Text = ""
        txtCheqDate.Text = ""
        txtAmount.Text = CStr(0)

        PendingBills("SELECT [Date],BillNo,[Grandtotal],[Balance],Transaction,Paid" & _
                     " FROM PurchaseInformation WHERE [Name]='" & Replace(cboName.Text, "'", "''") & "' AND Balance > 0 Order By [Date]")
    End Sub

    ''' <summary>
    ''' Fills lvPartPayment with the bills the SQL returns. The columns are SrNo, Date, BillNo,
    ''' Grandtotal, Balance, Amount, Est.Bal, Transaction and Paid. The allocation and save code
    ''' rely on these indexes: 3 Grandtotal, 4 Balance, 5 applied amount, 6 estimated balance after
    ''' payment, 7 Transaction. The SQL must return Date, BillNo, Grandtotal, Balance, Transaction
    ''' and Paid.
    ''' </summary>
    Private Sub PendingBills(ByVal strSQL As String)
        Dim intCount, lCount, intI As Integer
        Dim itmX As ListViewItem
        Dim arlItems As List(Of ListViewItem) = New List(Of ListViewItem)()
        intI = 0
        Dim cmd As OleDbDataAdapter = New OleDbDataAdapter(strSQL, con)
        Dim ds As DataSet = New DataSet
        cmd.Fill(ds)

        Dim lvl As ListView
        lvl = lvPartPayment
        With lvl
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("SrNo", 50, HorizontalAlignment.Center)
            .Columns.Add("Date", 75, HorizontalAlignment.Center)
            .Columns.Add("BillNo", 100, HorizontalAlignment.Center)
            .Columns.Add("Grandtotal", 65, HorizontalAlignment.Center)
            .Columns.Add("Balance", 65, HorizontalAlignment.Center)
            .Columns.Add("Amount", 65, HorizontalAlignment.Center)
            .Columns.Add("Est.Bal", 65, HorizontalAlignment.Center)
            .Columns.Add("Transaction", 65, HorizontalAlignment.Center)
            .Columns.Add("Paid", 65, HorizontalAlignment.Center)
        End With

        For intCount = 0 To ds.Tables(0).Rows.Count - 1
            itmX = New ListViewItem
            If ds.Tables(0).Rows(intCount).Item("Date").ToString <> "" Then
                itmX.Text = CStr(intCount + 1)
                itmX.SubItems.Add(FormatDateTime(CDate(ds.Tables(0).Rows(intCount).Item("Date").ToString), DateFormat.ShortDate))
                itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item("BillNo").ToString)
                ' Figures are rounded to whole units here for display only. The save adds the
                ' applied amount to the stored Paid and takes it off the stored Balance.
                itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Grandtotal"), 0))
                itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Balance"), 0))
                ' The applied amount starts at zero and the estimate equals the balance until an
                ' amount is typed. On save, any row whose amount is still zero is skipped.
                itmX.SubItems.Add(CStr(0))
                itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Balance"), 0))
                itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item("Transaction").ToString)
                itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Paid"), 0))
                arlItems.Add(itmX)
                If intCount Mod 2 = 0 Then itmX.BackColor = Color.PowderBlue
            End If
        Next
        lvPartPayment.Items.AddRange(arlItems.ToArray)
    End Sub

    ''' <summary>
    ''' Fills lvDetails with payment receipts from the given SQL, using the receipt number as the
    ''' item text. lvDetails_KeyDown reads that text as the RNo to delete. Rows with an empty RNo
    ''' are left out.
    ''' </summary>
    Private Sub PartPayment(ByVal strSQL As String)
        Dim intCount, lCount, intI As Integer
        Dim itmX As ListViewItem
        Dim arlItems As List(Of ListViewItem) = New List(Of ListViewItem)()
        intI = 0
        Dim cmd As OleDbDataAdapter = New OleDbDataAdapter(strSQL, con)
        Dim ds As DataSet = New DataSet
        cmd.Fill(ds)

        Dim lvl As ListView
        lvl = lvDetails
        With lvl
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("RNo", 30, HorizontalAlignment.Center)
            .Columns.Add("Date", 70, HorizontalAlignment.Center)
            .Columns.Add("Remark", 120, HorizontalAlignment.Center)
            .Columns.Add("Mode", 110, HorizontalAlignment.Center)
            .Columns.Add("Details", 120, HorizontalAlignment.Center)
            .Columns.Add("CheqDate", 65, HorizontalAlignment.Center)
            .Columns.Add("Amount", 55, HorizontalAlignment.Center)
        End With

        For intCount = 0 To ds.Tables(0).Rows.Count - 1
            itmX = New ListViewItem
            If ds.Tables(0).Rows(intCount).Item("RNo").ToString <> "" Then
                itmX.Text = ds.Tables(0).Rows(intCount).Item("RNo").ToString
                itmX.SubItems.Add(FormatDateTime(CDate(ds.Tables(0).Rows(intCount).Item("PayDate").ToString), DateFormat.ShortDate))
                itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item("Remark").ToString)
                itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item("Mode").ToString)
                itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item("Details").ToString)
                itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item("CheqDate").ToString)
                ' Amount and CheqDate are shown as stored, without rounding.
                itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item("Amount").ToString)
                arlItems.Add(itmX)
                If intCount Mod 2 = 0 Then itmX.BackColor = Color.PowderBlue
            End If
        Next
        lvDetails.Items.AddRange(arlItems.ToArray)
    End Sub

    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        ValidateInput("n", e.KeyChar)
    End Sub

    ''' <summary>
    ''' Spreads the typed amount over the bills from the top of lvPartPayment down. Each bill is
    ''' paid in full while money remains; the rest goes on the first bill it cannot cover, and the
    ''' loop stops there. Example: 500 over balances 200 and 400 gives 200 (estimate 0) and 300
    ''' (estimate 100). Money beyond the total of all balances is placed on no row.
    ''' </summary>
    Private Sub txtAmount_TextChanged(sender As Object, e As EventArgs) Handles txtAmount.TextChanged
        Dim intX, x As Integer
        ' Val returns a Double, and storing it in an Integer rounds it to a whole number with
        ' halves to even, so 100.5 becomes 100 and the spread works in whole units.
        intX = Val(txtAmount.Text)
        ' All rows are reset first, so a smaller amount leaves no stale figures on later rows.
        For x = 0 To lvPartPayment.Items.Count - 1
            lvPartPayment.Items(x).SubItems(5).Text = CStr(0)
            lvPartPayment.Items(x).SubItems(6).Text = lvPartPayment.Items(x).SubItems(4).Text
        Next
        For x = 0 To lvPartPayment.Items.Count - 1
            ' The balance text is converted to a number for this test. Because the test is
            ' strictly less, a bill equal to the remaining money goes to the Else branch: it is
            ' paid exactly, its estimate is 0, and the loop ends.
            If lvPartPayment.Items(x).SubItems(4).Text < intX Then
                lvPartPayment.Items(x).SubItems(5).Text = CStr(Val(lvPartPayment.Items(x).SubItems(4).Text))
                lvPartPayment.Items(x).SubItems(6).Text = CStr(Val(lvPartPayment.Items(x).SubItems(4).Text) - Val(lvPartPayment.Items(x).SubItems(5).Text))
            Else
                lvPartPayment.Items(x).SubItems(5).Text = CStr(intX)
                lvPartPayment.Items(x).SubItems(6).Text = CStr(Val(lvPartPayment.Items(x).SubItems(4).Text) - Val(lvPartPayment.Items(x).SubItems(5).Text))
                Exit For
            End If
            ' This is reached only after a bill is paid in full, so the remainder never drops
            ' below zero here.
            intX = intX - Val(lvPartPayment.Items(x).SubItems(4).Text)
        Next

        ' In goods-return mode the same typed amount is also spread over the return credits in
        ' lvDetails. They use the same indexes: 4 balance, 5 applied, 6 estimate.
        If rbGRAmt.Checked = True Then
            Dim y As Integer
            Dim intY As Integer
            intY = Val(txtAmount.Text)
            With lvDetails
                For y = 0 To .Items.Count - 1
                    .Items(y).SubItems(5).Text = CStr(0)
                    .Items(y).SubItems(6).Text = .Items(y).SubItems(4).Text
                Next
                For y = 0 To .Items.Count - 1
                    If .Items(y).SubItems(4).Text < intY Then
                        .Items(y).SubItems(5).Text = CStr(Val(.Items(y).SubItems(4).Text))
                        .Items(y).SubItems(6).Text = CStr(Val(.Items(y).SubItems(4).Text) - Val(.Items(y).SubItems(5).Text))
                    Else
                        .Items(y).SubItems(5).Text = CStr(intY)
                        .Items(y).SubItems(6).Text = CStr(Val(.Items(y).SubItems(4).Text) - Val(.Items(y).SubItems(5).Text))
                        Exit For
                    End If
                    intY = intY - Val(.Items(y).SubItems(4).Text)
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Saves the payment typed in the panel. The order is: return credits (goods-return mode only),
    ''' then the VendorOS header with the receipt number set when the panel opened, then for each
    ''' bill with a nonzero applied amount one VendorOSDetail row and one PurchaseInformation
    ''' update, then a reload of the vendor view. The header amount is the typed text as entered.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim strMode As String = ""
        If rbCash.Checked = True Then
            strMode = "CASH"
            ' Cash mode only shows a reminder; nothing is written to any cash record here.
            MsgBox("If cash is from drawer then do manual entry in cash manage window.")
        ElseIf rbCheque.Checked = True Then
            strMode = "CHEQUE"
        ElseIf rbNFT.Checked = True Then
            strMode = "NFT"
        ElseIf rbOther.Checked = True Then
            strMode = "OTHER"
        ElseIf rbGRAmt.Checked = True Then
            strMode = "GOODS RETURNS"
            With lvDetails
                Dim X As Integer
                For X = 0 To .Items.Count - 1
                    ' Credits with nothing applied are left untouched. The stored Paid grows and
                    ' the stored Balance shrinks by the applied part.
                    If Val(.Items(X).SubItems(5).Text) = 0 Then GoTo Skip2
                    ' OleDb binds parameters by position, not by name. That is why @Paid and
                    ' @Balance are added as two parameters with the same value, in the order they
                    ' appear in the SQL.
                    Dim cmdPR As OleDbCommand = New OleDbCommand("UPDATE PurchaseReturn SET Paid=Paid+@Paid,Balance=Balance-@Balance WHERE PRNo=@PRNo", con)
                    cmdPR.Parameters.Add("@Paid", OleDbType.Currency).Value = Val(.Items(X).SubItems(5).Text)
                    cmdPR.Parameters.Add("@Balance", OleDbType.Currency).Value = Val(.Items(X).SubItems(5).Text)
                    ' Column 7 holds the PRNo in the credit layout built by
                    ' rbGRAmt_CheckedChanged.
                    cmdPR.Parameters.AddWithValue("@PRNo", Val(.Items(X).SubItems(7).Text))
                    cmdPR.ExecuteNonQuery()
Skip2:
                Next
            End With
        End If
        ' Values are joined with '~' in the same order as the field list. The Purchase flag is
        ' written as 1, which PartPayment's query and lstProduct_Click filter on.
        SaveDetails("VendorOS", "iRNo,wVName,dPayDate,wRemark,wMode,wDetails,wCheqDate,cAmount,iPurchase", lblRNo.Text & "~" & lblName.Text & "~" & FormatDateTime(dtpDate.Value, DateFormat.ShortDate) & "~" & txtRemark.Text & "~" & strMode & "~" & txtPayDetails.Text & "~" & txtCheqDate.Text & "~" & txtAmount.Text & "~" & CStr(1))
        Dim intX As Integer
        For intX = 0 To lvPartPayment.Items.Count - 1
            If Val(lvPartPayment.Items(intX).SubItems(5).Text) = 0 Then GoTo Skip
            ' Grandtotal and Balance are taken from the panel list, so they are the whole-unit
            ' figures shown there. The Transaction in column 7 links the detail row to its bill.
            SaveDetails("VendorOSDetail", "iRNo,iTransaction,cGrandtotal,cBalance,cAmount", lblRNo.Text & "~" & lvPartPayment.Items(intX).SubItems(7).Text & "~" & lvPartPayment.Items(intX).SubItems(3).Text & "~" & lvPartPayment.Items(intX).SubItems(4).Text & "~" & lvPartPayment.Items(intX).SubItems(5).Text)
            Dim cmdPI As OleDbCommand = New OleDbCommand("UPDATE PurchaseInformation SET Paid=Paid+@Paid,Balance=Balance-@Balance WHERE Transaction=@Trans", con)
            cmdPI.Parameters.Add("@Paid", OleDbType.Currency).Value = Val(lvPartPayment.Items(intX).SubItems(5).Text)
            cmdPI.Parameters.Add("@Balance", OleDbType.Currency).Value = Val(lvPartPayment.Items(intX).SubItems(5).Text)
            cmdPI.Parameters.AddWithValue("@Trans", Val(lvPartPayment.Items(intX).SubItems(7).Text))
            cmdPI.ExecuteNonQuery()
Skip:
        Next
        MsgBox("Record Saved,")
        pnlPartPayment.Visible = False
        ' The reload keeps the current status, so under UNPAID a bill brought to zero drops out of
        ' the grid.
        cboName_SelectedIndexChanged()
    End Sub

    ''' <summary>
    ''' Each click installs a new ListViewItemComparer for the clicked column; assigning the sorter
    ''' re-sorts the list.
    ''' </summary>
    Private Sub lvDetails_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lvDetails.ColumnClick
        Me.lvDetails.ListViewItemSorter = New ListViewItemComparer(e.Column)
    End Sub
    ''' <summary>
    ''' Delete on a selected payment reverses it. Each VendorOSDetail row under that receipt number
    ''' moves its amount from Paid back to Balance on its bill, and then the header and detail rows
    ''' are removed. The reversal must run first, because the amounts are read from the detail rows
    ''' about to be deleted. Only the first selected row is handled, and its item text is taken as
    ''' the RNo.
    ''' </summary>
    Private Sub lvDetails_KeyDown(sender As Object, e As KeyEventArgs) Handles lvDetails.KeyDown
        If e.KeyCode = Keys.Delete AndAlso lvDetails.SelectedItems.Count > 0 Then
            Dim result As DialogResult = MessageBox.Show("Really Delete This Details?", "Confirm", MessageBoxButtons.OKCancel)
            If result = DialogResult.OK Then
                Dim cmd As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM VendorOSDetail WHERE RNo=@RNo", con)
                cmd.SelectCommand.Parameters.Add("@RNo", OleDbType.Integer).Value = lvDetails.SelectedItems(0).Text
                Dim ds As DataSet = New DataSet
                cmd.Fill(ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim intX As Integer
                    For intX = 0 To ds.Tables(0).Rows.Count - 1
                        Dim ocmd As OleDbCommand = New OleDbCommand()
                        ocmd.CommandText = "UPDATE PurchaseInformation SET Paid= Paid - @Amt,Balance=Balance+@Amt WHERE Transaction=@Trans"
                        ocmd.Parameters.Clear()
                        ocmd.Parameters.Add("@Amt", OleDbType.Currency).Value = ds.Tables(0).Rows(intX).Item("Amount").ToString()
                        ocmd.Parameters.AddWithValue("@Trans", ds.Tables(0).Rows(intX).Item("Transaction"))
                        ocmd.Connection = con
                        ocmd.ExecuteNonQuery()
                        ocmd.Dispose()
                    Next
                End If
                ' CStr(Val(...)) turns the item text into a number before it goes into the
                ' condition, so only a numeric value reaches the SQL.
                DeleteDetails("VendorOS", "RNo=" & CStr(Val(lvDetails.SelectedItems(0).Text)) & "")
                DeleteDetails("VendorOSDetail", "RNo=" & CStr(Val(lvDetails.SelectedItems(0).Text)) & "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' When goods-return mode is picked, lvDetails is rebuilt as the vendor's purchase returns that
    ''' still have an open balance, oldest first. It uses the same nine-column layout as
    ''' lvPartPayment, so txtAmount_TextChanged and btnSave_Click can use the same indexes.
    ''' Unchecking does nothing here, so lvDetails keeps this layout until another handler refills
    ''' it.
    ''' </summary>
    Private Sub rbGRAmt_CheckedChanged(sender As Object, e As EventArgs) Handles rbGRAmt.CheckedChanged
        If rbGRAmt.Checked = True Then
            Dim intCount As Integer
            Dim itmX As ListViewItem
            Dim arlItems As List(Of ListViewItem) = New List(Of ListViewItem)()
            Dim strSQL As String

            strSQL = "SELECT [PRDate],[Grandtotal],[Balance],PRNo,Paid" & _
                     " FROM PurchaseReturn WHERE [PRName]='" & Replace(cboName.Text, "'", "''") & "' AND Balance > 0 Order By [PRDate]"

            Dim cmd As OleDbDataAdapter = New OleDbDataAdapter(strSQL, con)
            Dim ds As DataSet = New DataSet
            cmd.Fill(ds)

            Dim lvl As ListView
            lvl = lvDetails
            With lvl
                .Clear()
                .View = View.Details
                .FullRowSelect = True
                .GridLines = True
                .Columns.Add("SrNo", 50, HorizontalAlignment.Center)
                .Columns.Add("Date", 75, HorizontalAlignment.Center)
                ' The BillNo column has width 0 and holds 0; it only keeps the later columns at
                ' the same indexes as in lvPartPayment.
                .Columns.Add("BillNo", 0, HorizontalAlignment.Center)
                .Columns.Add("Grandtotal", 65, HorizontalAlignment.Center)
                .Columns.Add("Balance", 65, HorizontalAlignment.Center)
                .Columns.Add("Amount", 65, HorizontalAlignment.Center)
                .Columns.Add("Est.Bal", 65, HorizontalAlignment.Center)
                .Columns.Add("Transaction", 65, HorizontalAlignment.Center)
                .Columns.Add("Paid", 65, HorizontalAlignment.Center)
            End With


            For intCount = 0 To ds.Tables(0).Rows.Count - 1
                itmX = New ListViewItem
                If ds.Tables(0).Rows(intCount).Item("PRDate").ToString <> "" Then

                    itmX.Text = CStr(intCount + 1)
                    itmX.SubItems.Add(FormatDateTime(CDate(ds.Tables(0).Rows(intCount).Item("PRDate").ToString), DateFormat.ShortDate))
                    itmX.SubItems.Add(CStr(0))
                    itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Grandtotal"), 0))
                    itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Balance"), 0))
                    itmX.SubItems.Add(CStr(0))
                    itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Balance"), 0))
                    ' The PRNo sits in the Transaction column, index 7, where btnSave_Click reads
                    ' it.
                    itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item("PRNo").ToString)
                    itmX.SubItems.Add(Math.Round(ds.Tables(0).Rows(intCount).Item("Paid"), 0))
                    arlItems.Add(itmX)
                    If intCount Mod 2 = 0 Then itmX.BackColor = Color.PowderBlue
                End If
            Next
            lvDetails.Items.AddRange(arlItems.ToArray)


        End If
    End Sub


    ''' <summary>
    ''' Works like btnNew_Click but lists only the bill selected in lstProduct, matched by the
    ''' Transaction in its column 9, and raises the panel above other controls. It reads
    ''' SelectedItems(0), so a bill must be selected. Because of the Balance &gt; 0 filter, a fully
    ''' paid bill gives an empty list.
    ''' </summary>
    Private Sub btnPPBillwise_Click(sender As Object, e As EventArgs) Handles btnPPBillwise.Click
        pnlPartPayment.Visible = True
        pnlPartPayment.BringToFront()
        lblName.Text = cboName.Text
        lblRNo.Text = GetID("VendorOS", "RNo", "")
        txtRemark.Text = ""
        rbCash.Checked = True
        txtPayDetails.Text = ""
        txtCheqDate.Text = ""
        txtAmount.Text = CStr(0)
        PendingBills("SELECT [Date],BillNo,[Grandtotal],[Balance],Transaction,Paid" &
                             " FROM PurchaseInformation WHERE [Name]='" & Replace(cboName.Text, "'", "''") & "' AND Transaction=" & CStr(Val(lstProduct.SelectedItems(0).SubItems(9).Text)) & " AND Balance > 0 Order By [Date]")
    End Sub

    Private Sub lstProduct_Click(sender As Object, e As EventArgs) Handles lstProduct.Click
        btnPPBillwise.Enabled = True
        Dim intCount, lCount, intI As Integer
        Dim itmX As ListViewItem
        Dim arlItems As List(Of ListViewItem) = New List(Of ListViewItem)()

        intI = 0


        Dim cmd As OleDbDataAdapter = New OleDbDataAdapter("SELECT [VendorOS.RNo],Paydate,[Remark],[Mode],Details,CheqDate,VendorOS.Amount" & _
                                                           " FROM VendorOS,VendorOSDetail WHERE VendorOS.RNo=VendorOSDetail.RNo AND [VName]=@VName AND Purchase=1 AND Transaction=@Trans Order By [PayDate] Desc", con)
        cmd.SelectCommand.Parameters.AddWithValue("@VName", cboName.Text)
        cmd.SelectCommand.Parameters.AddWithValue("@Trans", lstProduct.SelectedItems(0).SubItems(9).Text)


        Dim ds As DataSet = New DataSet
        cmd.Fill(ds)

        Dim lvl As ListView
        lvl = lvDetails
        With lvl
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("RNo", 30, HorizontalAlignment.Center)
            .Columns.Add("Date", 70, HorizontalAlignment.Center)
            .Columns.Add("Remark", 120, HorizontalAlignment.Center)
            .Columns.Add("Mode", 110, HorizontalAlignment.Center)
            .Columns.Add("Details", 120, HorizontalAlignment.Center)
            .Columns.Add("CheqDate", 65, HorizontalAlignment.Center)
            .Columns.Add("Amount", 55, HorizontalAlignment.Center)
        End With

        For intCount = 0 To ds.Tables(0).Rows.Count - 1
            itmX = New ListViewItem
            If ds.Tables(0).Rows(intCount).Item("VendorOS.RNo").ToString <> "" Then
                itmX.Text = ds.Tables(0).Rows(intCount).Item("VendorOS.RNo").ToString
                itmX.SubItems.Add(FormatDateTime(CDate(ds.Tables(0).Rows(intCount).Item("PayDate").ToString), DateFormat.ShortDate))
                itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item("Remark").ToString)
                itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item("Mode").ToString)
                itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item("Details").ToString)
                itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item("CheqDate").ToString)
                ' The amount is read by position. Column 6 is VendorOS.Amount, the receipt's
                ' header total, not the part applied to this bill.
                itmX.SubItems.Add(ds.Tables(0).Rows(intCount).Item(6).ToString)
                arlItems.Add(itmX)
                If intCount Mod 2 = 0 Then itmX.BackColor = Color.PowderBlue
            End If
        Next
        lvDetails.Items.AddRange(arlItems.ToArray)
    End Sub
End Class
