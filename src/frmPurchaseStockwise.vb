' Sets up the purchase screen, which holds a stock grid narrowed by category, brand, type, style,
' colour and size boxes, a bill grid with header and totals fields, and a list of supplier names.
' LoadForm puts the form back into its starting state. It leaves edit mode, reads the supplier
' names again through the shared OleDb connection con, and blanks the bill header, totals and
' grid. Then it calls TotalQty and DisplayData, passing the filter boxes' current texts. The order
' matters: the bill grid is emptied before TotalQty runs, and the filters are read as they stand
' rather than reset.
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPurchaseStockwise
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents dgvStock As System.Windows.Forms.DataGridView
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents lblTotalQty As System.Windows.Forms.Label
    Friend WithEvents pnlFilter As System.Windows.Forms.Panel
    Friend WithEvents cboSQty As System.Windows.Forms.ComboBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents cboMainCat As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cboSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboStyleCode As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboBrand As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgvPurchase As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboTransaction As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDueDate As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboBillNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txtDiscountPercent As System.Windows.Forms.TextBox
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtPaid As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblGrandtotal As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnDateDesc As System.Windows.Forms.Button
    Friend WithEvents btnDateAsc As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents btnZA As System.Windows.Forms.Button
    Friend WithEvents btnAZ As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lstName As System.Windows.Forms.ListBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents gProductID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gBarcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPurQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSerial As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblTotPurQty As System.Windows.Forms.Label
    Friend WithEvents chkProduct As System.Windows.Forms.CheckBox
    Friend WithEvents gPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPProductID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPFreeQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPSaleRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPShopSale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPTaxPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPTax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPDiscPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPDisc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPPrevQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPPrevFreeQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPBarcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSrNo As sRetailor.dgvDetails
    Friend WithEvents IMEI2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IMEI1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSrNoOk As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn

    Dim strPublicSQL As String
    Dim GotFocus As Boolean
    ''' <summary>
    ''' LoadForm sets this to False together with the "&amp;Add" caption, so after any reset the
    ''' form is no longer in edit mode.
    ''' </summary>
    Dim blnEdit As Boolean

    ''' <summary>
    ''' Back to a new bill after Load, Save and Delete: the buttons as before Edit, the bill emptied,
    ''' the suppliers listed again and the stock grid read again with the filters as they stand.
    ''' </summary>
    Private Sub LoadForm()
        ' Leave edit mode first. The ampersand in "&Add" makes Alt+A the button's keyboard
        ' shortcut in Windows Forms.
        blnEdit = False
        btnAdd.Text = "&Add"
        ' All four action buttons are re-enabled here, so none stays disabled from an earlier edit
        ' once the form resets.
        btnSave.Enabled = True
        btnEdit.Enabled = True
        btnDelete.Enabled = True
        btnExit.Enabled = True
        ' The list is emptied before it is filled. Without this, each call to LoadForm would
        ' append a second copy of every name.
        lstName.Items.Clear()
        Dim dt As New DataTable
        ' DISTINCT lists a supplier only once even when many PurchaseInformation rows carry the
        ' name, and ORDER BY sorts the names alphabetically. Name is bracketed so the Access SQL
        ' parser reads it as a column. OleDbDataAdapter.Fill opens con if it is closed and returns
        ' it to that state afterwards.
        Dim da As New OleDbDataAdapter("SELECT DISTINCT [Name] FROM PurchaseInformation ORDER BY [Name]", con)
        da.Fill(dt)
        For Each r As DataRow In dt.Rows
            ' Only the first column is read. A null name gives DBNull, whose ToString is an empty
            ' string, so it shows as a blank entry rather than raising an error.
            lstName.Items.Add(r(0).ToString)
        Next
        ' Clearing Items alone may leave typed text in an editable combo box, so both the bill
        ' number and the transaction boxes get their Text blanked as well.
        cboBillNo.Items.Clear()
        cboBillNo.Text = ""
        cboTransaction.Items.Clear()
        cboTransaction.Text = ""
        txtName.Text = ""
        txtAddress.Text = ""
        ' Today carries the date with a midnight time, so the picker shows the current day without
        ' a time of day.
        dtpDate.Value = Today
        txtDueDate.Text = ""
        ' The numeric 0 is turned into the string "0" by implicit conversion, so each totals box
        ' and label starts at "0" rather than empty.
        lblTotal.Text = 0
        txtDiscountPercent.Text = 0
        txtDiscount.Text = 0
        txtOther.Text = 0
        lblGrandtotal.Text = 0
        txtPaid.Text = 0
        lblBalance.Text = 0
        ' The bill grid is cleared before TotalQty is called, so that call runs against an empty
        ' grid.
        dgvPurchase.Rows.Clear()
        TotalQty()
        ' The seven filter texts are passed unchanged, in the order main category, category,
        ' brand, type, style code, colour, size. The stock grid is therefore read again under
        ' whatever filters the user had chosen. If every box is empty, empty strings are passed.
        DisplayData(cboMainCat.Text, cboCategory.Text, cboBrand.Text, cboType.Text, cboStyleCode.Text, cboColor.Text, cboSize.Text)
    End Sub

End Class
