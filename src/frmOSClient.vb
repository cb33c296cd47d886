''' <summary>
''' Shows a customer's sales invoices filtered by payment status, lists the receipts already
''' recorded against that customer, and records or removes receipts that are spread over the
''' customer's open invoices. Picking a status refills the customer list, and picking a customer
''' runs ShowBill and PartPayment together. btnNew or btnPPBillwise opens the part-payment panel and
''' loads open invoices through PendingBills, and typing an amount spreads it over those rows.
''' Saving writes a VendorOS row, one VendorOSDetail row per invoice that received money, the
''' matching SalesInformation updates and, for cash, an Expenses row. Pressing Delete on a receipt
''' reverses those same writes. All queries run on the shared connection con.
''' </summary>
Public Class frmOSClient
#Region "CLOSE CODE"
    ''' <summary>
    ''' Despite its name, this handler answers btnExit. After the form closes, the main window's
    ''' client label colour is reset and its dashboard panel is shown again.
    ''' </summary>
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Close()
        mdiMain.lblClientOS.ForeColor = Color.White
        mdiMain.pnlDB.Visible = True
        mdiMain.pnlDB.BringToFront()
    End Sub
#End Region
#Region "LOAD CODE"
    Private Sub frmOSClient_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Setting the index raises cboStatus_SelectedIndexChanged, so the customer list is filled
        ' for the first status entry as soon as the form loads.
        cboStatus.SelectedIndex = 0
        pnlPartPayment.Visible = False
    End Sub
#End Region
#Region "COMBO DATA FILLING"
    Private Sub cboStatus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboStatus.SelectedIndexChanged
        If cboStatus.Text = "PAID" Then
            ' PAID here means any balance at or below zero. UNPAID means a balance above zero, and
            ' ALL applies no filter. Each query is DISTINCT, so every customer name appears once.
            FillCombo(cboName, "SELECT DISTINCT [Name] FROM SalesInformation WHERE Balance <=0", "SalesInformation", 0)
        ElseIf cboStatus.Text = "UNPAID" Then
            FillCombo(cboName, "SELECT DISTINCT [Name] FROM SalesInformation WHERE Balance >0", "SalesInformation", 0)
        ElseIf cboStatus.Text = "ALL" Then
            FillCombo(cboName, "SELECT DISTINCT [Name] FROM SalesInformation", "SalesInformation", 0)
        End If
    End Sub
    Private Sub cboName_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboName.SelectedIndexChanged
        ' Both grids depend only on cboName and cboStatus. They are rebuilt together, so the
        ' invoice list and the receipt list always describe the same customer.
        ShowBill()
        PartPayment()
    End Sub
    Private Sub ShowBill()
        Dim cnt As Integer
        Dim lst As New List(Of ListViewItem)()
        Dim iQty As Integer = 0
        Dim strSQL As String = ""
        ' The status chooses the WHERE clause, and the name is bound to the single ? placeholder.
        ' Rows come newest first.
        If cboStatus.Text = "UNPAID" Then
            strSQL = "SELECT [Date],InvoiceNo,[Discount],[Grandtotal],[Paid],[Balance] FROM SalesInformation WHERE [Name]=? AND Balance > 0 Order By [Date] Desc"
        ElseIf cboStatus.Text = "PAID" Then
            strSQL = "SELECT [Date],InvoiceNo,[Discount],[Grandtotal],[Paid],[Balance] FROM SalesInformation WHERE [Name]=? AND Balance = 0 Order By [Date] Desc"
        ElseIf cboStatus.Text = "ALL" Then
            strSQL = "SELECT [Date],InvoiceNo,[Discount],[Grandtotal],[Paid],[Balance] FROM SalesInformation WHERE [Name]=? Order By [Date] Desc"
        End If
        ' A status text outside the three known values builds no query. The grid is emptied and
        ' the total balance shows 0.
        If strSQL = "" Then
            lstProduct.Items.Clear()
            lblBalance.Text = 0
            Exit Sub
        End If
        Dim da As New OleDb.OleDbDataAdapter(strSQL, con)
        da.SelectCommand.Parameters.AddWithValue("@Name", cboName.Text)
        Dim ds As New DataSet
        da.Fill(ds)

        ' lblBalance is reset before the loop because each row adds its rounded balance to the
        ' running total.
        lblBalance.Text = 0
        With lstProduct
            ' Clear removes the columns as well as the rows, so the columns are added again on
            ' every call.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True

            .Columns.Add("SrNo", 50, HorizontalAlignment.Center)
            .Columns.Add("Date", 80, HorizontalAlignment.Center)
            .Columns.Add("Transaction", 100, HorizontalAlignment.Center)
            .Columns.Add("Discount", 75, HorizontalAlignment.Center)
            .Columns.Add("Grandtotal", 75, HorizontalAlignment.Center)
            .Columns.Add("Paid", 75, HorizontalAlignment.Center)
            .Columns.Add("Balance", 75, HorizontalAlignment.Center)
        End With
        For cnt = 0 To ds.Tables(0).Rows.Count - 1
            Dim lvi As ListViewItem = New ListViewItem
            ' Rows with a blank Date are skipped, but cnt still advances. SrNo and the row shading
            ' therefore follow the row's position in the query result.
            If ds.Tables(0).Rows(cnt).Item("Date").ToString <> "" Then
                lvi.Text = cnt + 1
                lvi.SubItems.Add(FormatDateTime(ds.Tables(0).Rows(cnt).Item("Date").ToString, DateFormat.ShortDate))
                lvi.SubItems.Add(ds.Tables(0).Rows(cnt).Item("InvoiceNo").ToString)
                ' Math.Round with no digit count rounds money to whole units using banker's
                ' rounding, so 2.5 becomes 2 and 3.5 becomes 4.
                lvi.SubItems.Add(Math.Round(ds.Tables(0).Rows(cnt).Item("Discount")))
                lvi.SubItems.Add(Math.Round(ds.Tables(0).Rows(cnt).Item("Grandtotal")))
                lvi.SubItems.Add(Math.Round(ds.Tables(0).Rows(cnt).Item("Paid")))
                lvi.SubItems.Add(Math.Round(ds.Tables(0).Rows(cnt).Item("Balance")))
                lst.Add(lvi)

                If cnt Mod 2 = 0 Then
                    lvi.BackColor = Color.PowderBlue
                End If

                ' The label total is the sum of the rounded balances. For balances 120.4 and 79.6
                ' it adds 120 and 80 to show 200.
                lblBalance.Text = Val(lblBalance.Text) + Math.Round(ds.Tables(0).Rows(cnt).Item("Balance"))
            End If
        Next
        lstProduct.Items.AddRange(lst.ToArray)
    End Sub
