''' <summary>
''' Lists purchase or sales records from a chosen date range in a check-box grid and, once the user
''' confirms, deletes the checked purchases and either deletes or hides the checked sales, logging
''' what it did. cmdView_Click fills dgvReports from con, and btnOk_Click later reads that same grid
''' back. The key in gSrNo is applied to whichever tables the radio buttons name when OK is pressed,
''' so the action relies on those buttons still matching the view that filled the grid. After wrong
''' sales are deleted, the remaining invoices are renumbered in sequence.
''' </summary>
Public Class frmDelete

    Private Sub frmDelete_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The default range runs from the first of the current month through today, so on the 17th
        ' it covers the 1st to the 17th.
        dtpFrom.Value = New Date(DateTime.Today.Year, DateTime.Today.Month, 1)
        dtpTo.Value = DateTime.Today
    End Sub
    Private Sub cmdView_Click(sender As Object, e As EventArgs) Handles cmdView.Click
        dgvReports.Rows.Clear()
        ' RowCount starts at 1 and grows by one for each record, so the grid always ends with one
        ' spare empty row.
        dgvReports.RowCount = 1
        Dim daExpenses As OleDb.OleDbDataAdapter
        Dim dsExpenses As DataSet
        If rbPurchase.Checked Then
            ' The escaped slashes print literal slashes whatever the culture's date separator is,
            ' giving the month-first form that the #...# literal is read in. Both ends of the
            ' range are inclusive.
            Dim sStr As String = "SELECT * FROM PurchaseInformation WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) ORDER BY Transaction"
            daExpenses = New OleDb.OleDbDataAdapter(sStr, con)
            dsExpenses = New DataSet
            daExpenses.Fill(dsExpenses)
            For irow As Integer = 0 To dsExpenses.Tables(0).Rows.Count - 1
                dgvReports.RowCount = dgvReports.RowCount + 1
                dgvReports.Rows(irow).Cells("gSrNo").Value = dsExpenses.Tables(0).Rows(irow)("Transaction").ToString
                dgvReports.Rows(irow).Cells("gBillNo").Value = dsExpenses.Tables(0).Rows(irow)("BillNo").ToString
                dgvReports.Rows(irow).Cells("gName").Value = dsExpenses.Tables(0).Rows(irow)("Name").ToString
                ' The tax shown combines the header's MVAT with the total Tax of that
                ' transaction's PurchaseDetail lines, and Val turns an empty sum into 0.
                dgvReports.Rows(irow).Cells("gTax").Value = dsExpenses.Tables(0).Rows(irow)("MVAT").ToString + Val(GetColumnData("SUM(Tax)", "PurchaseDetail", "Transaction=" & dsExpenses.Tables(0).Rows(irow)("Transaction").ToString & ""))
                dgvReports.Rows(irow).Cells("gDate").Value = dsExpenses.Tables(0).Rows(irow)("Date").ToString
                dgvReports.Rows(irow).Cells("gGrandtotal").Value = dsExpenses.Tables(0).Rows(irow)("Grandtotal").ToString
            Next
        Else

            ' When blnHide is True, sales whose Hide value is not 0 are left out of the list.
            If blnHide = True Then
                Dim sStr As String = "SELECT * FROM SalesInformation WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND Hide = 0 ORDER BY InvoiceNo"
                daExpenses = New OleDb.OleDbDataAdapter(sStr, con)
            Else
                Dim sStr As String = "SELECT * FROM SalesInformation WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) ORDER BY InvoiceNo"
                daExpenses = New OleDb.OleDbDataAdapter(sStr, con)
            End If
            dsExpenses = New DataSet
            daExpenses.Fill(dsExpenses)
            ' With no sales found, the grid keeps only its blank row.
            If dsExpenses.Tables(0).Rows.Count = 0 Then
                Exit Sub
            End If
            For irow As Integer = 0 To dsExpenses.Tables(0).Rows.Count - 1
                dgvReports.RowCount = dgvReports.RowCount + 1
                dgvReports.Rows(irow).Cells("gSrNo").Value = dsExpenses.Tables(0).Rows(irow)("InvoiceNo").ToString
                dgvReports.Rows(irow).Cells("gBillNo").Value = dsExpenses.Tables(0).Rows(irow)("Invoice").ToString
                dgvReports.Rows(irow).Cells("gName").Value = dsExpenses.Tables(0).Rows(irow)("Name").ToString
                dgvReports.Rows(irow).Cells("gTax").Value = dsExpenses.Tables(0).Rows(irow)("MVAT").ToString
                dgvReports.Rows(irow).Cells("gDate").Value = dsExpenses.Tables(0).Rows(irow)("Date").ToString
                dgvReports.Rows(irow).Cells("gGrandtotal").Value = dsExpenses.Tables(0).Rows(irow)("Grandtotal").ToString
                ' Each box starts out matching the stored Hide flag. In hide mode, clearing a box
                ' and pressing OK therefore unhides that sale.
                If dsExpenses.Tables(0).Rows(irow)("Hide").ToString = 1 Then
                    dgvReports.Rows(irow).Cells("gCheck").Value = CheckState.Checked
                Else
                    dgvReports.Rows(irow).Cells("gCheck").Value = CheckState.Unchecked
                End If
            Next
        End If
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
        ' Closing returns the user to the main window's database panel and resets the colour of
        ' its label.
        mdiMain.pnlDB.Visible = True
        mdiMain.lblDatabaseDesign.ForeColor = Color.White
    End Sub

    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
        Dim i As Integer
        If chkSelectAll.Checked Then
            ' This loop also reaches the trailing blank row, which btnOk_Click does not read.
            For i = 0 To dgvReports.RowCount - 1
                dgvReports.Rows(i).Cells("gCheck").Value = CheckState.Checked
            Next
        Else
            For i = 0 To dgvReports.RowCount - 1
                dgvReports.Rows(i).Cells("gCheck").Value = CheckState.Unchecked
            Next
        End If
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim Caption As String
        Dim MsgTxt As String
        Dim Btns As MessageBoxButtons
        Dim Resp As Integer
        Dim sHisBox As String = ""
        Caption = "Confirm"
        MsgTxt = "You pressed OK?"
        Btns = MessageBoxButtons.OKCancel
        Resp = MessageBox.Show(MsgTxt, Caption, Btns)
        Dim X As Integer
        If Resp = DialogResult.OK Then
            ' The loop stops at RowCount-2 so that it skips the spare blank row.
            For X = 0 To dgvReports.RowCount - 2
                ' A box set in code holds CheckState.Checked (1), while one ticked by the user
                ' holds True. The second form also needs a key in gSrNo.
                If dgvReports.Rows(X).Cells("gCheck").Value = 1 Or (dgvReports.Rows(X).Cells("gCheck").Value = True And dgvReports.Rows(X).Cells("gSrNo").Value <> "") Then
                    If rbPurchase.Checked Then
                        ' Purchase keys go in unquoted, as numbers, but the sales keys below are
                        ' quoted as text.
                        DeleteDetails("PurchaseInformation", "Transaction=" & dgvReports.Rows(X).Cells("gSrNo").Value)
                        DeleteDetails("PurchaseDetail", "Transaction=" & dgvReports.Rows(X).Cells("gSrNo").Value)
                        ' Each record adds ",key-bill", so the log text starts with a comma, as in
                        ' ",12-A45,13-A46".
                        sHisBox = sHisBox + "," + dgvReports.Rows(X).Cells("gSrNo").Value + "-" + dgvReports.Rows(X).Cells("gBillNo").Value
                    Else
                        If rbWrong.Checked = True Then
                            DeleteDetails("SalesInformation", "InvoiceNo='" & dgvReports.Rows(X).Cells("gSrNo").Value & "'")
                            DeleteDetails("SalesDetail", "InvoiceNo='" & dgvReports.Rows(X).Cells("gSrNo").Value & "'")
                        Else
                            ' In hide mode the sale is kept and only its flag is set to 1.
                            UpdateDetails("SalesInformation", "iHide", 1, "InvoiceNo='" & dgvReports.Rows(X).Cells("gSrNo").Value & "'")
                        End If
                        sHisBox = sHisBox + "," + dgvReports.Rows(X).Cells("gSrNo").Value + "-" + dgvReports.Rows(X).Cells("gBillNo").Value
                    End If
                Else
                    ' In hide mode, every unchecked sale is written back with flag 0.
                    If rbSale.Checked = True Then
                        If rbHide.Checked = True Then
                            UpdateDetails("SalesInformation", "iHide", 0, "InvoiceNo='" & dgvReports.Rows(X).Cells("gSrNo").Value & "'")
                        End If
                    End If
                End If
            Next
            ' Nothing is logged when no row was acted on.
            If sHisBox <> "" Then
                If rbPurchase.Checked Then
                    SaveEntries("", "Deleted from db design: " & sHisBox, "PurchaseInformation,PurchaseDetail")
                Else
                    If rbWrong.Checked Then
                        SaveEntries("", "Deleted from db design: " & sHisBox, "SalesInformation,SalesDetail")
                    Else
                        SaveEntries("", "Hided from db design: " & sHisBox, "SalesInformation,SalesDetail")
                    End If
                End If
            End If
            ' Renumbering runs only after wrong sales are deleted. PI first gets a copy of each
            ' InvoiceNo, and every header update below finds its row by PI, which no step here
            ' changes. The lines follow in InvoiceNo order, so no new number is yet held by another.
            If rbSale.Checked And rbWrong.Checked = True Then
                Dim comrenum As New OleDb.OleDbCommand("UPDATE SalesInformation SET PI=InvoiceNo", con)
                comrenum.ExecuteNonQuery()
                Dim daInvoice As OleDb.OleDbDataAdapter
                Dim dsInvoice As DataSet
                daInvoice = New OleDb.OleDbDataAdapter("SELECT InvoiceNo FROM SalesInformation Order BY InvoiceNo", con)
                dsInvoice = New DataSet
                daInvoice.Fill(dsInvoice)
                For irow As Integer = 0 To dsInvoice.Tables(0).Rows.Count - 1
                    ' If invoices 000001, 000003 and 000004 remain, they become 000001, 000002 and
                    ' 000003. Each header is found through its PI copy, and its detail lines
                    ' through the old InvoiceNo they still carry.
                    UpdateDetails("SalesInformation", "wInvoiceNo", Format(irow + 1, "000000"), "PI='" & dsInvoice.Tables(0).Rows(irow)("InvoiceNo").ToString & "'")
                    UpdateDetails("SalesDetail", "wInvoiceNo", Format(irow + 1, "000000"), "InvoiceNo='" & dsInvoice.Tables(0).Rows(irow)("InvoiceNo").ToString & "'")
                Next
            End If
        End If
        ' This message is shown whether the user chose OK or Cancel.
        MessageBox.Show("Tested")
    End Sub
End Class
