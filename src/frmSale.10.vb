' Loads a customer's approved sale lines into the grid, keeps the cash and card payment split in
' step with the grand total, and finishes a sale by saving, printing and resetting the form. Each
' change to the name text while the approval option is selected refills the grid and then
' recomputes totals through TotalQty and CalculateAmount. Pressing Enter in any payment control
' runs saveFinal, which saves the sale, prints it unless blnOnlySave is set, and then calls Add.
' The sale-particulars panel stores the checked items in CompanySetup, and choosing a company
' looks up its ID.
Imports System.Data.OleDb
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    Private Sub txtName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        If rbAB.Checked = True Then
            ' Detail rows are joined to their invoice header by InvoiceNo. OleDb binds parameters
            ' by position to each ?, so only the order of parameters matters and the @Name label
            ' is not used for matching.
            Dim da As New OleDbDataAdapter("SELECT * FROM SalesDetail,SalesInformation WHERE SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND SalesInformation.Name=? AND Approval=1", con)
            da.SelectCommand.Parameters.AddWithValue("@Name", txtName.Text)
            Dim ds As New DataSet
            da.Fill(ds)
            dgvDetails.Rows.Clear()
            ' One empty row is left for the first record to fill, and each loop pass appends the
            ' next row, so the grid always ends with one blank row.
            dgvDetails.RowCount = 1
            mdiMain.PBLoad.Visible = True
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                lblPrevApproval.Text = ds.Tables(0).Rows(0).Item("SalesInformation.InvoiceNo").ToString
                dgvDetails.Rows(i).Cells("SrNo").Value = ds.Tables(0).Rows(i).Item("SrNo").ToString
                ' ProductID and SerialNo are joined with no separator, so product 12 with serial 5
                ' shows as 125.
                dgvDetails.Rows(i).Cells("ProductID").Value = ds.Tables(0).Rows(i).Item("ProductID").ToString & ds.Tables(0).Rows(i).Item("SerialNo").ToString
                dgvDetails.Rows(i).Cells("Particulars").Value = ds.Tables(0).Rows(i).Item("Particulars").ToString
                dgvDetails.Rows(i).Cells("Quantity").Value = ds.Tables(0).Rows(i).Item("Quantity").ToString
                dgvDetails.Rows(i).Cells("ShopSale").Value = ds.Tables(0).Rows(i).Item("ShopSale").ToString
                dgvDetails.Rows(i).Cells("Free").Value = ds.Tables(0).Rows(i).Item("Free").ToString
                dgvDetails.Rows(i).Cells("DiscPer").Value = ds.Tables(0).Rows(i).Item("DiscountPer").ToString
                dgvDetails.Rows(i).Cells("Discount").Value = 0
                ' Amount is rate times quantity, so ShopSale 40 and Quantity 3 give 120. Val reads
                ' only the leading number, so blank text counts as 0.
                dgvDetails.Rows(i).Cells("Amount").Value = Val(ds.Tables(0).Rows(i).Item("ShopSale").ToString) * Val(ds.Tables(0).Rows(i).Item("Quantity").ToString)
                dgvDetails.Rows(i).Cells("MRP").Value = ds.Tables(0).Rows(i).Item("MRP").ToString
                dgvDetails.Rows(i).Cells("EditQty").Value = ds.Tables(0).Rows(i).Item("Quantity").ToString
                dgvDetails.Rows(i).Cells("T").Value = ds.Tables(0).Rows(i).Item("TaxPer").ToString
                dgvDetails.Rows(i).Cells("Tax").Value = ds.Tables(0).Rows(i).Item("Tax").ToString
                dgvDetails.RowCount += 1
                mdiMain.PBLoad.PerformStep()
            Next
            ' Totals are recomputed only after every row has been loaded.
            TotalQty()
            CalculateAmount()
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
        End If
    End Sub