#End Region

    Private Sub btnClose_Click_1(sender As Object, e As System.EventArgs) Handles btnClose.Click
        ' This hides the part-payment panel without saving anything.
        pnlPartPayment.Visible = False
    End Sub

    Private Sub btnNew_Click(sender As Object, e As System.EventArgs) Handles btnNew.Click
        pnlPartPayment.Visible = True
        lblName.Text = cboName.Text
        ' The value GetID returns becomes the receipt number. It later keys the VendorOS row,
        ' every VendorOSDetail row, and the Details field of the cash Expenses row.
        lblRNo.Text = GetID("VendorOS", "RNo", "")
        txtRemark.Text = ""
        rbCash.Checked = True
        txtPayDetails.Text = ""
        txtCheqDate.Text = ""
        ' The amount is reset before PendingBills refills the grid. The new rows then take their
        ' starting Amount of 0 and their Est.Bal from PendingBills itself.
        txtAmount.Text = 0
        ' Open invoices are loaded oldest first, so the allocation in txtAmount_TextChanged
        ' settles older bills before newer ones.
        PendingBills("SELECT [Date],InvoiceNo,[Grandtotal],[Balance],Paid FROM SalesInformation WHERE [Name]=? AND Balance > 0 Order By [Date]", cboName.Text)
    End Sub
    Private Sub PendingBills(ByVal strSQL As String, Optional ByVal strParam As String = Nothing)
        Dim cnt As Integer
        Dim lst As New List(Of ListViewItem)()
        Dim iQty As Integer = 0
        Dim da As New OleDb.OleDbDataAdapter(strSQL, con)
        If strParam IsNot Nothing Then
            da.SelectCommand.Parameters.AddWithValue("@Param", strParam)
        End If
        Dim ds As New DataSet
        da.Fill(ds)
        ' The column order is fixed: 4 is Balance, 5 is Amount and 6 is Est.Bal.
        ' txtAmount_TextChanged and btnSave_Click read and write these columns by index.
        With lvPartPayment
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
            .Columns.Add("Paid", 65, HorizontalAlignment.Center)
        End With
        For cnt = 0 To ds.Tables(0).Rows.Count - 1
            Dim lvi As ListViewItem = New ListViewItem
            If ds.Tables(0).Rows(cnt).Item("Date").ToString <> "" Then
                lvi.Text = cnt + 1
                lvi.SubItems.Add(FormatDateTime(ds.Tables(0).Rows(cnt).Item("Date").ToString, DateFormat.ShortDate))
                lvi.SubItems.Add(ds.Tables(0).Rows(cnt).Item("InvoiceNo").ToString)
                lvi.SubItems.Add(Math.Round(ds.Tables(0).Rows(cnt).Item("Grandtotal"), 0))
                lvi.SubItems.Add(Math.Round(ds.Tables(0).Rows(cnt).Item("Balance"), 0))
                ' Each bill starts with nothing allocated, so its estimated balance equals its
                ' current balance.
                lvi.SubItems.Add(0)
                lvi.SubItems.Add(Math.Round(ds.Tables(0).Rows(cnt).Item("Balance"), 0))
                lvi.SubItems.Add(Math.Round(ds.Tables(0).Rows(cnt).Item("Paid"), 0))

                lst.Add(lvi)
                If cnt Mod 2 = 0 Then
                    lvi.BackColor = Color.PowderBlue
                End If
            End If
        Next
        lvPartPayment.Items.AddRange(lst.ToArray)
    End Sub
    Private Sub PartPayment()
        Dim cnt As Integer
        Dim lst As New List(Of ListViewItem)()
        Dim iQty As Integer = 0
        Dim strSQL As String = ""
        ' Only VendorOS rows with Purchase 0 are shown. btnSave_Click writes that value for every
        ' receipt saved here.
        strSQL = "SELECT [RNo],Paydate,[Remark],[Mode],Details,CheqDate,Amount FROM VendorOS WHERE [VName]=? AND Purchase=0 Order By [PayDate] Desc"
        Dim da As New OleDb.OleDbDataAdapter(strSQL, con)
        da.SelectCommand.Parameters.AddWithValue("@VName", cboName.Text)
        Dim ds As New DataSet
        da.Fill(ds)
        With lvDetails
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True

            .Columns.Add("RNo", 30, HorizontalAlignment.Center)
            .Columns.Add("Date", 75, HorizontalAlignment.Center)
            .Columns.Add("Remark", 150, HorizontalAlignment.Center)
            .Columns.Add("Mode", 55, HorizontalAlignment.Center)
            .Columns.Add("Details", 150, HorizontalAlignment.Center)
            .Columns.Add("CheqDate", 65, HorizontalAlignment.Center)
            .Columns.Add("Amount", 65, HorizontalAlignment.Center)
        End With
        For cnt = 0 To ds.Tables(0).Rows.Count - 1
            Dim lvi As ListViewItem = New ListViewItem
            ' Rows whose RNo is blank are skipped. The first column holds the receipt number that
            ' the Delete key handler uses to find what to reverse.
            If ds.Tables(0).Rows(cnt).Item("RNo").ToString <> "" Then
                lvi.Text = ds.Tables(0).Rows(cnt).Item("RNo").ToString
                lvi.SubItems.Add(FormatDateTime(ds.Tables(0).Rows(cnt).Item("PayDate").ToString, DateFormat.ShortDate))
                lvi.SubItems.Add(ds.Tables(0).Rows(cnt).Item("Remark").ToString)
                lvi.SubItems.Add(ds.Tables(0).Rows(cnt).Item("Mode").ToString)
                lvi.SubItems.Add(ds.Tables(0).Rows(cnt).Item("Details").ToString)
                lvi.SubItems.Add(ds.Tables(0).Rows(cnt).Item("CheqDate").ToString)
                lvi.SubItems.Add(ds.Tables(0).Rows(cnt).Item("Amount").ToString)
                lst.Add(lvi)

                If cnt Mod 2 = 0 Then
                    lvi.BackColor = Color.PowderBlue
                End If
            End If
        Next
        lvDetails.Items.AddRange(lst.ToArray)
    End Sub
    Private Sub txtAmount_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        ' Each key press goes to ValidateInput with the mode "n" before it reaches the box.
        ValidateInput("n", e.KeyChar)
    End Sub
    Private Sub txtAmount_TextChanged(sender As Object, e As System.EventArgs) Handles txtAmount.TextChanged
        ' The amount is held in an Integer, so a fractional entry is rounded before it is
        ' allocated.
        Dim Amt As Integer = Val(txtAmount.Text)
        Dim c As Integer
        ' The first pass clears every earlier allocation, so each edit spreads the whole amount
        ' again from the top row.
        For c = 0 To lvPartPayment.Items.Count - 1
            lvPartPayment.Items(c).SubItems(5).Text = 0
            lvPartPayment.Items(c).SubItems(6).Text = lvPartPayment.Items(c).SubItems(4).Text
        Next

        ' The amount fills each bill's balance in turn, and the row where it runs out takes the
        ' remainder and ends the loop. With balances 300 and 500 and an amount of 600, the first
        ' row gets 300 with Est.Bal 0. The second row gets the remaining 300 with Est.Bal 200. A
        ' balance exactly equal to what is left goes to the Else branch and ends the loop there.
        For c = 0 To lvPartPayment.Items.Count - 1
            If lvPartPayment.Items(c).SubItems(4).Text < Amt Then
                lvPartPayment.Items(c).SubItems(5).Text = Val(lvPartPayment.Items(c).SubItems(4).Text)
                lvPartPayment.Items(c).SubItems(6).Text = Val(lvPartPayment.Items(c).SubItems(4).Text) - Val(lvPartPayment.Items(c).SubItems(5).Text)
            Else
                lvPartPayment.Items(c).SubItems(5).Text = Amt
                lvPartPayment.Items(c).SubItems(6).Text = Val(lvPartPayment.Items(c).SubItems(4).Text) - Val(lvPartPayment.Items(c).SubItems(5).Text)
                Exit For
            End If
            Amt = Amt - Val(lvPartPayment.Items(c).SubItems(4).Text)
        Next
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Dim Mode As String = ""
        If rbCash.Checked = True Then
            Mode = "CASH"
            MsgBox("If cash is from drawer then do manual entry in cash manage window.")
        ElseIf rbCheque.Checked = True Then
            Mode = "CHEQUE"
        ElseIf rbNFT.Checked = True Then
            Mode = "NFT"
        ElseIf rbOther.Checked = True Then
            Mode = "OTHER"
        End If

        ' The values are joined with "~" in the same order as the field list. Purchase is written
        ' as 0 so that PartPayment lists this receipt.
        SaveDetails("VendorOS", "iRNo,wVName,dPayDate,wRemark,wMode,wDetails,wCheqDate,cAmount,iPurchase", lblRNo.Text & "~" & lblName.Text & "~" & FormatDateTime(dtpDate.Value, DateFormat.ShortDate) & "~" & txtRemark.Text & "~" & Mode & "~" & txtPayDetails.Text & "~" & txtCheqDate.Text & "~" & txtAmount.Text & "~" & 0)

        For c = 0 To lvPartPayment.Items.Count - 1
            ' Rows with no allocation get no detail record and leave their invoice untouched.
            If Val(lvPartPayment.Items(c).SubItems(5).Text) <> 0 Then
                SaveDetails("VendorOSDetail", "iRNo,iTransaction,cGrandtotal,cBalance,cAmount", lblRNo.Text & "~" & lvPartPayment.Items(c).SubItems(2).Text & "~" & lvPartPayment.Items(c).SubItems(3).Text & "~" & lvPartPayment.Items(c).SubItems(4).Text & "~" & lvPartPayment.Items(c).SubItems(5).Text)
                Dim cmdUpd As OleDb.OleDbCommand = New OleDb.OleDbCommand
                cmdUpd.CommandText = "UPDATE SalesInformation SET Paid=Paid+@Paid,Balance=Balance-@Balance WHERE InvoiceNo=@InvoiceNo"
                ' This allocation is added to the stored Paid and taken off the stored Balance,
                ' the same amounts a delete later moves back.
                cmdUpd.Parameters.Add("@Paid", OleDb.OleDbType.Currency).Value = Val(lvPartPayment.Items(c).SubItems(5).Text)
                cmdUpd.Parameters.Add("@Balance", OleDb.OleDbType.Currency).Value = Val(lvPartPayment.Items(c).SubItems(5).Text)
                ' The invoice is matched on the BillNo column text, so the update hits every
                ' SalesInformation row with that InvoiceNo.
                cmdUpd.Parameters.AddWithValue("@InvoiceNo", lvPartPayment.Items(c).SubItems(2).Text)
                cmdUpd.Connection = con
                cmdUpd.ExecuteNonQuery()
                cmdUpd.Dispose()
            End If
        Next
        If rbCash.Checked = True Then
            ' This Expenses row stores the receipt number in Details, the account "SALE
            ' OUTSTANDING", OB 0 and CashIn 1. The Delete key handler matches on exactly those
            ' values to remove it.
            SaveDetails("Expenses", "iExpNo,dDate,wTime,wDetails,cAmount,wPerson,wAccount,iOB,iCashIn,wDrawer", GetID("Expenses", "ExpNo", "") & "~" & FormatDateTime(dtpDate.Value, DateFormat.ShortDate) & "~" & FormatDateTime(TimeOfDay.ToString(), DateFormat.ShortTime) & "~" & lblRNo.Text & "~" & txtAmount.Text & "~" & strUName & "~SALE OUTSTANDING~" & 0 & "~" & 1 & "~" & strPC)
        End If
        MsgBox("Record Saved,")
        pnlPartPayment.Visible = False
        ' Both grids are reloaded so that the new balances and the new receipt appear.
        ShowBill()
        PartPayment()
    End Sub

    Private Sub lvDetails_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lvDetails.KeyDown
        If e.KeyCode = Keys.Delete AndAlso lvDetails.SelectedItems.Count > 0 Then
            Dim caption As String = "Confirm"
            Dim message As String = "Really Delete This Details?"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel
            If MessageBox.Show(message, caption, buttons) = Windows.Forms.DialogResult.OK Then
                ' The receipt's VendorOSDetail rows are read before any deletes, because they hold
                ' the per-invoice amounts needed to restore Paid and Balance.
                Dim rollback As New OleDb.OleDbDataAdapter("SELECT * FROM VendorOSDetail WHERE RNo=?", con)
                rollback.SelectCommand.Parameters.AddWithValue("@RNo", Val(lvDetails.SelectedItems(0).Text))
                Dim ds As New DataSet
                rollback.Fill(ds)
                ' A receipt with no detail rows changes no invoice, but its VendorOS row is still
                ' deleted below.
                If ds.Tables(0).Rows.Count > 0 Then
                    For cnt As Integer = 0 To ds.Tables(0).Rows.Count - 1
                        Dim cmdRB As OleDb.OleDbCommand = New OleDb.OleDbCommand
                        cmdRB.CommandText = "UPDATE SalesInformation SET Paid= Paid - @Amt,Balance=Balance+@Amt WHERE InvoiceNo=@InvoiceNo"
                        cmdRB.Parameters.Clear()
                        cmdRB.Parameters.Add("@Amt", OleDb.OleDbType.Currency).Value = ds.Tables(0).Rows(cnt).Item("Amount").ToString
                        ' Transaction is converted with Val and padded to six digits before it is
                        ' compared with InvoiceNo. For example, 42 becomes "000042".
                        cmdRB.Parameters.AddWithValue("@InvoiceNo", Format(Val(ds.Tables(0).Rows(cnt).Item("Transaction").ToString), "000000"))
                        cmdRB.Connection = con
                        cmdRB.ExecuteNonQuery()
                        cmdRB.Dispose()
                    Next
                End If

                ' The header and detail rows are removed only after every invoice has been
                ' restored from the detail rows.
                DeleteDetails("VendorOS", "RNo=" & Val(lvDetails.SelectedItems(0).Text) & "")
                DeleteDetails("VendorOSDetail", "RNo=" & Val(lvDetails.SelectedItems(0).Text) & "")
                ' Column 3 holds the payment mode. Only CASH receipts created an Expenses row, so
                ' only those have one to remove.
                If lvDetails.SelectedItems(0).SubItems(3).Text = "CASH" Then
                    DeleteDetails("Expenses", "Details='" & Val(lvDetails.SelectedItems(0).Text) & "' AND Account='SALE OUTSTANDING' AND OB=0 AND CashIn=1")
                End If
                ' SaveEntries receives the receipt number, a text stamped with today's date and
                ' time, and the table name VendorOS.
                SaveEntries(lvDetails.SelectedItems(0).Text, "Sale OutstandingEntry Deleted. At " & FormatDateTime(Date.Today, DateFormat.ShortDate) & ": " & FormatDateTime(TimeOfDay.ToString(), DateFormat.ShortTime), "VendorOS")
            End If
        End If
    End Sub

    Private Sub btnPPBillwise_Click(sender As Object, e As System.EventArgs) Handles btnPPBillwise.Click
        pnlPartPayment.Visible = True
        pnlPartPayment.BringToFront()
        lblName.Text = cboName.Text
        lblRNo.Text = GetID("VendorOS", "RNo", "")
        txtRemark.Text = ""
        rbCash.Checked = True
        txtPayDetails.Text = ""
        txtCheqDate.Text = ""
        txtAmount.Text = 0
        Try
            ' Column 2 of the selected invoice row holds its InvoiceNo, so only that one bill is
            ' loaded, provided it still has a balance. If no invoice is selected, SelectedItems(0)
            ' throws and the message below is shown. The panel stays open with the fields already
            ' reset.
            PendingBills("SELECT [Date],InvoiceNo,[Grandtotal],[Balance],Paid FROM SalesInformation WHERE InvoiceNo=? AND Balance > 0 Order By [Date]", lstProduct.SelectedItems(0).SubItems(2).Text)
        Catch ex As Exception
            MessageBox.Show("SELECT Proper bill from list")
        End Try
    End Sub
End Class
