Imports System.Data.OleDb

Partial Public Class frmPurchaseSize
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the size grid into the current purchase bill: it writes the bill header once per
    ''' transaction number, then handles each non-zero size cell as one product line, updates stock
    ''' and price lists, and offers barcode printing for newly added detail rows.
    ''' </summary>
    Private Sub cmdSavePart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSavePart.Click
        Dim i, j As Integer
        Dim cmd As New OleDbCommand("SELECT [Transaction] FROM PurchaseInformation WHERE Transaction = @Transaction", con)
        cmd.Parameters.AddWithValue("@Transaction", Val(cboTransaction.Text))
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        ' The header row is inserted only when no PurchaseInformation row exists for this
        ' transaction, so repeated part saves on the same bill add detail lines without another
        ' header. SaveDetails takes a comma-separated column list, each name with a one-letter
        ' prefix, and the values joined by "~" in the same order.
        If Not reader.HasRows Then
            SaveDetails("PurchaseInformation", "wTransaction,wName,wAddress,wBillNo,dDate,cTotal,wMVATLabel,cMVAT,cDiscount,cOthers,cGrandtotal,cPaid,cBalance,wCompanyID,wDueDate,iCreditDay,wUser,cShopSalePer", Val(cboTransaction.Text) & "~" & txtName.Text & "~" & txtAddress.Text & "~" & cboBillNo.Text & "~" & FormatDateTime(dtpDate.Text, DateFormat.ShortDate) & "~" & Val(lblTotal.Text) & "~" & cboMVAT.Text & "~" & Val(lblMVAT.Text) & "~" & Val(txtDiscount.Text) & "~" & Val(txtOther.Text) & "~" & Val(lblGrandtotal.Text) & "~" & Val(txtPaid.Text) & "~" & Val(lblBalance.Text) & "~" & Val(strCompanyID) & "~" & FormatDateTime(dtpDueDate.Text, DateFormat.ShortDate) & "~" & Val(txtCreditDay.Text) & "~" & strUName & "~" & Val(txtShopSalePer.Text))
        End If
        reader.Close()
        cmd.Dispose()
        ' Rows are design/shade combinations. Size columns are assumed to lie between the first
        ' three columns and the last ten, e.g. with 20 columns j runs 3 to 9, giving seven sizes.
        For i = 0 To dgvSize.RowCount - 1
            For j = 3 To dgvSize.ColumnCount - 11
                If Val(Convert.ToString(dgvSize.Rows(i).Cells(j).Value)) <> 0 Then
                    strProductID = 0
                    ' An existing product must match all seven attributes plus the barcode text,
                    ' so the same design in another size or shade is a separate ProductID.
                    Dim cmdFind As New OleDbCommand("SELECT ProductID FROM ProductMaster WHERE MainCategory=@MainCategory AND Category=@Category AND Brand=@Brand AND [Description]=@Description AND StyleCode=@StyleCode AND Shade=@Shade AND sSize=@sSize AND Barcode=@Barcode", con)
                    cmdFind.Parameters.AddWithValue("@MainCategory", cboMain.Text)
                    cmdFind.Parameters.AddWithValue("@Category", cboCategory.Text)
                    cmdFind.Parameters.AddWithValue("@Brand", cboBrand.Text)
                    cmdFind.Parameters.AddWithValue("@Description", cboDescription.Text)
                    cmdFind.Parameters.AddWithValue("@StyleCode", Convert.ToString(dgvSize.Rows(i).Cells("DesignNo").Value))
                    cmdFind.Parameters.AddWithValue("@Shade", Convert.ToString(dgvSize.Rows(i).Cells("Shade").Value))
                    cmdFind.Parameters.AddWithValue("@sSize", dgvSize.Columns(j).HeaderText)
                    cmdFind.Parameters.AddWithValue("@Barcode", txtShortName.Text)
                    strProductID = Convert.ToString(cmdFind.ExecuteScalar())
                    cmdFind.Dispose()
                    If String.IsNullOrEmpty(strProductID) Then
                        ' The company's DifferSerial setting picks the ID scheme: 0 gives a
                        ' six-digit numeric ID (42 becomes "000042"), any other value gives "p"
                        ' plus five digits taken from the numeric part of existing "p" IDs (42
                        ' becomes "p00042").
                        If CInt(Val(GetColumnData("DifferSerial", "CompanySetup", "CompanyID=" & strCompanyID & ""))) = 0 Then
                            strProductID = Format(GetID("ProductMaster", "ProductID", ""), "000000")
                        Else
                            strProductID = "p" & Format(GetID("ProductMaster", "MID(ProductID,2)", "MID(ProductID,1,1)='p'"), "00000")
                        End If

                        ' A new product starts with the cell quantity as its stock, a cut-off of 5
                        ' and loose 0, and gets its first price-list row.
                        SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wDescription,wStyleCode,wShade,wsSize,cQuantity,wBarcode,iCutOff,iLoose", strProductID & "~" & cboMain.Text & "~" & cboCategory.Text & "~" & cboBrand.Text & "~" & cboDescription.Text & "~" & dgvSize.Rows(i).Cells("DesignNo").Value & "~" & dgvSize.Rows(i).Cells("Shade").Value & "~" & dgvSize.Columns(j).HeaderText & "~" & Val(dgvSize.Rows(i).Cells(j).Value) & "~" & txtShortName.Text & "~" & 5 & "~" & 0)
                        SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wSGST", GetID("ProductPriceList", "PNo", "") & "~" & strProductID & "~" & Val(dgvSize.Rows(i).Cells("C.P.").Value) & "~" & Val(dgvSize.Rows(i).Cells("M.R.P.").Value) & "~" & Val(dgvSize.Rows(i).Cells("ShopSale").Value) & "~" & cboTransaction.Text & "~" & dtpDate.Value & "~" & dgvSize.Rows(i).Cells("CGSTPer").Value & "~" & dgvSize.Rows(i).Cells("SGSTPer").Value)
                    Else
                        ' For a known product the quantity is added to the stored stock rather
                        ' than replacing it.
                        Dim cmdUpdateC As New OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID", con)
                        cmdUpdateC.Parameters.Clear()
                        cmdUpdateC.Parameters.Add("@Quantity", OleDbType.Currency).Value = dgvSize.Rows(i).Cells(j).Value
                        cmdUpdateC.Parameters.AddWithValue("@ProductID", strProductID)
                        cmdUpdateC.ExecuteNonQuery()
                        cmdUpdateC.Dispose()
                        ' Price rows with the same purchase rate, MRP and shop sale only get their
                        ' transaction number and bill date refreshed.
                        UpdateDetails("ProductPriceList", "wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate", strProductID & "~" & Val(dgvSize.Rows(i).Cells("C.P.").Value) & "~" & Val(dgvSize.Rows(i).Cells("M.R.P.").Value) & "~" & Val(dgvSize.Rows(i).Cells("ShopSale").Value) & "~" & cboTransaction.Text & "~" & dtpDate.Value, "ProductID='" & strProductID & "' AND PurRate=" & Val(dgvSize.Rows(i).Cells("C.P.").Value) & " AND MRP=" & Val(dgvSize.Rows(i).Cells("M.R.P.").Value) & " AND ShopSale=" & Val(dgvSize.Rows(i).Cells("ShopSale").Value))

                        ' Price rows are keyed by ShopSale per product: a new shop-sale value adds
                        ' a row; an existing one has its rates and tax percentages overwritten.
                        If GetColumnData("COUNT(*)", "ProductPriceList", "ProductID='" & strProductID & "' AND ShopSale=" & Val(dgvSize.Rows(i).Cells("ShopSale").Value) & "") = 0 Then
                            SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wSGST", GetID("ProductPriceList", "PNo", "") & "~" & strProductID & "~" & Val(dgvSize.Rows(i).Cells("C.P.").Value) & "~" & Val(dgvSize.Rows(i).Cells("M.R.P.").Value) & "~" & Val(dgvSize.Rows(i).Cells("ShopSale").Value) & "~" & cboTransaction.Text & "~" & dtpDate.Value & "~" & dgvSize.Rows(i).Cells("CGSTPer").Value & "~" & dgvSize.Rows(i).Cells("SGSTPer").Value)
                        Else
                            UpdateDetails("ProductPriceList", "cPurRate,cMRP,cShopSale,iTransaction,wBillDate,wTax,wSGST", Val(dgvSize.Rows(i).Cells("C.P.").Value) & "~" & Val(dgvSize.Rows(i).Cells("M.R.P.").Value) & "~" & Val(dgvSize.Rows(i).Cells("ShopSale").Value) & "~" & cboTransaction.Text & "~" & dtpDate.Value & "~" & dgvSize.Rows(i).Cells("CGSTPer").Value & "~" & dgvSize.Rows(i).Cells("SGSTPer").Value, "ProductID='" & strProductID & "' AND ShopSale=" & Val(dgvSize.Rows(i).Cells("ShopSale").Value) & "")
                        End If
                    End If

                    Dim Sr As Integer
                    ' Sr is the detail line number within this transaction. It is also stored as
                    ' JobSrNo on the serial rows, which links the serials back to this line for
                    ' barcode printing.
                    Sr = GetID("PurchaseDetail", "SrNo", "Transaction =" & Val(cboTransaction.Text) & "")

                    ' Amount is quantity times cost price, e.g. 4 × 150 = 600. The CGST percentage
                    ' and amount go into the TaxPer/Tax columns, and SGST into the SGST columns.
                    SaveDetails("PurchaseDetail", "iTransaction,iSrNo,wName,wBillNo,wProductID,wParticulars,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iCompanyID,wPurCode,wSGSTPer,cSGST,wTaxPer,cTax", Val(cboTransaction.Text) & "~" & Sr & "~" & txtName.Text & "~" & cboBillNo.Text & "~" & strProductID & "~" & DescriptionProduct(strProductID, 0) & "~" & Val(dgvSize.Rows(i).Cells(j).Value) & "~" & Val(dgvSize.Rows(i).Cells("C.P.").Value) & "~" & Val(dgvSize.Rows(i).Cells("M.R.P.").Value) & "~" & Val(dgvSize.Rows(i).Cells("ShopSalePer").Value) & "~" & Val(dgvSize.Rows(i).Cells("ShopSale").Value) & "~" & Val(dgvSize.Rows(i).Cells(j).Value) * Val(dgvSize.Rows(i).Cells("C.P.").Value) & "~" & strCompanyID & "~" & FindPurchaseCode(dgvSize.Rows(i).Cells("C.P.").Value) & "~" & dgvSize.Rows(i).Cells("SGSTPer").Value & "~" & Val(dgvSize.Rows(i).Cells("SGST").Value) & "~" & dgvSize.Rows(i).Cells("CGSTPer").Value & "~" & Val(dgvSize.Rows(i).Cells("CGST").Value))
                    ' The supplier's ContactBook SrNo becomes the office ID on each serial row.
                    ' When no contact matches, Convert.ToString yields an empty string.
                    Dim cmdOffice As New OleDbCommand("SELECT SrNo FROM ContactBook WHERE ClientName=@ClientName", con)
                    cmdOffice.Parameters.AddWithValue("@ClientName", txtName.Text)
                    Dim strOfficeID As String = Convert.ToString(cmdOffice.ExecuteScalar())
                    cmdOffice.Dispose()
                    ' One StockSerialNo row is written per unit, e.g. quantity 3 gives three rows.
                    ' A fractional quantity such as 2.5 stops at 2, because k counts whole steps
                    ' from 1.
                    For k As Double = 1 To Val(dgvSize.Rows(i).Cells(j).Value)
                        ' Serial numbers are four-digit strings counted per ProductID, and JobNo
                        ' holds the transaction number.
                        SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wJobNo,wOfficeID,iJobSrNo", strProductID & "~" & Format(GetID("StockSerialNo", "SerialNo", "ProductID='" & strProductID & "'"), "0000") & "~" & 0 & "~" & cboTransaction.Text & "~" & strOfficeID & "~" & Sr)
                    Next
                End If
            Next
        Next
        ' The details grid is reloaded from the database, so it shows the lines just written; the
        ' size grid is then reset to one empty row.
        DisplayData()
        CalculateAmount()
        dgvSize.Rows.Clear()
        dgvSize.Rows.Add()
        If MsgBox("Do You Want to Save More Items in This Bill?", MsgBoxStyle.YesNo, "Save More Items?") = MsgBoxResult.Yes Then
            txtShopSalePer.Text = 0
            txtShortName.Text = ""
            cboMain.Focus()
        Else
            ' Ending entry resets the add button caption and hides the size panel, so the size
            ' grid can't be saved again until Add is used.
            cmdAddPart.Text = "&Add"
            cmdSavePart.Enabled = False
            pnlSize.Visible = False

        End If
        If MsgBox("Do You Want to Print Barcode?", MsgBoxStyle.YesNo, "Print Barcode?") = MsgBoxResult.Yes Then
            ' lastSr keeps the first row not yet handled by an earlier print pass. DisplayData
            ' rebuilds the grid and clears the "NE" marks, so lastSr is what stops earlier rows
            ' from printing again.
            For i = lastSr To dgvDetails.RowCount - 1
                If dgvDetails("NE", i).Value <> "Yes" Then
                    dgvDetails("NE", i).Value = "Yes"
                    'Start Printing
                    strSettingName = GetColumnData("BarcodeSetting", "CompanyName", "CompanyID=" & strCompanyID & "")
                    Dim DAelement As New OleDbDataAdapter("SELECT LinkedTo,DType FROM BarcodeSetting WHERE SettingName=@SettingName AND (DType='TEXTDATA' OR DType='BARCODE') ORDER BY SrNo", con)
                    DAelement.SelectCommand.Parameters.AddWithValue("@SettingName", strSettingName)
                    Dim DSElement As New DataSet
                    DAelement.Fill(DSElement)
                    Dim strElementNames As String = ""
                    For j = 0 To DSElement.Tables(0).Rows.Count - 1
                        strElementNames = strElementNames & "," & DSElement.Tables(0).Rows(j).Item(0).ToString
                    Next
                    ' Drops the leading comma added by the join, e.g. ",ProductID,SerialNo"
                    ' becomes "ProductID,SerialNo".
                    If strElementNames <> "" Then strElementNames = strElementNames.Substring(1)
                    ' Rows with zero quantity, or a layout with no elements, print nothing.
                    If Val(dgvDetails.Rows(i).Cells("Quantity").Value) <> 0 AndAlso strElementNames <> "" Then
                        blnBarcode = True
                        ' The selected columns follow the layout's element order, and the filter
                        ' picks the serial rows written for this detail line via ProductID,
                        ' transaction and line number.
                        strSQL = "SELECT " & strElementNames & " FROM StockSerialNo WHERE ProductID=@ProductID AND JobNo=@JobNo AND JobSrNo=@JobSrNo"
                        Dim DAAvQty As New OleDbDataAdapter(strSQL, con)
                        DAAvQty.SelectCommand.Parameters.AddWithValue("@ProductID", Convert.ToString(dgvDetails("PID", i).Value))
                        DAAvQty.SelectCommand.Parameters.AddWithValue("@JobNo", Val(cboTransaction.Text))
                        DAAvQty.SelectCommand.Parameters.AddWithValue("@JobSrNo", Val(dgvDetails("SrNo", i).Value))
                        Dim dsAvQty As New DataSet
                        DAAvQty.Fill(dsAvQty)
                        ' One label is printed per serial row. Its fields are joined with "/~\" in
                        ' element order.
                        For k As Integer = 0 To dsAvQty.Tables(0).Rows.Count - 1
                            For j = 0 To DSElement.Tables(0).Rows.Count - 1
                                LData = LData & "/~\" & dsAvQty.Tables(0).Rows(k).Item(j).ToString
                            Next
                            ' Substring(3) strips the leading three-character separator, e.g.
                            ' "/~\A/~\B" becomes "A/~\B".
                            LData = LData.Substring(3)
                            PrintReport()
                            LData = ""
                        Next
                        p = p + 1
                    End If
                End If
            Next
            ' blnBarcode stays True only during the print pass.
            blnBarcode = False
            ' DisplayData always leaves one empty row at the end, so RowCount - 1 is that trailing
            ' row's index. The next pass starts there.
            lastSr = dgvDetails.RowCount - 1


        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the details grid from PurchaseDetail for the current transaction in SrNo order,
    ''' showing progress on the main window's bar and totalling quantities into lblTotalQty.
    ''' </summary>
    Private Sub DisplayData()
        Dim damain As New OleDbDataAdapter("SELECT * FROM PurchaseDetail WHERE Transaction=@Transaction oRDER by SrNo", con)
        damain.SelectCommand.Parameters.AddWithValue("@Transaction", Val(cboTransaction.Text))
        Dim dsMain As New DataSet
        damain.Fill(dsMain)
        dgvDetails.Rows.Clear()
        ' The grid starts with one row, and each record fills row i and then appends another. The
        ' grid therefore always ends with an empty row, e.g. 3 records give 4 rows.
        dgvDetails.RowCount = 1
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = dsMain.Tables(0).Rows.Count
        lblTotalQty.Text = 0

        For i As Integer = 0 To dsMain.Tables(0).Rows.Count - 1
            dgvDetails.Rows(i).Cells("SrNo").Value = dsMain.Tables(0).Rows(i).Item("SrNo").ToString
            dgvDetails.Rows(i).Cells("PID").Value = dsMain.Tables(0).Rows(i).Item("ProductID").ToString
            dgvDetails.Rows(i).Cells("Particulars").Value = dsMain.Tables(0).Rows(i).Item("Particulars").ToString
            dgvDetails.Rows(i).Cells("Quantity").Value = dsMain.Tables(0).Rows(i).Item("Quantity").ToString
            ' The grid's MRP column shows the stored SaleRate, and its Rate column shows PurRate.
            dgvDetails.Rows(i).Cells("MRP").Value = dsMain.Tables(0).Rows(i).Item("SaleRate").ToString
            dgvDetails.Rows(i).Cells("ShopSalePer").Value = dsMain.Tables(0).Rows(i).Item("ShopSalePer").ToString
            dgvDetails.Rows(i).Cells("ShopSale").Value = dsMain.Tables(0).Rows(i).Item("ShopSale").ToString
            dgvDetails.Rows(i).Cells("Rate").Value = dsMain.Tables(0).Rows(i).Item("PurRate").ToString
            dgvDetails.Rows(i).Cells("Amount").Value = dsMain.Tables(0).Rows(i).Item("Amount").ToString
            dgvDetails.RowCount = dgvDetails.RowCount + 1
            mdiMain.PBLoad.PerformStep()
            lblTotalQty.Text = Val(lblTotalQty.Text) + Val(dgvDetails.Rows(i).Cells("Quantity").Value)
        Next
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    ''' <summary>
    ''' Saving the whole bill is delegated to SaveBill.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        SaveBill()
    End Sub
End Class