#Region "Payment Details"

    Private Sub cbCash_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbCash.CheckedChanged
        If cbCash.Checked = True Then
            ' Checking cash moves the whole grand total to cash and zeroes card.
            txtPayCash.Text = Val(lblGrandtotal.Text)
            txtPayCard.Text = 0
        End If
    End Sub

    Private Sub cbCash_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cbCash.KeyUp
        If e.KeyCode = Keys.Enter Then
            saveFinal()
        End If
    End Sub

    Private Sub cbCard_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbCard.CheckedChanged
        If cbCard.Checked = True Then
            txtPayCard.Text = lblGrandtotal.Text
            txtPayCash.Text = 0
        End If
    End Sub

    Private Sub cbCard_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cbCard.KeyUp
        If e.KeyCode = Keys.Enter Then
            saveFinal()
        End If
    End Sub

    Private Sub txtPayCash_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPayCash.KeyUp, cboSeller.KeyUp
        ' Card is set to whatever the cash leaves, and this runs on every key release in
        ' txtPayCash or cboSeller. A total of 500 with 200 cash leaves 300 on card, and cash above
        ' the total makes card negative.
        txtPayCard.Text = Val(lblGrandtotal.Text) - Val(txtPayCash.Text)
        If e.KeyCode = Keys.Enter Then
            saveFinal()
        End If
    End Sub

    Private Sub txtPayCard_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPayCard.KeyUp
        ' This mirrors the cash handler, so a total of 500 with 350 on card leaves 150 cash.
        txtPayCash.Text = Val(lblGrandtotal.Text) - Val(txtPayCard.Text)
        If e.KeyCode = Keys.Enter Then
            saveFinal()
        End If
    End Sub

    Private Sub saveFinal()
        ' The payment split is copied into txtCash and txtCC before Save runs.
        txtCash.Text = txtPayCash.Text
        txtCC.Text = txtPayCard.Text
        If blnOnlySave = False Then
            Save()
            If PrintViaLaser = True Then
                Dim PrintFile As String
                PrintFile = GetColumnData("SaleFile", "CompanyName", "CompanyID=" & strCompanyID & "")
                If PrintFile = "" Then
                    MsgBox("SELECT PROPER FILE FOR PRINTING INVOICE.")
                    ' An empty SaleFile exits after the sale is already saved, so Add is skipped
                    ' and the form keeps its contents.
                    Exit Sub
                Else
                    InvoiceReport()
                    ReportView("SELECT * FROM InvoiceReport", "InvoiceReport", PrintFile)
                End If
            Else
                'Printing Invoice
                FixSizeBill = GetColumnData("FixSizeBill", "CompanySetup", "CompanyID=" & strCompanyID & "")
                PrintReport()
            End If
        Else
            Save()
        End If
        ' Add runs after both the print path and the save-only path.
        Add()
    End Sub

#End Region

    Private Sub btnSalePartDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalePartDone.Click
        Dim strwrite As String = ""
        For i As Integer = 0 To chkSaleParticular.Items.Count - 1
            Dim chkState As CheckState = chkSaleParticular.GetItemCheckState(i)
            If chkState = CheckState.Checked Then
                strwrite += "+' '+" & chkSaleParticular.Items(i).ToString
            End If
        Next
        If strwrite.Length <> 0 Then
            ' Each checked item was prefixed with the five-character text +' '+, and Substring(5)
            ' drops the first prefix. Checking A and B builds +' '+A+' '+B, which is stored as A+'
            ' '+B.
            strwrite = strwrite.Substring(5)
            UpdateDetails("CompanySetup", "wSaleParticular", strwrite, "CompanyID=" & strCompanyID & "")
            pnlSaleParticular.Visible = False
            MessageBox.Show("Please restart sale window")
        End If
    End Sub

    Private Sub cboCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCompany.SelectedIndexChanged
        ' Single quotes are doubled so that company names containing an apostrophe still form a
        ' valid SQL literal.
        lblCompanyID.Text = GetColumnData("CompanyID", "CompanyName", "CompanyName='" & Replace(cboCompany.Text, "'", "''") & "'")
    End Sub

    Private Sub txtPayCash_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPayCash.TextChanged

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose runs even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
