Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmPurchaseItem
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lblProductID As Label
    Friend WithEvents lblPID As Label
    Friend WithEvents chkScan As CheckBox
    Friend WithEvents lstItem As ListView
    Friend WithEvents cboSGST As System.Windows.Forms.ComboBox
    Friend WithEvents txtSGST As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboTaxPer As System.Windows.Forms.ComboBox
    Friend WithEvents SrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Particulars As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InnerQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FreeQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxPEr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SalePer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gSGSTPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sale As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A combo box column raises DataError when a cell value is not among its items. Any value
    ''' loaded into it must match one of those items exactly.
    ''' </summary>
    Friend WithEvents PrintBarcode As System.Windows.Forms.DataGridViewComboBoxColumn

    Private blnEdit As Boolean
    Dim blnBarcodeExist As Boolean

    Dim blnEditPart As Boolean
    ''' <summary>
    ''' PrintDocument raises PrintPage once per page. A handler must set HasMorePages to True to get
    ''' another call, and False to end the job.
    ''' </summary>
    Private prnDialog As PrintDialog
    Private prnPreview As PrintPreviewDialog
    Private prnDocument As Printing.PrintDocument
    Dim LData As String
    Dim BData As String
    Dim p As Integer

    Dim strSettingName As String
    Dim dtSearch As DataTable
    ''' <summary>
    ''' The Alias binds to the ANSI entry point, and Declare marshals strings as ANSI by default, so
    ''' the face name goes out as ANSI text. Any font handle this returns is a GDI object and stays
    ''' allocated until it is passed to DeleteObject.
    ''' </summary>
    Private Declare Function CreateFont Lib "gdi32" Alias "CreateFontA" (ByVal H As Integer, ByVal W As Integer, ByVal E As Integer, ByVal O As Integer, ByVal p4 As Integer, ByVal I As Integer, ByVal U As Integer, ByVal S As Integer, ByVal C As Integer, ByVal OP As Integer, ByVal CP As Integer, ByVal Q As Integer, ByVal PAF As Integer, ByVal F As String) As IntPtr

    Private Sub frmPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ChangeName(txtName, "SELECT DISTINCT [ClientName] FROM ContactBook", "ClientName")
        FillCombo(cboMain, "SELECT DISTINCT MainCategory FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboCategory, "SELECT DISTINCT Category FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboBrand, "SELECT DISTINCT Brand FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboDescription, "SELECT DISTINCT [Description] FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboSize, "SELECT DISTINCT sSize FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboStyleCode, "SELECT DISTINCT StyleCode FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboColor, "SELECT DISTINCT Shade FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboTaxPer, "SELECT DISTINCT TaxName FROM TaxMaster", "TaxMaster", 0)
        FillCombo(cboSGST, "SELECT DISTINCT TaxName FROM TaxMaster", "TaxMaster", 0)
        ' Batchwise = 1 makes the batch number part of what tells one product from another.
        blnBatchwise = Val(GetColumnData("Batchwise", "CompanySetup", "CompanyID=" & Val(strCompanyID))) = 1
        ' Serials are entered one by one only when IMEI is used; otherwise one is made per unit.
        btnSerial.Visible = UseIMEI
        LoadForm()
    End Sub

    ''' <summary>
    ''' Back to browsing: no bill open, the supplier list read again, which shows its first
    ''' supplier's latest bill.
    ''' </summary>
    Private Sub LoadForm()
        btnAdd.Text = "&Add"
        btnAdd.Enabled = True
        btnSave.Enabled = False
        btnEdit.Enabled = True
        btnDelete.Enabled = True
        cmdExit.Enabled = True
        cboBillNo.Enabled = True
        pnlSrNo.Visible = False
        lstItem.Visible = False
        ClearFields()
        ClearPartFields()
        btnAZ_Click(btnAZ, Nothing)
    End Sub

    ''' <summary>
    ''' Add opens a new bill and turns into Cancel, as Edit does; Cancel goes back to browsing.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If btnAdd.Text = "&Cancel" Then
            LoadForm()
            Exit Sub
        End If
        btnAdd.Text = "&Cancel"
        btnSave.Enabled = True
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        cmdExit.Enabled = False
        ClearFields()
        ClearPartFields()
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' Empties the bill. The bill lists go first, since choosing in them fills the name.
    ''' </summary>
    Private Sub ClearFields()
        cboBillNo.Items.Clear()
        cboBillNo.Text = ""
        cboTransaction.Items.Clear()
        cboTransaction.Text = ""
        txtName.Text = ""
        txtAddress.Text = ""
        dtpDate.Value = Today
        txtDueDate.Text = ""
        lblTotal.Text = 0
        txtDiscountPercent.Text = 0
        txtDiscount.Text = 0
        txtOther.Text = 0
        lblGrandtotal.Text = 0
        txtPaid.Text = 0
        lblBalance.Text = 0
        dgvDetails.Rows.Clear()
        TotalQty()
    End Sub

    ''' <summary>
    ''' Empties the product line for the next one; numbers go back to the designer's 0 (InnerQty 1).
    ''' gotF goes off first so that emptying the lists does not set off their filter.
    ''' </summary>
    Private Sub ClearPartFields()
        gotF = False
        txtBarcode.Text = ""
        cboMain.Text = ""
        cboCategory.Text = ""
        cboBrand.Text = ""
        cboDescription.Text = ""
        cboSize.Text = ""
        cboStyleCode.Text = ""
        cboColor.Text = ""
        cboSrNo.Text = ""
        lblProductID.Text = 0
        lblPID.Text = 0
        lblStock.Text = 0
        txtCutOff.Text = ""
        txtBatchNo.Text = ""
        txtExpDate.Text = ""
        txtWarranty.Text = ""
        txtServiceAfter.Text = ""
        txtInnerQty.Text = 1
        txtDisc.Text = 0
        txtDiscPer.Text = 0
        txtPrice.Text = 0
        txtQuantity.Text = 0
        txtFreeQty.Text = 0
        txtMRP.Text = 0
        txtMRPPer.Text = 0
        txtShopSalePer.Text = 0
        txtShopSale.Text = 0
        txtTax.Text = 0
        txtSGST.Text = 0
        lblAmount.Text = 0
    End Sub

    ''' <summary>
    ''' A blank discount or price is shown as 0 before the tax sums. Discount goes first, since a
    ''' new price sets off txtPrice_TextChanged.
    ''' </summary>
    Private Sub TextDefault()
        If txtDisc.Text.Trim = "" Then txtDisc.Text = 0
        If txtPrice.Text.Trim = "" Then txtPrice.Text = 0
    End Sub

    Private Sub TotalQty()
        Dim i As Integer
        lblTotalQty.Text = 0
        For i = 0 To dgvDetails.RowCount - 1
            ' The blank last row reads as 0.
            lblTotalQty.Text = Val(lblTotalQty.Text) + Val(dgvDetails.Rows(i).Cells("Quantity").Value)
        Next
        lblTotalQty.Text = "Total Qty:  " & Val(lblTotalQty.Text)
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Add, Delete and Edit are all off only while a bill is open and not saved.
        If Not btnAdd.Enabled And Not btnDelete.Enabled And Not btnEdit.Enabled Then
            MsgBox("Please First click Save", MsgBoxStyle.OkOnly, "Press Save(left - top corner)")
            Exit Sub
        End If
        Me.Close()
        mdiMain.lblPurchase.ForeColor = Color.White
        mdiMain.pnlDB.Visible = True
        mdiMain.pnlDB.BringToFront()
    End Sub

    Private Sub lstName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstName.SelectedIndexChanged
        ' The supplier's bills, newest first.
        FillComboBy(cboBillNo, "SELECT BillNo FROM PurchaseInformation WHERE [Name]=? ORDER BY [Date] DESC,[Transaction] DESC", lstName.Text)
    End Sub

    Private Sub cboBillNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBillNo.SelectedIndexChanged
        txtName.Text = lstName.Text
        If txtName.Text = "" Then Exit Sub
        ' Choosing the transaction shows the bill (cboTransaction_SelectedIndexChanged).
        FillComboBy(cboTransaction, "SELECT [Transaction] FROM PurchaseInformation WHERE [Name]=? AND BillNo=?", txtName.Text, cboBillNo.Text)
    End Sub

    Private Sub cboBillNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboBillNo.KeyPress
        gotF = True
    End Sub

    ''' <summary>
    ''' Fills the list from a query whose ? take the values in order, and chooses the first item,
    ''' as FillCombo does.
    ''' </summary>
    Private Sub FillComboBy(ByVal combo As ComboBox, ByVal sSQL As String, ByVal ParamArray values() As Object)
        Dim da As New OleDbDataAdapter(sSQL, con)
        For Each v As Object In values
            da.SelectCommand.Parameters.AddWithValue("?", v)
        Next
        Dim dt As New DataTable
        da.Fill(dt)
        combo.Items.Clear()
        combo.Items.AddRange((From r In dt Select CObj(r(0).ToString)).ToArray)
        If combo.Items.Count > 0 Then combo.SelectedIndex = 0
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged, cboBrand.SelectedIndexChanged, cboDescription.SelectedIndexChanged, cboSize.SelectedIndexChanged
        ' Only a choice the user makes (gotF) narrows the lists after it.
        If gotF Then FilterData(sender)
    End Sub

    ''' <summary>
    ''' The lists run main category, category, brand, description, size, style code, shade. Each
    ''' list after the changed one is filled with the values that fit every list before it.
    ''' </summary>
    Private Sub FilterData(ByVal cboChanged As ComboBox)
        Dim cbo() As ComboBox = {cboMain, cboCategory, cboBrand, cboDescription, cboSize, cboStyleCode, cboColor}
        Dim strCols() As String = {"MainCategory", "Category", "Brand", "Description", "sSize", "StyleCode", "Shade"}
        For j As Integer = Array.IndexOf(cbo, cboChanged) + 1 To 6
            FillComboBy(cbo(j), "SELECT DISTINCT [" & strCols(j) & "] FROM ProductMaster WHERE [" & String.Join("]=? AND [", strCols, 0, j) & "]=?", (From c In cbo Take j Select CObj(c.Text)).ToArray)
        Next
    End Sub

    Private Sub cntrl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCutOff.KeyPress, txtDisc.KeyPress, txtDiscPer.KeyPress, txtDiscount.KeyPress, txtDiscountPercent.KeyPress, txtFreeQty.KeyPress, txtInnerQty.KeyPress, txtMRP.KeyPress
        ' A key ValidateInput refuses becomes Chr(0), which is not entered.
        If ValidateInput("N", e.KeyChar) = False Then e.KeyChar = Chr(0)
    End Sub

    Private Sub txtName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' blnBarcode chooses the page, as in PrintReport: the bill on the receipt printer, or one
    ''' label in the company's BarcodeSetting layout (strSettingName), with LData's fields.
    ''' </summary>
    Private Sub prnDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        If blnBarcode = False Then
            DrawPurchaseBill(e.Graphics, dgvDetails, "Price", txtName.Text, cboBillNo.Text, dtpDate.Text, lblTotal.Text, txtDiscount.Text, txtOther.Text, lblGrandtotal.Text, txtPaid.Text, lblBalance.Text)
        Else
            DrawLabel(e.Graphics, strSettingName, LData)
        End If
    End Sub

End Class
