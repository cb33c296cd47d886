' Prices a sale on this form. On load it reads company and user setup into shared flags (TaxExcl,
' blnGarment, blnBatchwise, PrintViaLaser), fills the product table and the combos, and sets
' whether the sale date can be changed. Each committed grid edit recomputes that row's discount,
' tax and amount, then the bill totals and the quantity count. TaxExcl and blnGarment are only
' assigned in Invoice_Load here, so it must run before grid edits are priced. F4, F5 and F6 drive
' the save and print buttons, and Save opens the payment panel with the grand total filled in.
Imports System.Data.OleDb
Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the bill totals from scratch. lblTotal sums each row's Amount, and lblAS sums the
    ''' savings: (MRP − ShopSale) × Quantity + row Discount, plus the bill discount. Example: MRP
    ''' 100, ShopSale 90, quantity 2 and discount 5 add 25.
    ''' </summary>
    Private Sub CalculateAmount()
        Dim icnt As Integer
        lblTotal.Text = 0
        lblAS.Text = 0
        For icnt = 0 To dgvDetails.RowCount - 1
            ' The running total is rounded to 2 places before each row is added, so drift from the
            ' Double-to-text round trips stays at cents.
            lblTotal.Text = Math.Round(Val(lblTotal.Text), 2) + CDec(Val(dgvDetails.Rows(icnt).Cells("Amount").Value))
            lblAS.Text = Val(lblAS.Text) + (Val(dgvDetails.Rows(icnt).Cells("MRP").Value) - Val(dgvDetails.Rows(icnt).Cells("ShopSale").Value)) * Val(dgvDetails.Rows(icnt).Cells("Quantity").Value) + Val(dgvDetails.Rows(icnt).Cells("Discount").Value)
        Next
        lblAS.Text = lblAS.Text + Val(txtDiscount.Text)
        ' The grand total is Total − bill discount + other charges, rounded to a whole number:
        ' 1008.40 − 10 + 0 = 998.4 gives 998. Paid then defaults to that figure.
        lblGrandtotal.Text = Math.Round(Val(lblTotal.Text) - Val(txtDiscount.Text) + Val(txtOther.Text))
        txtPaid.Text = Val(lblGrandtotal.Text)
    End Sub

    ''' <summary>
    ''' F5 saves and prints only while that button is enabled. F4 always clicks Save, which checks
    ''' its own conditions.
    ''' </summary>
    Private Sub frmSale_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            If btnSavePrint.Enabled Then
                btnSavePrint.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F4 Then
            cmdSave.PerformClick()
        ElseIf e.KeyCode = Keys.F6 Then
            btnPrint2.PerformClick()
        End If
    End Sub

    Private Sub Invoice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The three setup columns come back as one "~"-joined string: sale particular column,
        ' batchwise flag and garment-tax flag.
        Dim strSetupParticulars() As String = GetColumnDataMulti("SaleParticular,Batchwise,GarmentTax", "CompanySetup", "CompanyID=" & strCompanyID & "").Split("~")

        ' UBound is used as a condition, so this block runs only when the split yields more than
        ' one part.
        If UBound(strSetupParticulars) Then
            ' With no particular column configured, the panel is shown and no product list is
            ' loaded.
            If strSetupParticulars(0) = "" Then
                pnlSaleParticular.Visible = True
            Else
                ' The configured column name is put straight into the SELECT and aliased as
                ' Particulars.
                Dim strSQLProd As String = "SELECT " & strSetupParticulars(0) & " AS Particulars,Quantity,CutOff,ProductID,MainCategory,Category,Brand,Description,StyleCode,sSize,Shade,TaxChangeAfter,CGSTPer,CGST,SGSTPer,SGST,CGSTPerAfter,CGSTAfter,SGSTPerAfter,SGSTAfter FROM ProductMaster"
                Dim ocmdProd As New OleDbDataAdapter(strSQLProd, con)
                ' dtProd is shared with packing and the counter, so it is cleared as they clear it.
                dtProd.Clear()
                ocmdProd.Fill(dtProd)
                pnlSaleParticular.Visible = False
            End If

            ' The text is compared to 1 numerically, so only a value reading as 1 turns the mode
            ' on.
            If strSetupParticulars(1) = 1 Then
                blnBatchwise = True
            Else
                blnBatchwise = False
            End If

            If strSetupParticulars(2) = 1 Then
                blnGarment = True
            Else
                blnGarment = False
            End If

        End If

        Dim ocmd As New OleDbDataAdapter("SELECT * FROM ProductMaster", con)
        Dim ds As New DataSet
        ocmd.Fill(ds)

        DisplayData()
        ChangeName(txtName, "SELECT DISTINCT [ClientName] FROM ContactBook", "ClientName")
        ChangeName(txtName, "SELECT DISTINCT [Name] FROM SalesInformation", "Name")
        FillCombo(cboSeller, "SELECT DISTINCT [Name] FROM Users", "Users", 0)
        LoadForm()
        cboSeller.Text = mdiMain.lblLoginName.Text

        ' These globals point at this form's scan box and MRP combo for code that works through
        ' them.
        gblScan = txtScan
        gblMRP = cboMRP

        Dim inttt As Integer
        inttt = GetColumnData("TaxExclusive", "CompanySetup", "CompanyID=" & strCompanyID & "")
        ' In tax-exclusive mode the extra tax combo is filled, and the warning shows that tax is
        ' added on top of prices.
        If inttt = 1 Then
            FillCombo(cboTax, "SELECT DISTINCT [TaxName] FROM TaxMaster", "TaxMaster", 0)
            lblWarnTaxEx.Visible = True
            TaxExcl = True
        Else
            lblWarnTaxEx.Visible = False
            TaxExcl = False
        End If
        FillCombo(cboTaxInc, "SELECT DISTINCT [TaxName] FROM TaxMaster", "TaxMaster", 0)
        mdiMain.pnlInfo.Visible = True

        ' Loads the ProductID-to-Barcode pairs into dtBarcode when SerialnEAN is set.
        If SerialnEAN = True Then
            Dim ocmdBarcode As New OleDbDataAdapter("SELECT ProductID,Barcode FROM ProductPriceList", con)
            ocmdBarcode.Fill(dtBarcode)
        End If

        InvPrinter = GetColumnData("InvoicePrinter", "CompanyName", "CompanyID=" & strCompanyID & "")
        Dim intViaLaser As Integer = GetColumnData("PrintViaLaser", "CompanySetup", "CompanyID=" & strCompanyID & "")
        If intViaLaser = 0 Then
            PrintViaLaser = False
        Else
            PrintViaLaser = True
        End If

        Dim dtUserSetup As New DataTable
        ' OleDb binds "?" placeholders by position, so the parameter's name does not matter.
        Dim ocmdUser As New OleDbDataAdapter("SELECT SaleDateChange FROM Users WHERE UserName = ?", con)
        ocmdUser.SelectCommand.Parameters.AddWithValue("@UserName", strUName)
        ocmdUser.Fill(dtUserSetup)
        ' The date picker is enabled only when the user's SaleDateChange reads "1". With no
        ' matching user row, it stays disabled.
        If dtUserSetup.Rows.Count > 0 AndAlso Convert.ToString(dtUserSetup.Rows(0)(0)) = "1" Then
            dtpDate.Enabled = True
        Else
            dtpDate.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Resets customer, payment, coupon and approval fields. Numeric boxes get 0 instead of empty
    ''' so later Val reads find a number.
    ''' </summary>
    Private Sub ClearFields()
        txtName.Text = ""
        txtAddress.Text = ""
        cboPhone.Text = ""
        txtAnn.Text = ""
        txtDOB.Text = ""
        txtEmail.Text = ""
        lblTotal.Text = 0
        txtDiscountPer.Text = 0
        txtDiscount.Text = 0
        txtOther.Text = 0
        lblGrandtotal.Text = 0
        txtPaid.Text = 0
        lblBalance.Text = 0
        txtCash.Text = 0
        txtReturn.Text = 0
        txtCC.Text = 0
        lblCAmount.Text = 0
        lblCBalance.Text = 0
        lblCFrom.Text = ""
        lblCTo.Text = ""
        lblCriteria.Text = ""
        lblFilterData.Text = ""
        txtCouponAmt.Text = 0
        lblPointsGain.Text = 0
        cboType.Text = ""
        txtMemNo.Text = ""
        txtInvoiceNo.Text = ""
        lblPrevApproval.Text = ""
        txtPayCard.Text = 0
        txtPayCash.Text = 0
    End Sub

    ''' <summary>
    ''' Reprices the edited row, then refreshes the totals. Edits in columns 0 and 5 are ignored.
    ''' </summary>
    Private Sub dgvDetails_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetails.CellValueChanged
        If dgvDetails.Rows.Count <= 0 Then Exit Sub
        If dgvDetails.CurrentCell.ColumnIndex = 0 Then Exit Sub
        If dgvDetails.CurrentCell.ColumnIndex = 5 Then Exit Sub
        ' Errors in the rest of the handler are skipped, so execution still reaches the final
        ' AddHandler and the handler is hooked up again.
        On Error Resume Next
        ' The writes below raise this event again (Mono raises it even for an unchanged value), so the
        ' handler is unhooked until the row and the totals are done.
        RemoveHandler dgvDetails.CellValueChanged, AddressOf dgvDetails_CellValueChanged

        ' An edit in column 6 recomputes Discount as Quantity × ShopSale × DiscPer / 100. Example:
        ' 2 × 500 × 10% = 100.
        If dgvDetails.CurrentCell.ColumnIndex = 6 Then
            dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("Discount").Value = Val(dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("Quantity").Value) * Val(dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("ShopSale").Value) * Val(dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("DiscPer").Value) / 100
        End If

        Dim tempDisc As Double

        ' Net line value before tax: 2 × 500 − 100 = 900. Tax and Amount are both derived from it.
        tempDisc = Val(dgvDetails.Rows(e.RowIndex).Cells("Quantity").Value) * Val(dgvDetails.Rows(e.RowIndex).Cells("ShopSale").Value) - Val(dgvDetails.Rows(e.RowIndex).Cells("Discount").Value)

        ' Outside garment mode, a single rate from column T is applied.
        If blnGarment = False Then
            ' Tax is taken out of a tax-inclusive value as value − value / (1 + T/100). Example:
            ' 900 at T = 12 gives 900 − 803.57 = 96.43. In tax-exclusive mode it is value × T/100
            ' (900 at T = 12 gives 108). Val reads only a leading number, so T must
            ' start with its digits.
            Dim dctaxcharge As Double = If(TaxExcl, System.Math.Round(Val(tempDisc) * Val(dgvDetails.Rows(e.RowIndex).Cells("T").Value) / 100, 2), System.Math.Round(Val(tempDisc) - Val(tempDisc) / (1 + Val(dgvDetails.Rows(e.RowIndex).Cells("T").Value) / 100), 2))
            dgvDetails.Rows(e.RowIndex).Cells("Tax").Value = dctaxcharge
            If TaxExcl Then
                ' In tax-exclusive mode the tax is added on top (900 + 108 =
                ' 1008); otherwise Amount stays at 900.
                dgvDetails.Rows(e.RowIndex).Cells("Amount").Value = tempDisc + dctaxcharge
            Else
                dgvDetails.Rows(e.RowIndex).Cells("Amount").Value = tempDisc
            End If

        Else
            ' In garment mode, Amount is the net value and the tax is carved out of it as two
            ' halves, Tax and gSGST.
            dgvDetails.Rows(e.RowIndex).Cells("Amount").Value = tempDisc
            Dim K As Integer = e.RowIndex
            ' A nonzero gTaxChangeAfter is a per-unit price threshold that picks which rate pair
            ' applies.
            If Val(dgvDetails.Rows(K).Cells("gTaxChangeAfter").Value) <> 0 Then
                ' Per-unit price is Amount / Quantity. Example: 1800 / 2 = 900 against a threshold
                ' of 1000 uses the first pair. Each half is Amount × rate / 100 / (1 + sum of
                ' rates / 100), so 1800 × 6% / 1.12 = 96.43.
                If Val(dgvDetails.Rows(K).Cells("Amount").Value) / Val(dgvDetails.Rows(K).Cells("Quantity").Value) <= Val(dgvDetails.Rows(K).Cells("gTaxChangeAfter").Value) Then
                    dgvDetails.Rows(K).Cells("T").Value = dgvDetails.Rows(K).Cells("gACGSTPer").Value
                    dgvDetails.Rows(K).Cells("gSGSTPer").Value = dgvDetails.Rows(K).Cells("gASGSTPer").Value
                    dgvDetails.Rows(K).Cells("Tax").Value = System.Math.Round(Val(dgvDetails.Rows(K).Cells("Amount").Value) * Val(dgvDetails.Rows(K).Cells("gACGST").Value) / 100 / (1 + (Val(dgvDetails.Rows(K).Cells("gACGST").Value) + Val(dgvDetails.Rows(K).Cells("gASGST").Value)) / 100), 2)
                    dgvDetails.Rows(K).Cells("gSGST").Value = System.Math.Round(Val(dgvDetails.Rows(K).Cells("Amount").Value) * Val(dgvDetails.Rows(K).Cells("gASGST").Value) / 100 / (1 + (Val(dgvDetails.Rows(K).Cells("gACGST").Value) + Val(dgvDetails.Rows(K).Cells("gASGST").Value)) / 100), 2)
                Else
                    ' Above the threshold, the After rates and labels are used with the same
                    ' formula.
                    dgvDetails.Rows(K).Cells("T").Value = dgvDetails.Rows(K).Cells("gCGSTPerAfter").Value
                    dgvDetails.Rows(K).Cells("gSGSTPer").Value = dgvDetails.Rows(K).Cells("gSGSTPerAfter").Value
                    dgvDetails.Rows(K).Cells("Tax").Value = System.Math.Round(Val(dgvDetails.Rows(K).Cells("Amount").Value) * Val(dgvDetails.Rows(K).Cells("gACGSTAfter").Value) / 100 / (1 + (Val(dgvDetails.Rows(K).Cells("gACGSTAfter").Value) + Val(dgvDetails.Rows(K).Cells("gASGSTAfter").Value)) / 100), 2)
                    dgvDetails.Rows(K).Cells("gSGST").Value = System.Math.Round(Val(dgvDetails.Rows(K).Cells("Amount").Value) * Val(dgvDetails.Rows(K).Cells("gASGSTAfter").Value) / 100 / (1 + (Val(dgvDetails.Rows(K).Cells("gACGSTAfter").Value) + Val(dgvDetails.Rows(K).Cells("gASGSTAfter").Value)) / 100), 2)
                End If
            Else
                ' With no threshold, the labels are fixed text rather than rates read from the
                ' row.
                dgvDetails.Rows(K).Cells("T").Value = "CGST 2.5%"
                dgvDetails.Rows(K).Cells("gSGSTPer").Value = "SGST 2.5%"
                ' Each half is half of the 5% tax extracted from the full amount: (1050 − 1050 /
                ' 1.05) / 2 = 25 for CGST and 25 for SGST.
                dgvDetails.Rows(K).Cells("Tax").Value = System.Math.Round((Val(dgvDetails.Rows(K).Cells("Amount").Value) - Val(dgvDetails.Rows(K).Cells("Amount").Value) / 1.05) / 2, 2)
                dgvDetails.Rows(K).Cells("gSGST").Value = System.Math.Round((Val(dgvDetails.Rows(K).Cells("Amount").Value) - Val(dgvDetails.Rows(K).Cells("Amount").Value) / 1.05) / 2, 2)
            End If
        End If

        ' Totals are refreshed only after the row is final, and the handler is re-attached last so
        ' these writes do not re-enter it.
        CalculateAmount()
        TotalQty()
        AddHandler dgvDetails.CellValueChanged, AddressOf dgvDetails_CellValueChanged
    End Sub

    Private Sub dgvDetails_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDetails.CurrentCellDirtyStateChanged
        ' Commits each edit at once, so CellValueChanged fires and totals update without leaving
        ' the cell.
        dgvDetails.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub


    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Does nothing while the Add button still reads "&Add". Approval entries also need a
        ' customer name.
        If cmdAdd.Text = "&Add" Then Exit Sub
        If rbApproval.Checked And Trim(txtName.Text) = "" Then
            MsgBox("Approval Entry can not be saved without name of customer.")
            Exit Sub
        End If
        ' Sets blnOnlySave before opening the payment panel. Payment defaults to cash for the full
        ' grand total, with focus on the cash option.
        blnOnlySave = True
        pnlPayType.Visible = True
        cbCard.Checked = False
        cbCash.Checked = True
        cbCash.Focus()
        txtPayCash.Text = lblGrandtotal.Text
        ' Shows the bill amount and cash received in the main window's status bar.
        mdiMain.ToolStripStatusLabel1.Text = "Last Bill Amount: " & lblGrandtotal.Text & "/Cash Rec:" & txtCash.Text
    End Sub

End Class
