Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class frmPacking
    Inherits Form

    Private Sub txtQuantity_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.GotFocus
        ' Builds a filter from all seven product selections and asks ProductMaster for the
        ' matching Barcode. The result is split on "~". Only a result that splits into at least
        ' two pieces, with a non-empty first piece, overwrites txtBarcode. Anything else leaves
        ' the barcode the user already typed.
        Dim strBarcode() As String = Split(GetColumnDataMulti("Barcode", "ProductMaster", "MainCategory='" & SqlText(cboMain.Text) & "' AND Category='" & SqlText(cboCategory.Text) & "' AND Brand='" & SqlText(cboBrand.Text) & "' AND [Description]='" & SqlText(cboDescription.Text) & "' AND StyleCode='" & SqlText(cboStyleCode.Text) & "' AND Shade='" & SqlText(cboColor.Text) & "' AND sSize='" & SqlText(cboSize.Text) & "'"), "~")
        If UBound(strBarcode) > 0 Then
            If strBarcode(0) <> "" Then
                txtBarcode.Text = strBarcode(0)
            End If
        End If
        ' With no barcode, the handler stops here, so the check below, the text selection and the
        ' highlight are all skipped.
        If txtBarcode.Text.Trim = "" Then Exit Sub
        Dim str() As String = Split(GetColumnDataMulti("MainCategory,Category,Brand,[Description],sSize,StyleCode,Shade", "ProductMaster", "Barcode='" & SqlText(txtBarcode.Text) & "'"), "~")
        If UBound(str) > 0 Then
            ' A single differing field means the barcode is stored against a different product.
            ' The barcode and the history list are then cleared, and the user is warned before
            ' anything else runs.
            If cboMain.Text <> str(0) Or cboCategory.Text <> str(1) Or cboBrand.Text <> str(2) Or cboDescription.Text <> str(3) Or cboSize.Text <> str(4) Or cboStyleCode.Text <> str(5) Or cboColor.Text <> str(6) Then
                txtBarcode.Text = ""
                lstDetails.Clear()
                MsgBox("This Barcode Number Already In Used.", MsgBoxStyle.OkOnly, "Warning")
                Exit Sub
            End If
        End If
        ' The type name is compared in lower case. This selects the whole text of a TextBox when
        ' it gains focus.
        If LCase(sender.GetType().Name) = "textbox" Then
            With sender
                .SelectionStart = 0
                .SelectionLength = Len(sender.Text)
            End With
        End If
        ' txtQuantity is not in cntrl_GotFocus's list, so this line gives it the same BackColorG
        ' call. Its LostFocus is handled by cntrl_LostFocus.
        BackColorG(sender)
    End Sub

    Private Sub txtQuantity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.TextChanged
        ' TextDefault runs first, before tax and amount are recomputed from the fields.
        Call TextDefault()
        ' Each tax is price × quantity × GetTaxRate(rate text). When a rate combo is empty, its
        ' tax box keeps its old value, and that old value still feeds the amount below.
        If cboTaxPer.Text <> "" Then txtTax.Text = Val(txtPrice.Text) * Val(txtQuantity.Text) * GetTaxRate(cboTaxPer.Text)
        If cboSGST.Text <> "" Then txtSGST.Text = Val(txtPrice.Text) * Val(txtQuantity.Text) * GetTaxRate(cboSGST.Text)
        ' Example: quantity 3, price 100, tax 15 and SGST 15 give an amount of 330. Val turns
        ' blank or non-numeric text into 0.
        lblAmount.Text = Val(txtQuantity.Text) * Val(txtPrice.Text) + Val(txtTax.Text) + Val(txtSGST.Text)
    End Sub
    Private Sub txtShopSalePer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShopSalePer.TextChanged
        ' Sale price is MRP less the percentage. For example, MRP 200 at 10 gives 200 − 20 = 180.
        ' A percentage of 0 leaves txtShopSale untouched rather than resetting it to MRP.
        If Val(txtShopSalePer.Text) <> 0 Then txtShopSale.Text = Val(txtMRP.Text) - Val(txtMRP.Text) * Val(txtShopSalePer.Text) / 100
    End Sub

    Private Sub txtPrice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.TextChanged
        ' Same formulas as txtQuantity_TextChanged, but without TextDefault. A change to either
        ' field recomputes tax, SGST and amount.
        If cboTaxPer.Text <> "" Then txtTax.Text = Val(txtPrice.Text) * Val(txtQuantity.Text) * GetTaxRate(cboTaxPer.Text)
        If cboSGST.Text <> "" Then txtSGST.Text = Val(txtPrice.Text) * Val(txtQuantity.Text) * GetTaxRate(cboSGST.Text)
        lblAmount.Text = Val(txtQuantity.Text) * Val(txtPrice.Text) + Val(txtTax.Text) + Val(txtSGST.Text)
    End Sub

    Private Sub txtBarcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.LostFocus
        BackColorL(txtBarcode)
        ' Refreshes the pack history for the barcode before the buttons change. A non-empty
        ' barcode then locks Add, Edit and Delete and leaves only Save available.
        DisplayItemDetails()
        If Trim(txtBarcode.Text) <> "" Then
            btnAdd.Enabled = False : btnEdit.Enabled = False : btnDelete.Enabled = False : btnSave.Enabled = True
        End If
        ' blnBarcodeExist is reset each time the barcode field loses focus.
        blnBarcodeExist = False
    End Sub
    Private Sub cntrl_GotFocus(ByVal sender As Object, ByVal e As EventArgs) _
    Handles txtRemark.GotFocus, cboMain.GotFocus, cboDescription.GotFocus, cboSize.GotFocus,
    txtCutOff.GotFocus, txtMRP.GotFocus, txtPrice.GotFocus, txtShopSalePer.GotFocus,
    txtExpDate.GotFocus, cboBrand.GotFocus, cboCategory.GotFocus, cboColor.GotFocus, cboStyleCode.GotFocus,
    dtpDate.GotFocus, txtShopSale.GotFocus
        ' Shared focus-in handler for the item fields. TextBoxes get their whole text selected,
        ' and gotF is set until cntrl_LostFocus clears it.
        If LCase(sender.GetType().Name) = "textbox" Then
            With sender
                .SelectionStart = 0
                .SelectionLength = Len(sender.Text)
            End With
        End If
        BackColorG(sender) : gotF = True
    End Sub
    Private Sub cntrl_LostFocus(ByVal sender As Object, ByVal e As EventArgs) _
  Handles txtRemark.LostFocus, cboMain.LostFocus, cboDescription.LostFocus, cboSize.LostFocus,
  txtCutOff.LostFocus, txtMRP.LostFocus, txtPrice.LostFocus, txtShopSalePer.LostFocus,
  txtExpDate.LostFocus, cboBrand.LostFocus, cboCategory.LostFocus, cboColor.LostFocus, cboStyleCode.LostFocus,
  dtpDate.LostFocus, txtShopSale.LostFocus, txtQuantity.LostFocus
        ' Counterpart of the GotFocus handlers. It also covers txtQuantity.
        BackColorL(sender) : gotF = False
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim strCategory As String = lblProduct.Text
        ' Writes the pack header. The column list and the "~"-joined values are positional: eight
        ' names matched to eight values in the same order. The row is located by PackNo.
        UpdateDetails("PackInformation", "iPackNo,dDate,wPackID,wProduct,wRemark,cPackQty,iCompanyID,wEditUser", cboPackNo.Text & "~" & FormatDateTime(dtpDate.Text, DateFormat.ShortDate) & "~" & lblFromProductID.Text & "~" & strCategory & "~" & txtRemark.Text & "~" & txtFromQty.Text & "~" & strCompanyID & "~" & strUName, "PackNo=" & cboPackNo.Text)
        ' For a new pack, the packed quantity is taken out of the source product's stock.
        If blnEdit = False Then
            Dim Cmd1 As OleDbCommand = New OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID", con)
            With Cmd1
                .Parameters.Clear()
                .Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(txtFromQty.Text)
                .Parameters.AddWithValue("@ProductID", lblFromProductID.Text)
                .Connection = con
                .ExecuteNonQuery()
                .Dispose()
            End With
        Else
            ' When editing, the earlier transaction is undone first. The quantity that was taken
            ' from the earlier source (lblFromEdit / lblFromEditQty) is added back. For example,
            ' editing 5 to 8 on the same product gives +5 then −8, a net change of −3. A changed
            ' source product is handled the same way.
            Dim Cmd1 As OleDbCommand = New OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID", con)
            With Cmd1
                .Parameters.Clear()
                .Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(lblFromEditQty.Text)
                .Parameters.AddWithValue("@ProductID", lblFromEdit.Text)
                .Connection = con
                .ExecuteNonQuery()
                .Dispose()
            End With
            ' Then the current quantity is taken from the current source product. Both steps must
            ' run, and in this order, for stock to match the saved header.
            Dim Cmd2 As OleDbCommand = New OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID", con)
            With Cmd2
                .Parameters.Clear()
                .Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(txtFromQty.Text)
                .Parameters.AddWithValue("@ProductID", lblFromProductID.Text)
                .Connection = con
                .ExecuteNonQuery()
                .Dispose()
            End With
        End If
        btnAdd.Enabled = True : btnAdd.Text = "&Add" : btnSave.Enabled = False
        btnEdit.Enabled = True : btnDelete.Enabled = True
        cmdExit.Enabled = True
        ' Only edits are written to the log with SaveEntries. LoadForm then reloads the form.
        If blnEdit = True Then
            SaveEntries(cboPackNo.Text, "Packing Edited.", "PackInformation")
        End If
        LoadForm()
    End Sub
    Private Sub dgvDetails_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetails.CellContentDoubleClick
        Dim row As Integer
        row = Me.dgvDetails.CurrentCell.RowIndex
        ' A row with an empty SrNo ends the handler before any field is filled.
        If dgvDetails.Rows(row).Cells("SrNo").Value = "" Then Exit Sub
        cboSrNo.Text = Me.dgvDetails.Rows(row).Cells("SrNo").Value
        txtBarcode.Text = Me.dgvDetails.Rows(row).Cells("Barcode").Value
        ' Fetches the product's attributes by the row's ProductID. The indexes follow the column
        ' list: 8 is CutOff, 10 is Warranty and 11 is ServiceAfter.
        Dim str() As String = Split(GetColumnDataMulti("MainCategory,Category,Brand,[Description],sSize,StyleCode,Shade,Quantity,CutOff,ProductID,Warranty,ServiceAfter", "ProductMaster", "ProductID=" & "'" & SqlText(dgvDetails.Rows(row).Cells("ProductID").Value & "") & "'"), "~")
        If UBound(str) > 0 Then
            cboMain.Text = str(0) : cboCategory.Text = str(1) : cboBrand.Text = str(2) : cboDescription.Text = str(3)
            cboSize.Text = str(4) : cboStyleCode.Text = str(5) : cboColor.Text = str(6) : txtCutOff.Text = str(8)
            txtWarranty.Text = str(10) : txtServiceAfter.Text = str(11)
        End If
        ' Setting quantity and price fires their TextChanged handlers, which recompute tax and
        ' amount. The grid's Amount, TaxPer, Tax and SGST values are assigned afterwards, so the
        ' stored row values are what end up on screen.
        txtInnerQty.Text = Me.dgvDetails.Rows(row).Cells("InnerQty").Value
        txtQuantity.Text = Me.dgvDetails.Rows(row).Cells("Quantity").Value
        txtPrice.Text = Me.dgvDetails.Rows(row).Cells("Price").Value
        txtMRP.Text = Me.dgvDetails.Rows(row).Cells("MRP").Value
        lblAmount.Text = Me.dgvDetails.Rows(row).Cells("Amount").Value
        txtExpDate.Text = Me.dgvDetails.Rows(row).Cells("ExpDate").Value
        cboTaxPer.Text = Me.dgvDetails.Rows(row).Cells("TaxPer").Value
        txtTax.Text = Me.dgvDetails.Rows(row).Cells("Tax").Value
        txtShopSalePer.Text = Me.dgvDetails.Rows(row).Cells("SalePer").Value
        txtShopSale.Text = Me.dgvDetails.Rows(row).Cells("Sale").Value

        cboSGST.Text = Me.dgvDetails.Rows(row).Cells("gSGSTPer").Value
        txtSGST.Text = Me.dgvDetails.Rows(row).Cells("gSGST").Value

        ' Switches to part-edit mode: the part button reads Save and blnEditPart is set.
        btnDeletePart.Enabled = True : btnSavePart.Text = "&Save" : blnEditPart = True
        ' Locks barcode and the product identity combos, so only quantities and prices of the
        ' chosen row can change. btnCancel_Click unlocks them.
        txtBarcode.Enabled = False : cboMain.Enabled = False : cboCategory.Enabled = False : cboBrand.Enabled = False : cboDescription.Enabled = False : cboSize.Enabled = False : cboStyleCode.Enabled = False : cboColor.Enabled = False
    End Sub
    Private Sub DisplayItemDetails()
        ' Without a barcode, the history list keeps its current contents.
        If Trim(txtBarcode.Text) = "" Then Exit Sub
        Dim i, CurRow As Integer, temp As String
        Dim lvwItems As New List(Of ListViewItem)()
        Dim strArray(3) As String
        Dim strBarcode, ProductID As String
        ProductID = "" : strBarcode = ""
        CurRow = 0
        ' The typed text is matched against either ProductID or Barcode, so the field accepts
        ' both.
        ProductID = GetColumnData("ProductID", "ProductMaster", "ProductID='" & SqlText(txtBarcode.Text) & "' OR Barcode='" & SqlText(txtBarcode.Text) & "'") & ""
        ' Pack lines for the product joined to their pack header, newest date first.
        temp = "SELECT * FROM PackDetail,PackInformation WHERE PackDetail.PackNo=PackInformation.PackNo AND ProductID=? ORDER BY Date Desc"
        Dim cm As New OleDbDataAdapter(temp, con)
        ' OleDb binds "?" placeholders by position, not name. The single parameter fills the
        ' single "?".
        cm.SelectCommand.Parameters.AddWithValue("@ProductID", ProductID)
        Dim ds As New DataSet
        cm.Fill(ds)

        Dim width As Integer
        width = lstDetails.Width * 0.12
        With lstDetails
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Font.Bold.Equals(True)
            .Font.Size.Equals(6)
            .ForeColor = Color.Maroon

            .Columns.Add("PackNo", 70, HorizontalAlignment.Center)
            .Columns.Add("Date", 55, HorizontalAlignment.Center)
            .Columns.Add("Qty", 35, HorizontalAlignment.Center)
            .Columns.Add("Tax%", 30, HorizontalAlignment.Center)

            .Columns.Add("SGST%", 30, HorizontalAlignment.Center)

            .Columns.Add("Rate", 50, HorizontalAlignment.Center)
            .Columns.Add("MRP", 50, HorizontalAlignment.Center)
        End With

        ' The progress bar's maximum is the row count, and it is stepped once per row.
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count

        For i = 0 To ds.Tables(0).Rows.Count - 1
            Dim lvi As New ListViewItem
            ' A row with an empty ProductID still becomes a list item. It has no text but still
            ' gets the alternating colour.
            If ds.Tables(0).Rows(i).Item("ProductID").ToString <> "" Then

                lvi.Font = New Font("Microsoft Sans Serif", 8)
                ' Both joined tables have a PackNo column, so the pack number is read through its
                ' table-qualified name.
                lvi.Text = ds.Tables(0).Rows(i).Item("PackDetail.PackNo").ToString
                lvi.SubItems.Add(Format(ds.Tables(0).Rows(i).Item("Date"), "dd-MM-yy"))
                lvi.SubItems.Add(Math.Round(ds.Tables(0).Rows(i).Item("Quantity"), 2))
                lvi.SubItems.Add(Math.Round(ds.Tables(0).Rows(i).Item("TaxPer"), 2))

                lvi.SubItems.Add(ds.Tables(0).Rows(i).Item("SGSTPer").ToString)

                lvi.SubItems.Add(Math.Round(ds.Tables(0).Rows(i).Item("PurRate"), 2))
                lvi.SubItems.Add(Math.Round(ds.Tables(0).Rows(i).Item("SaleRate"), 2))
            End If

            ' Even-indexed rows are Lavender and odd ones White, counted over every row, blank
            ' ones included.
            If i Mod 2 = 0 Then
                lvi.BackColor = Color.Lavender
            Else
                lvi.BackColor = Color.White
            End If
            lvwItems.Add(lvi)
            mdiMain.PBLoad.PerformStep()
        Next
        ' All items are added in one AddRange call after the loop, not one by one.
        lstDetails.Items.AddRange(lvwItems.ToArray())
        mdiMain.PBLoad.Value = 0 : mdiMain.PBLoad.Visible = False
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Call ClearPartFields()
        ' Leaves part-edit mode. vbCr splits the button caption onto two lines.
        blnEditPart = False : btnSavePart.Text = "&Add" + vbCr + "Product"
        btnAdd.Enabled = True : btnEdit.Enabled = True : btnDelete.Enabled = True : btnSave.Enabled = True
        ' Re-enables the identity fields locked by the grid double-click.
        txtBarcode.Enabled = True : cboMain.Enabled = True : cboCategory.Enabled = True : cboBrand.Enabled = True : cboDescription.Enabled = True : cboSize.Enabled = True : cboStyleCode.Enabled = True : cboColor.Enabled = True
    End Sub

    Private Sub btnDeletePart_Click(sender As Object, e As EventArgs) Handles btnDeletePart.Click
        Dim caption As String = "Confirm"
        Dim message As String = "really delete this product?"
        Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel
        If MessageBox.Show(message, caption, buttons) = Windows.Forms.DialogResult.OK Then
            Dim cmd1 As OleDbCommand = New OleDbCommand
            ' The product and its quantity come from the grid's current row, not from the edit
            ' fields.
            Dim strProductID As String = Me.dgvDetails.Rows(Me.dgvDetails.CurrentRow.Index).Cells("ProductID").Value
            ' Removes this product's line from the current pack. The pack number is written into
            ' the filter unquoted.
            DeleteDetails("PackDetail", "ProductID='" & SqlText(strProductID) & "' AND PackNo =" & cboPackNo.Text)
            cmd1.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID"
            cmd1.Parameters.Clear()
            ' The deleted line's quantity is subtracted from the product's stock.
            cmd1.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(Me.dgvDetails.Rows(Me.dgvDetails.CurrentRow.Index).Cells("Quantity").Value)
            cmd1.Parameters.AddWithValue("@ProductID", strProductID & "")
            cmd1.Connection = con
            cmd1.ExecuteNonQuery()
            cmd1.Dispose()
            ' Removes the product's serial-number rows for this pack, logs the deletion, then
            ' refreshes the grid.
            DeleteDetails("StockSerialNo", "PackNo=" & cboPackNo.Text & " AND ProductID='" & SqlText(Me.dgvDetails.Rows(Me.dgvDetails.CurrentRow.Index).Cells("ProductID").Value & "") & "'")
            SaveEntries(cboPackNo.Text, "Item Deleted: " & strProductID, "PackDetail")
            DisplayBillDetails()
            MsgBox("Deleted", MsgBoxStyle.OkOnly, Nothing)
            ClearPartFields()
        End If
    End Sub
    Private Sub cboPackNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPackNo.SelectedIndexChanged
        DisplayBillDetails()
    End Sub

    Private Sub txtInnerQty_LostFocus(sender As Object, e As EventArgs) Handles txtInnerQty.LostFocus
        ' A blank or zero inner quantity is replaced with 1.
        If Val(txtInnerQty.Text.Trim) = 0 Then txtInnerQty.Text = 1
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim caption As String = "Confirm"
        Dim message As String = "Really Delete This Bill?"
        Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel
        If MessageBox.Show(message, caption, buttons) = Windows.Forms.DialogResult.OK Then
            ' Counts this pack's serial rows with Flag=1. If there are any, a second Yes/No prompt
            ' must be answered before deleting.
            Dim srCount As Integer = GetColumnData("Count(*)", "StockSerialNo", "PackNo=" & cboPackNo.Text & " AND Flag=1")
            If srCount > 0 Then
                If MsgBox("Few Items in this bill had sold, Do you still want to delete?", MsgBoxStyle.YesNo, "Warning") = MsgBoxResult.No Then Exit Sub
            End If
            ' Each grid line's quantity is subtracted from its product's stock. Lines with
            ' quantity 0 are skipped.
            For i As Integer = 0 To Me.dgvDetails.Rows.Count - 1
                If Val(Me.dgvDetails.Rows(i).Cells("Quantity").Value) <> 0 Then
                    Dim Cmd1 As OleDbCommand = New OleDbCommand
                    Cmd1.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID"
                    Cmd1.Parameters.Clear()
                    Cmd1.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(Me.dgvDetails.Rows(i).Cells("Quantity").Value)
                    Cmd1.Parameters.AddWithValue("@ProductID", Me.dgvDetails.Rows(i).Cells("ProductID").Value & "")
                    Cmd1.Connection = con
                    Cmd1.ExecuteNonQuery()
                    Cmd1.Dispose()
                End If
            Next
            ' The source quantity is added back to the source product. This is the inverse of the
            ' subtraction btnSave_Click makes for a new pack.
            Dim Cmd2 As OleDbCommand = New OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID", con)
            Cmd2.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(txtFromQty.Text)
            Cmd2.Parameters.AddWithValue("@ProductID", lblFromProductID.Text)
            Cmd2.ExecuteNonQuery()
            Cmd2.Dispose()
            ' Header, detail and serial rows for the pack are all deleted, the action is logged,
            ' and the form is reloaded.
            DeleteDetails("PackInformation", "PackNo=" & Me.cboPackNo.Text & "")
            DeleteDetails("PackDetail", "PackNo=" & Me.cboPackNo.Text & "")
            DeleteDetails("StockSerialNo", "PackNo=" & Me.cboPackNo.Text & "")
            SaveEntries(cboPackNo.Text, "Packing Details Deleted.", "PackInformation")
            MsgBox("Deleted", MsgBoxStyle.OkOnly, Nothing)
            LoadForm()
        End If
    End Sub

End Class
