Imports System.Data.OleDb

Public Class frmPurchaseOrder

    ''' <summary>
    ''' False while a new order is entered and True after btnEdit_Click. btnSave_Click uses it to
    ''' choose between inserting a header and updating one, and LoadForm resets it.
    ''' </summary>
    Dim blnEdit As Boolean
    ''' <summary>
    ''' Index of the grid row that btnSavePart_Click overwrites; -1 means it appends a new row
    ''' instead. A double-click sets it, and ClearPartFields puts it back to -1.
    ''' </summary>
    Dim intEditRow As Integer = -1

    Private Sub frmPurchaseOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ChangeName(txtName, "SELECT DISTINCT ClientName FROM ContactBook WHERE Category='Vendor'", "ClientName")
        LoadForm()
    End Sub

    ''' <summary>
    ''' Returns the form to browsing: the name-list panel is enabled, the entry panels are disabled,
    ''' and only Add and Exit are active. lstName is reloaded from names already saved in
    ''' PurchaseOrder. This runs on load and after Cancel, Save and Delete, so any unsaved grid rows
    ''' are discarded.
    ''' </summary>
    Private Sub LoadForm()
        cboTransaction.Items.Clear()
        cboTransaction.Text = ""
        blnEdit = False
        txtName.Text = ""
        txtAddress.Text = ""
        dtpDate.Value = Date.Today
        dgvDetails.Rows.Clear()
        ClearPartFields()
        lblGrandtotal.Text = 0
        Panel3.Enabled = False
        Panel5.Enabled = False
        Panel2.Enabled = True
        btnAdd.Text = "&Add"
        btnAdd.Enabled = True
        btnSave.Enabled = False
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        cmdExit.Enabled = True

        Dim daName As New OleDbDataAdapter("SELECT DISTINCT [Name] FROM PurchaseOrder ORDER BY [Name]", con)
        Dim dsName As New DataSet
        daName.Fill(dsName)
        lstName.Items.Clear()
        For i As Integer = 0 To dsName.Tables(0).Rows.Count - 1
            lstName.Items.Add(dsName.Tables(0).Rows(i)(0).ToString)
        Next
    End Sub

    Private Sub ClearPartFields()
        intEditRow = -1
        txtBarcode.Text = ""
        lblProductID.Text = ""
        lblParticulars.Text = ""
        txtQuantity.Text = ""
        txtPrice.Text = ""
        btnSavePart.Text = "&Add Product"
    End Sub

    ''' <summary>
    ''' Renumbers SrNo from 1 and totals the Amount cells; for example, rows of 50 and 120.5 show
    ''' 170.5. It runs after each add, change or removal, so numbering has no gaps after a row is
    ''' deleted.
    ''' </summary>
    Private Sub CalculateAmount()
        lblGrandtotal.Text = 0
        For i As Integer = 0 To dgvDetails.RowCount - 1
            dgvDetails.Rows(i).Cells("SrNo").Value = i + 1
            lblGrandtotal.Text = Val(lblGrandtotal.Text) + Val(dgvDetails.Rows(i).Cells("Amount").Value)
        Next
    End Sub

    ''' <summary>
    ''' The same button starts a new order and, once its caption is &amp;Cancel, throws that order
    ''' away. Both paths call LoadForm first.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If btnAdd.Text = "&Cancel" Then
            LoadForm()
            Exit Sub
        End If
        LoadForm()
        ' The next number from GetID is shown six digits wide, so 42 becomes 000042. Every later
        ' use reads it back with Val, which gives 42 again.
        cboTransaction.Text = Format(GetID("PurchaseOrder", "Transaction", ""), "000000")
        btnAdd.Text = "&Cancel"
        btnSave.Enabled = True
        cmdExit.Enabled = False
        Panel2.Enabled = False
        Panel3.Enabled = True
        Panel5.Enabled = True
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' Unlike Add, this keeps the order already displayed, including its transaction number and
    ''' grid rows, and only unlocks them for change.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        blnEdit = True
        btnAdd.Text = "&Cancel"
        btnSave.Enabled = True
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        cmdExit.Enabled = False
        Panel2.Enabled = False
        Panel3.Enabled = True
        Panel5.Enabled = True
        txtName.Focus()
    End Sub

    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.LostFocus
        ' ExecuteReader needs con to be open already; unlike a data adapter's Fill, it doesn't
        ' open a closed connection. The address is replaced only when a matching contact exists,
        ' so a typed address survives an unknown name.
        Dim cmd As New OleDbCommand("SELECT [Address] FROM ContactBook WHERE ClientName=?", con)
        cmd.Parameters.AddWithValue("@ClientName", txtName.Text)
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        If reader.Read Then txtAddress.Text = reader.Item(0).ToString
        reader.Close()
        cmd.Dispose()
    End Sub

    Private Sub txtBarcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.LostFocus
        ' OleDb binds ? markers by position, not by parameter name, so the two values must be
        ' added in this order. The same text is tried as a ProductID and as a Barcode, and only
        ' the first match is used.
        Dim da As New OleDbDataAdapter("SELECT ProductID FROM ProductMaster WHERE ProductID=? OR Barcode=?", con)
        da.SelectCommand.Parameters.AddWithValue("@ProductID", txtBarcode.Text)
        da.SelectCommand.Parameters.AddWithValue("@Barcode", txtBarcode.Text)
        Dim ds As New DataSet
        da.Fill(ds)
        If ds.Tables(0).Rows.Count > 0 Then
            lblProductID.Text = ds.Tables(0).Rows(0)(0).ToString
            lblParticulars.Text = DescriptionProduct(lblProductID.Text, 0)
        Else
            ' Clearing the product ID on no match makes btnSavePart_Click refuse the line.
            lblProductID.Text = ""
            lblParticulars.Text = ""
        End If
    End Sub

    Private Sub btnSavePart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePart.Click
        If lblProductID.Text = "" Then
            MsgBox("Please select product.", , "Message")
            Exit Sub
        End If
        ' Writes the entry fields into the row being edited or, when intEditRow is -1, into a
        ' newly added row. Amount is Val(quantity) times Val(price), so 3 and 12.50 give 37.5.
        ' Text that Val can't read counts as 0, so a bad entry gives a zero line rather than an
        ' error.
        Dim i As Integer = intEditRow
        If i < 0 Then
            i = dgvDetails.Rows.Add()
        End If
        dgvDetails.Rows(i).Cells("ProductID").Value = lblProductID.Text
        dgvDetails.Rows(i).Cells("Particulars").Value = lblParticulars.Text
        dgvDetails.Rows(i).Cells("Quantity").Value = Val(txtQuantity.Text)
        dgvDetails.Rows(i).Cells("Price").Value = Val(txtPrice.Text)
        dgvDetails.Rows(i).Cells("Amount").Value = Val(txtQuantity.Text) * Val(txtPrice.Text)
        ClearPartFields()
        CalculateAmount()
        txtBarcode.Focus()
    End Sub

    Private Sub dgvDetails_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetails.CellDoubleClick
        ' A row can be loaded for change only while the entry panel is enabled, that is during Add
        ' or Edit. Header clicks, which have RowIndex -1, are ignored.
        If e.RowIndex < 0 Or Panel5.Enabled = False Then Exit Sub
        intEditRow = e.RowIndex
        ' The product ID goes into the barcode box too; this works because the barcode lookup also
        ' matches on ProductID.
        txtBarcode.Text = dgvDetails.Rows(e.RowIndex).Cells("ProductID").Value
        lblProductID.Text = dgvDetails.Rows(e.RowIndex).Cells("ProductID").Value
        lblParticulars.Text = dgvDetails.Rows(e.RowIndex).Cells("Particulars").Value
        txtQuantity.Text = dgvDetails.Rows(e.RowIndex).Cells("Quantity").Value
        txtPrice.Text = dgvDetails.Rows(e.RowIndex).Cells("Price").Value
        btnSavePart.Text = "&Save"
    End Sub

    Private Sub btnDeletePart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePart.Click
        If dgvDetails.CurrentRow Is Nothing Then Exit Sub
        dgvDetails.Rows.RemoveAt(dgvDetails.CurrentRow.Index)
        ' Indexes shift after a removal, so the pending edit row is cleared rather than left
        ' pointing at a different line.
        ClearPartFields()
        CalculateAmount()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' CheckField returning True stops the save, as does an empty grid.
        If CheckField(txtName, "") = True Then Exit Sub
        If dgvDetails.RowCount = 0 Then
            MsgBox("Please select product.", , "Message")
            Exit Sub
        End If
        ' A new order inserts its header. An edited one updates the header and deletes all its
        ' detail rows, so the loop below always rewrites the details in full from the grid.
        If blnEdit = False Then
            ' Field names and ~-separated values must appear in the same order, one value per
            ' name. The date is stored as the short-date text of the current culture.
            SaveDetails("PurchaseOrder", "iTransaction,wName,wAddress,dDate,cGrandTotal,wCompanyID,wUser", Val(cboTransaction.Text) & "~" & txtName.Text & "~" & txtAddress.Text & "~" & FormatDateTime(dtpDate.Value, DateFormat.ShortDate) & "~" & lblGrandtotal.Text & "~" & strCompanyID & "~" & strUName)
        Else
            UpdateDetails("PurchaseOrder", "wName,wAddress,dDate,cGrandTotal,wEditUser", txtName.Text & "~" & txtAddress.Text & "~" & FormatDateTime(dtpDate.Value, DateFormat.ShortDate) & "~" & lblGrandtotal.Text & "~" & strUName, "Transaction=" & Val(cboTransaction.Text))
            DeleteDetails("PurchaseOrderDetail", "Transaction=" & Val(cboTransaction.Text))
        End If
        For i As Integer = 0 To dgvDetails.RowCount - 1
            ' SrNo is taken from the grid position, not from the SrNo cell, so saved lines are
            ' always numbered 1 to n regardless of what was loaded.
            SaveDetails("PurchaseOrderDetail", "iTransaction,iSrNo,wName,wProductID,wParticulars,cQuantity,cPurRate,iCompanyID", Val(cboTransaction.Text) & "~" & i + 1 & "~" & txtName.Text & "~" & dgvDetails.Rows(i).Cells("ProductID").Value & "~" & dgvDetails.Rows(i).Cells("Particulars").Value & "~" & dgvDetails.Rows(i).Cells("Quantity").Value & "~" & dgvDetails.Rows(i).Cells("Price").Value & "~" & strCompanyID)
        Next
        LoadForm()
    End Sub

    Private Sub lstName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstName.SelectedIndexChanged
        ' Lists the chosen vendor's orders newest first. Selecting the first one raises
        ' cboTransaction_SelectedIndexChanged, which loads that order into the form.
        If lstName.SelectedIndex < 0 Then Exit Sub
        Dim da As New OleDbDataAdapter("SELECT [Transaction] FROM PurchaseOrder WHERE [Name]=? ORDER BY [Transaction] DESC", con)
        da.SelectCommand.Parameters.AddWithValue("@Name", lstName.SelectedItem.ToString)
        Dim ds As New DataSet
        da.Fill(ds)
        cboTransaction.Items.Clear()
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            cboTransaction.Items.Add(Format(Val(ds.Tables(0).Rows(i)(0).ToString), "000000"))
        Next
        If cboTransaction.Items.Count > 0 Then cboTransaction.SelectedIndex = 0
    End Sub

    Private Sub cboTransaction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTransaction.SelectedIndexChanged
        DisplayBillDetails()
    End Sub

    ''' <summary>
    ''' Loads the header for the chosen number; Val turns 000042 back into 42 to match the stored
    ''' value. When nothing matches, the form is left as it is. Edit and Delete become available
    ''' only after a header is found.
    ''' </summary>
    Private Sub DisplayBillDetails()
        Dim da As New OleDbDataAdapter("SELECT * FROM PurchaseOrder WHERE [Transaction]=?", con)
        da.SelectCommand.Parameters.AddWithValue("@Transaction", Val(cboTransaction.Text))
        Dim ds As New DataSet
        da.Fill(ds)
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        txtName.Text = ds.Tables(0).Rows(0)("Name").ToString
        txtAddress.Text = ds.Tables(0).Rows(0)("Address").ToString
        ' CDate parses the stored date's text using the current culture.
        dtpDate.Value = CDate(ds.Tables(0).Rows(0)("Date").ToString)
        lblGrandtotal.Text = ds.Tables(0).Rows(0)("GrandTotal").ToString
        DisplayData()
        btnEdit.Enabled = True
        btnDelete.Enabled = True
    End Sub

    ''' <summary>
    ''' Amount is not stored per line; it is recomputed here as Quantity times PurRate. PurRate
    ''' fills the grid's Price column.
    ''' </summary>
    Private Sub DisplayData()
        Dim da As New OleDbDataAdapter("SELECT * FROM PurchaseOrderDetail WHERE [Transaction]=? ORDER BY SrNo", con)
        da.SelectCommand.Parameters.AddWithValue("@Transaction", Val(cboTransaction.Text))
        Dim ds As New DataSet
        da.Fill(ds)
        dgvDetails.Rows.Clear()
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            dgvDetails.Rows.Add()
            dgvDetails.Rows(i).Cells("SrNo").Value = ds.Tables(0).Rows(i)("SrNo").ToString
            dgvDetails.Rows(i).Cells("ProductID").Value = ds.Tables(0).Rows(i)("ProductID").ToString
            dgvDetails.Rows(i).Cells("Particulars").Value = ds.Tables(0).Rows(i)("Particulars").ToString
            dgvDetails.Rows(i).Cells("Quantity").Value = Val(ds.Tables(0).Rows(i)("Quantity").ToString)
            dgvDetails.Rows(i).Cells("Price").Value = Val(ds.Tables(0).Rows(i)("PurRate").ToString)
            dgvDetails.Rows(i).Cells("Amount").Value = Val(ds.Tables(0).Rows(i)("Quantity").ToString) * Val(ds.Tables(0).Rows(i)("PurRate").ToString)
        Next
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If MessageBox.Show("Really Delete This Order?", "Confirm", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
            ' The header and its detail lines are removed by the same transaction number, after
            ' which the form returns to browsing.
            DeleteDetails("PurchaseOrder", "Transaction=" & Val(cboTransaction.Text))
            DeleteDetails("PurchaseOrderDetail", "Transaction=" & Val(cboTransaction.Text))
            MsgBox("Deleted")
            LoadForm()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Closes the form and restores the main window's dashboard panel, resetting this form's
        ' menu label colour.
        Me.Close()
        My.Forms.mdiMain.lblPurchaseOrder.ForeColor = Color.White
        My.Forms.mdiMain.pnlDB.Visible = True
        My.Forms.mdiMain.pnlDB.BringToFront()
    End Sub

End Class
