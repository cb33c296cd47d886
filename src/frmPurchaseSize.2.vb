' Drives a purchase entry form that records stock by size. On load it fills combos from master
' tables and drops to a view state, and Add toggles between new-entry mode and that view state.
' Leaving the category combo rebuilds a size grid whose middle columns come from SizeMaster rows
' for the chosen main category and category. Focus handlers share GotF and the color helpers, and
' discount, other-charge and tax changes recompute totals through CalculateAmount. The size grid
' opens only while cmdSave is enabled, so Add must run before a category choice has any effect.
Imports System.Data.OleDb
Partial Public Class frmPurchaseSize
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves every listed control, and sender is passed on so the color helper acts on
    ''' whichever control gained focus.
    ''' </summary>
    Private Sub cntrl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBrand.GotFocus, cboBillNo.GotFocus, cboCategory.GotFocus, cboDescription.GotFocus, txtAddress.GotFocus, txtCreditDay.GotFocus, txtDiscount.GotFocus, txtName.GotFocus, txtOther.GotFocus, txtPaid.GotFocus, dtpDate.GotFocus, cboMVAT.GotFocus, dtpDueDate.GotFocus, cboMain.GotFocus, cboTransaction.GotFocus, txtShopSalePer.GotFocus, txtShortName.GotFocus
        BackColorG(sender)
    End Sub
    ''' <summary>
    ''' txtName and cboCategory are missing from this list because their own LostFocus handlers call
    ''' BackColorL, while their GotFocus still comes through the shared handler above.
    ''' </summary>
    Private Sub cntrl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBrand.LostFocus, cboBillNo.LostFocus, cboDescription.LostFocus, txtAddress.LostFocus, txtCreditDay.LostFocus, txtDiscount.LostFocus, txtOther.LostFocus, txtPaid.LostFocus, dtpDate.LostFocus, cboMVAT.LostFocus, dtpDueDate.LostFocus, cboMain.LostFocus, cboTransaction.LostFocus, txtShopSalePer.LostFocus, txtShortName.LostFocus
        GotF = False
        BackColorL(sender)
    End Sub
    ''' <summary>
    ''' Besides a tax selection change, this also runs on KeyUp in the discount and other-charge
    ''' boxes, so totals are recomputed after every keystroke there.
    ''' </summary>
    Private Sub cntrl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMVAT.SelectedIndexChanged, txtDiscount.KeyUp, txtOther.KeyUp
        CalculateAmount()
    End Sub
    Private Sub txtCreditDay_KeyUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCreditDay.KeyUp
        ' A blank or non-numeric entry gives Val zero, and then the due date is left as it is;
        ' with 21 credit days the due date becomes 21 days after the bill date.
        If Val(txtCreditDay.Text) = 0 Then Exit Sub
        dtpDueDate.Text = dtpDate.Value.AddDays(txtCreditDay.Text)
    End Sub

    ''' <summary>
    ''' The queries use DISTINCT so repeated names, brands and tax names are listed once, and the
    ''' combos are filled before LoadForm sets the view state.
    ''' </summary>
    Private Sub frmPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ChangeName(txtName, "SELECT DISTINCT [ClientName] FROM ContactBook", "ClientName")
        FillCombo(cboMain, "SELECT DISTINCT MainCategory FROM SizeMaster", "SizeMaster", 0)
        FillCombo(cboName, "SELECT DISTINCT [Name] FROM PurchaseInformation", "PurchaseInformation", 0)
        FillCombo(cboBrand, "SELECT DISTINCT Brand FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboDescription, "SELECT DISTINCT Description FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboMVAT, "SELECT DISTINCT TaxName FROM TaxMaster", "TaxMaster", 0)
        LoadForm()
    End Sub
    ''' <summary>
    ''' Add's Cancel branch reuses this view state: size and import panels hidden, Save off, Add on.
    ''' </summary>
    Private Sub LoadForm()
        pnlSize.Visible = False
        cmdSave.Enabled = False
        cmdAdd.Enabled = True
        pnlImport.Visible = False
        ShowBill()
    End Sub

    Private Sub cboCategory_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.LostFocus
        BackColorL(cboCategory)
        ' An empty category has no sizes to list, and with Save disabled the form is not in entry
        ' mode, so in either case the grid stays hidden.
        If cboCategory.Text = "" Then Exit Sub
        If cmdSave.Enabled = False Then Exit Sub
        pnlSize.Visible = True
        pnlSize.BringToFront()
        blnDGV = False
        Dim da As New OleDbDataAdapter("SELECT sSize FROM SizeMaster WHERE Category=? AND MainCategory=? Order By SrNo", con)
        da.SelectCommand.Parameters.AddWithValue("@Category", cboCategory.Text)
        da.SelectCommand.Parameters.AddWithValue("@MainCategory", cboMain.Text)
        Dim ds As New DataSet
        da.Fill(ds)
        Dim i, k, j As Integer
        ' Old cell values are blanked before the grid is cut back to three leading columns and one
        ' row, which drops the size and trailing columns left by the previous category.
        For i = 0 To dgvSize.Columns.Count - 1
            For j = 0 To dgvSize.Rows.Count - 1
                dgvSize.Item(i, j).Value = ""
            Next j
        Next i
        dgvSize.ColumnCount = 3
        dgvSize.RowCount = 1
        dgvSize.CurrentCell.ReadOnly = False
        cboFromSize.Items.Clear()
        cboToSize.Items.Clear()
        ' One 30-pixel column per size is appended in SrNo order, and the same sizes fill the from
        ' and to size combos; six sizes take column indexes 3 to 8.
        For k = 0 To ds.Tables(0).Rows.Count - 1
            dgvSize.ColumnCount = dgvSize.ColumnCount + 1
            dgvSize.Columns(dgvSize.ColumnCount - 1).Width = 30
            dgvSize.Columns(dgvSize.ColumnCount - 1).HeaderText = ds.Tables(0).Rows(k)("sSize").ToString()
            cboFromSize.Items.Add(ds.Tables(0).Rows(k)("sSize").ToString())
            cboToSize.Items.Add(ds.Tables(0).Rows(k)("sSize").ToString())
        Next k
        Dim cpcol As New DataGridViewTextBoxColumn
        With cpcol
            .HeaderText = "C.P."
            .Name = "C.P."
            .Width = 55
        End With
        ' Inserting at ColumnCount appends to the end, so the trailing columns land in order C.P.,
        ' M.R.P., ShopSale %, ShopSale, Quantity, CGST %, CGST, SGST %, SGST, Amount; with six
        ' sizes C.P. is index 9 and the grid has 19 columns.
        dgvSize.Columns.Insert(dgvSize.ColumnCount, cpcol)
        Dim mrpcol As New DataGridViewTextBoxColumn
        With mrpcol
            .HeaderText = "M.R.P."
            .Name = "M.R.P."
            .Width = 55
        End With
        dgvSize.Columns.Insert(dgvSize.ColumnCount, mrpcol)
        Dim ShopSalePer As New DataGridViewTextBoxColumn
        With ShopSalePer
            .HeaderText = "ShopSale %"
            .Name = "ShopSalePer"
            .Width = 60
        End With
        dgvSize.Columns.Insert(dgvSize.ColumnCount, ShopSalePer)
        Dim ShopSale As New DataGridViewTextBoxColumn
        With ShopSale
            .HeaderText = "ShopSale"
            .Name = "ShopSale"
            .Width = 60
        End With
        dgvSize.Columns.Insert(dgvSize.ColumnCount, ShopSale)
        Dim qtycol As New DataGridViewTextBoxColumn
        With qtycol
            .HeaderText = "Quantity"
            .Name = "Quantity"
            .Width = 60
        End With
        dgvSize.Columns.Insert(dgvSize.ColumnCount, qtycol)
        ' Both tax-percent columns are drop-downs listing every distinct TaxName from TaxMaster,
        ' with a separate query for each column.
        Dim cgstPerCol As New DataGridViewComboBoxColumn
        With cgstPerCol
            .HeaderText = "CGST %"
            .Name = "CGSTPer"
            .Width = 60
            Dim db As New OleDbDataAdapter("SELECT DISTINCT TaxName FROM TaxMaster", con)
            Dim dat As New DataSet
            db.Fill(dat)
            For j = 0 To dat.Tables(0).Rows.Count - 1
                .Items.Add(dat.Tables(0).Rows(j).Item(0).ToString())
            Next j
        End With
        dgvSize.Columns.Insert(dgvSize.ColumnCount, cgstPerCol)
        Dim CGST As New DataGridViewTextBoxColumn
        With CGST
            .HeaderText = "CGST"
            .Name = "CGST"
            .Width = 60
        End With
        dgvSize.Columns.Insert(dgvSize.ColumnCount, CGST)
        Dim SGST As New DataGridViewComboBoxColumn
        With SGST
            .HeaderText = "SGST %"
            .Name = "SGSTPer"
            .Width = 60
            Dim db As New OleDbDataAdapter("SELECT DISTINCT TaxName FROM TaxMaster", con)
            Dim dat As New DataSet
            db.Fill(dat)
            For j = 0 To dat.Tables(0).Rows.Count - 1
                .Items.Add(dat.Tables(0).Rows(j).Item(0).ToString())
            Next j
        End With
        dgvSize.Columns.Insert(dgvSize.ColumnCount, SGST)
        Dim sgsta As New DataGridViewTextBoxColumn
        With sgsta
            .HeaderText = "SGST"
            .Name = "SGST"
            .Width = 60
        End With
        dgvSize.Columns.Insert(dgvSize.ColumnCount, sgsta)
        Dim Amount As New DataGridViewTextBoxColumn
        With Amount
            .HeaderText = "Amount"
            .Name = "Amount"
            .Width = 60
        End With
        dgvSize.Columns.Insert(dgvSize.ColumnCount, Amount)
        ' The setup value is split on '~' into flags for shade, MRP and shop-sale percent. A
        ' single element (UBound 0) ends the method and leaves column visibility unchanged.
        Dim ar() As String = Split(GetColumnDataMulti("PShade,PMRP,PShopSalePer", "CompanySetup", "CompanyID=" & strCompanyID), "~")
        If UBound(ar) = 0 Then
            Exit Sub
        End If
        ' A flag of 1 shows the column and 0 hides it, while any other value leaves it unchanged;
        ' a column named Shade must exist in the grid.
        If ar(0) = 1 Then dgvSize.Columns("Shade").Visible = True Else If ar(0) = 0 _
            Then dgvSize.Columns("Shade").Visible = False
        ' These offsets count back from the last column. With ten trailing columns, ColumnCount -
        ' 9 is M.R.P. (PMRP) and ColumnCount - 8 is ShopSale % (PShopSalePer), so adding or moving a
        ' trailing column shifts which column each flag controls.
        If ar(1) = 1 Then dgvSize.Columns(dgvSize.ColumnCount - 9).Visible = True Else If ar(1) = 0 _
            Then dgvSize.Columns(dgvSize.ColumnCount - 9).Visible = False
        If ar(2) = 1 Then dgvSize.Columns(dgvSize.ColumnCount - 8).Visible = True Else If ar(2) = 0 _
            Then dgvSize.Columns(dgvSize.ColumnCount - 8).Visible = False
    End Sub
    Private Sub cntrl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboBrand.KeyPress, cboCategory.KeyPress, cboDescription.KeyPress, txtName.KeyPress, cboPONo.KeyPress, cboMain.KeyPress
        ' Each typed character is replaced by its uppercase form, so these fields hold capitals no
        ' matter how they are typed.
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.LostFocus
        BackColorL(txtName)
        ' Address and City are joined with a comma. If several contacts share the name, the loop
        ' keeps the last row's value, and if none match, the address box keeps its old text.
        Dim cmA As New OleDbCommand("SELECT [Address]+','+[City] FROM ContactBook WHERE ClientName=?", con)
        cmA.Parameters.AddWithValue("@ClientName", txtName.Text)
        Dim drA As OleDbDataReader
        drA = cmA.ExecuteReader
        If drA.HasRows = True Then
            Do While drA.Read()
                txtAddress.Text = drA.GetValue(0).ToString()
            Loop
        End If
        drA.Close()
        cmA.Dispose()
        ' RunWorkerAsync throws on a worker that is still busy, so a busy worker is replaced by a
        ' new BackgroundWorker before starting.
        If bwDetails.IsBusy = False Then
            bwDetails.RunWorkerAsync()
        Else
            bwDetails = New ComponentModel.BackgroundWorker
            bwDetails.RunWorkerAsync()
        End If
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        pnlSize.Visible = False
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Add()
    End Sub
    Private Sub Add()
        ' The button caption acts as the mode flag: any caption other than &Cancel enters
        ' new-entry mode, and &Cancel returns to view mode.
        If cmdAdd.Text <> "&Cancel" Then
            ' The transaction number comes from GetID and is disabled during entry so it cannot be
            ' edited while the bill is built.
            cboTransaction.Text = GetID("PurchaseInformation", "Transaction", "")
            cboTransaction.Enabled = False
            blnEdit = False
            cmdAdd.Text = "&Cancel"
            cmdSave.Enabled = True
            cmdEdit.Enabled = False
            cmdDelete.Enabled = False
            cmdExit.Enabled = False
            cmdSavePart.Enabled = True
            ClearFields()
            dtpDate.Text = Today.Date
            ' The detail rows, the quantity total and lastSr are reset together so the new bill
            ' starts with nothing carried over.
            dgvDetails.Rows.Clear()
            lblTotalQty.Text = 0
            lastSr = 0
            txtName.Focus()
        Else
            cmdAdd.Text = "&Add"
            cmdSave.Enabled = False
            cmdEdit.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cboTransaction.Enabled = True
            LoadForm()
        End If
    End Sub
    ''' <summary>
    ''' Header fields and totals go back to blank or zero, with credit days defaulting to 21;
    ''' setting Text raises no KeyUp, so the due date is not recomputed here.
    ''' </summary>
    Private Sub ClearFields()
        GotF = False
        txtName.Text = ""
        txtAddress.Text = ""
        lblTotal.Text = 0
        txtDiscount.Text = 0
        txtOther.Text = 0
        lblGrandtotal.Text = 0
        txtPaid.Text = 0
        lblBalance.Text = 0
        lblMVAT.Text = 0
        lblGRAmt.Text = 0
        cboBillNo.Text = ""
        txtCreditDay.Text = 21
        txtShopSalePer.Text = 0
        txtShortName.Text = ""
    End Sub
End Class
