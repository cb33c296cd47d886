Partial Class frmPurchaseStockwise
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.chkProduct = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.lblTotalQty = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.pnlFilter = New System.Windows.Forms.Panel()
        Me.cboSQty = New System.Windows.Forms.ComboBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.cboMainCat = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cboSize = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboColor = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboStyleCode = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboBrand = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dgvStock = New System.Windows.Forms.DataGridView()
        Me.gProductID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gBarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gProduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPurQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTotPurQty = New System.Windows.Forms.Label()
        Me.btnSerial = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnDateDesc = New System.Windows.Forms.Button()
        Me.btnDateAsc = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.btnZA = New System.Windows.Forms.Button()
        Me.btnAZ = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lstName = New System.Windows.Forms.ListBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtDiscountPercent = New System.Windows.Forms.TextBox()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtPaid = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblGrandtotal = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtOther = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.dgvPurchase = New System.Windows.Forms.DataGridView()
        Me.gPSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPProductID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPProduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPFreeQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPSaleRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPShopSale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPTaxPer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPTax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPDiscPer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPDisc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPPrevQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPPrevFreeQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPBarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboTransaction = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDueDate = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboBillNo = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pnlSrNo = New System.Windows.Forms.Panel()
        Me.dgvSrNo = New sRetailor.dgvDetails()
        Me.IMEI2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IMEI1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSrNoOk = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlButton.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.pnlFilter.SuspendLayout()
        CType(Me.dgvStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.dgvPurchase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSrNo.SuspendLayout()
        CType(Me.dgvSrNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlButton
        '
        Me.pnlButton.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlButton.Controls.Add(Me.btnDelete)
        Me.pnlButton.Controls.Add(Me.btnEdit)
        Me.pnlButton.Controls.Add(Me.btnExit)
        Me.pnlButton.Controls.Add(Me.btnSave)
        Me.pnlButton.Controls.Add(Me.btnAdd)
        Me.pnlButton.Location = New System.Drawing.Point(5, 12)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(331, 33)
        Me.pnlButton.TabIndex = 36
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(200, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(63, 31)
        Me.btnDelete.TabIndex = 13
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(134, 2)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(63, 31)
        Me.btnEdit.TabIndex = 12
        Me.btnEdit.Text = "&Edit"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Red
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(266, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(63, 31)
        Me.btnExit.TabIndex = 11
        Me.btnExit.Text = "E&xit"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(68, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(63, 31)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "&Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(3, 2)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(63, 31)
        Me.btnAdd.TabIndex = 8
        Me.btnAdd.Text = "&Add"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel7.Controls.Add(Me.chkProduct)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.Panel10)
        Me.Panel7.Controls.Add(Me.txtSearch)
        Me.Panel7.Controls.Add(Me.pnlFilter)
        Me.Panel7.Controls.Add(Me.dgvStock)
        Me.Panel7.Location = New System.Drawing.Point(5, 51)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(541, 515)
        Me.Panel7.TabIndex = 37
        '
        'chkProduct
        '
        Me.chkProduct.AutoSize = True
        Me.chkProduct.ForeColor = System.Drawing.Color.White
        Me.chkProduct.Location = New System.Drawing.Point(3, 372)
        Me.chkProduct.Name = "chkProduct"
        Me.chkProduct.Size = New System.Drawing.Size(141, 17)
        Me.chkProduct.TabIndex = 64
        Me.chkProduct.Text = "Select Product From List"
        Me.chkProduct.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(111, 393)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(259, 13)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "Enter seach criteria with + Example(jeans+38+narrow)"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel10.Controls.Add(Me.lblTotalQty)
        Me.Panel10.Controls.Add(Me.Label79)
        Me.Panel10.Location = New System.Drawing.Point(404, 370)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(132, 30)
        Me.Panel10.TabIndex = 28
        '
        'lblTotalQty
        '
        Me.lblTotalQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalQty.ForeColor = System.Drawing.Color.DarkRed
        Me.lblTotalQty.Location = New System.Drawing.Point(71, 5)
        Me.lblTotalQty.Name = "lblTotalQty"
        Me.lblTotalQty.Size = New System.Drawing.Size(51, 21)
        Me.lblTotalQty.TabIndex = 19
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(3, 4)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(66, 17)
        Me.Label79.TabIndex = 15
        Me.Label79.Text = "Total Qty"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(150, 370)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(217, 20)
        Me.txtSearch.TabIndex = 38
        '
        'pnlFilter
        '
        Me.pnlFilter.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlFilter.Controls.Add(Me.cboSQty)
        Me.pnlFilter.Controls.Add(Me.Label80)
        Me.pnlFilter.Controls.Add(Me.cboMainCat)
        Me.pnlFilter.Controls.Add(Me.Label19)
        Me.pnlFilter.Controls.Add(Me.cboSize)
        Me.pnlFilter.Controls.Add(Me.Label10)
        Me.pnlFilter.Controls.Add(Me.cboColor)
        Me.pnlFilter.Controls.Add(Me.Label9)
        Me.pnlFilter.Controls.Add(Me.cboStyleCode)
        Me.pnlFilter.Controls.Add(Me.Label8)
        Me.pnlFilter.Controls.Add(Me.cboType)
        Me.pnlFilter.Controls.Add(Me.Label7)
        Me.pnlFilter.Controls.Add(Me.cboBrand)
        Me.pnlFilter.Controls.Add(Me.Label6)
        Me.pnlFilter.Controls.Add(Me.cboCategory)
        Me.pnlFilter.Controls.Add(Me.Label5)
        Me.pnlFilter.Location = New System.Drawing.Point(5, 406)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(531, 103)
        Me.pnlFilter.TabIndex = 36
        '
        'cboSQty
        '
        Me.cboSQty.FormattingEnabled = True
        Me.cboSQty.Location = New System.Drawing.Point(332, 74)
        Me.cboSQty.Name = "cboSQty"
        Me.cboSQty.Size = New System.Drawing.Size(61, 21)
        Me.cboSQty.TabIndex = 24
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(247, 73)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(30, 17)
        Me.Label80.TabIndex = 23
        Me.Label80.Text = "Qty"
        '
        'cboMainCat
        '
        Me.cboMainCat.FormattingEnabled = True
        Me.cboMainCat.Location = New System.Drawing.Point(88, 8)
        Me.cboMainCat.Name = "cboMainCat"
        Me.cboMainCat.Size = New System.Drawing.Size(153, 21)
        Me.cboMainCat.TabIndex = 17
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(3, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 17)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "Main-Cat"
        '
        'cboSize
        '
        Me.cboSize.FormattingEnabled = True
        Me.cboSize.Location = New System.Drawing.Point(88, 74)
        Me.cboSize.Name = "cboSize"
        Me.cboSize.Size = New System.Drawing.Size(153, 21)
        Me.cboSize.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(2, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 17)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Size"
        '
        'cboColor
        '
        Me.cboColor.FormattingEnabled = True
        Me.cboColor.Location = New System.Drawing.Point(332, 52)
        Me.cboColor.Name = "cboColor"
        Me.cboColor.Size = New System.Drawing.Size(144, 21)
        Me.cboColor.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(247, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 17)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Color"
        '
        'cboStyleCode
        '
        Me.cboStyleCode.FormattingEnabled = True
        Me.cboStyleCode.Location = New System.Drawing.Point(332, 30)
        Me.cboStyleCode.Name = "cboStyleCode"
        Me.cboStyleCode.Size = New System.Drawing.Size(144, 21)
        Me.cboStyleCode.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(247, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 17)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Style Code"
        '
        'cboType
        '
        Me.cboType.FormattingEnabled = True
        Me.cboType.Location = New System.Drawing.Point(332, 8)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(144, 21)
        Me.cboType.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(247, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 17)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Description"
        '
        'cboBrand
        '
        Me.cboBrand.FormattingEnabled = True
        Me.cboBrand.Location = New System.Drawing.Point(88, 52)
        Me.cboBrand.Name = "cboBrand"
        Me.cboBrand.Size = New System.Drawing.Size(153, 21)
        Me.cboBrand.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(3, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 17)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Brand"
        '
        'cboCategory
        '
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(88, 30)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(153, 21)
        Me.cboCategory.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(3, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 17)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Category"
        '
        'dgvStock
        '
        Me.dgvStock.AllowUserToOrderColumns = True
        Me.dgvStock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStock.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gProductID, Me.gBarcode, Me.gProduct, Me.gQuantity, Me.gPurQty})
        Me.dgvStock.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgvStock.Location = New System.Drawing.Point(5, 8)
        Me.dgvStock.Name = "dgvStock"
        Me.dgvStock.Size = New System.Drawing.Size(531, 356)
        Me.dgvStock.TabIndex = 29
        '
        'gProductID
        '
        Me.gProductID.HeaderText = "ProductID"
        Me.gProductID.Name = "gProductID"
        Me.gProductID.ReadOnly = True
        Me.gProductID.Width = 60
        '
        'gBarcode
        '
        Me.gBarcode.HeaderText = "Barcode"
        Me.gBarcode.Name = "gBarcode"
        Me.gBarcode.ReadOnly = True
        Me.gBarcode.Width = 60
        '
        'gProduct
        '
        Me.gProduct.HeaderText = "Product"
        Me.gProduct.Name = "gProduct"
        Me.gProduct.ReadOnly = True
        Me.gProduct.Width = 250
        '
        'gQuantity
        '
        Me.gQuantity.HeaderText = "Quantity"
        Me.gQuantity.Name = "gQuantity"
        Me.gQuantity.ReadOnly = True
        Me.gQuantity.Width = 50
        '
        'gPurQty
        '
        Me.gPurQty.HeaderText = "PurQty"
        Me.gPurQty.Name = "gPurQty"
        Me.gPurQty.Width = 40
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel1.Controls.Add(Me.lblTotPurQty)
        Me.Panel1.Controls.Add(Me.btnSerial)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.dgvPurchase)
        Me.Panel1.Location = New System.Drawing.Point(547, 51)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(824, 515)
        Me.Panel1.TabIndex = 38
        '
        'lblTotPurQty
        '
        Me.lblTotPurQty.AutoSize = True
        Me.lblTotPurQty.BackColor = System.Drawing.Color.Transparent
        Me.lblTotPurQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotPurQty.ForeColor = System.Drawing.Color.Maroon
        Me.lblTotPurQty.Location = New System.Drawing.Point(412, 368)
        Me.lblTotPurQty.Name = "lblTotPurQty"
        Me.lblTotPurQty.Size = New System.Drawing.Size(19, 20)
        Me.lblTotPurQty.TabIndex = 69
        Me.lblTotPurQty.Text = "0"
        '
        'btnSerial
        '
        Me.btnSerial.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSerial.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSerial.Location = New System.Drawing.Point(293, 367)
        Me.btnSerial.Name = "btnSerial"
        Me.btnSerial.Size = New System.Drawing.Size(88, 24)
        Me.btnSerial.TabIndex = 62
        Me.btnSerial.Text = "Serial/IMEI"
        Me.btnSerial.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnSerial.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel3.Controls.Add(Me.btnDateDesc)
        Me.Panel3.Controls.Add(Me.btnDateAsc)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.btnZA)
        Me.Panel3.Controls.Add(Me.btnAZ)
        Me.Panel3.Controls.Add(Me.Label41)
        Me.Panel3.Controls.Add(Me.lstName)
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.Label38)
        Me.Panel3.Location = New System.Drawing.Point(608, 370)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(212, 142)
        Me.Panel3.TabIndex = 68
        '
        'btnDateDesc
        '
        Me.btnDateDesc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDateDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDateDesc.Location = New System.Drawing.Point(189, 120)
        Me.btnDateDesc.Name = "btnDateDesc"
        Me.btnDateDesc.Size = New System.Drawing.Size(20, 21)
        Me.btnDateDesc.TabIndex = 87
        Me.btnDateDesc.Text = ">"
        Me.btnDateDesc.UseVisualStyleBackColor = True
        '
        'btnDateAsc
        '
        Me.btnDateAsc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDateAsc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDateAsc.Location = New System.Drawing.Point(163, 120)
        Me.btnDateAsc.Name = "btnDateAsc"
        Me.btnDateAsc.Size = New System.Drawing.Size(20, 21)
        Me.btnDateAsc.TabIndex = 86
        Me.btnDateAsc.Text = "<"
        Me.btnDateAsc.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Maroon
        Me.Label40.Location = New System.Drawing.Point(132, 124)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(34, 13)
        Me.Label40.TabIndex = 85
        Me.Label40.Text = "Date"
        '
        'btnZA
        '
        Me.btnZA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZA.Location = New System.Drawing.Point(68, 119)
        Me.btnZA.Name = "btnZA"
        Me.btnZA.Size = New System.Drawing.Size(20, 21)
        Me.btnZA.TabIndex = 84
        Me.btnZA.Text = ">"
        Me.btnZA.UseVisualStyleBackColor = True
        '
        'btnAZ
        '
        Me.btnAZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAZ.Location = New System.Drawing.Point(42, 119)
        Me.btnAZ.Name = "btnAZ"
        Me.btnAZ.Size = New System.Drawing.Size(20, 21)
        Me.btnAZ.TabIndex = 83
        Me.btnAZ.Text = "<"
        Me.btnAZ.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Maroon
        Me.Label41.Location = New System.Drawing.Point(57, 123)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(15, 13)
        Me.Label41.TabIndex = 68
        Me.Label41.Text = "--"
        '
        'lstName
        '
        Me.lstName.FormattingEnabled = True
        Me.lstName.Location = New System.Drawing.Point(3, 3)
        Me.lstName.Name = "lstName"
        Me.lstName.Size = New System.Drawing.Size(206, 108)
        Me.lstName.TabIndex = 61
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Maroon
        Me.Label39.Location = New System.Drawing.Point(87, 123)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(15, 13)
        Me.Label39.TabIndex = 66
        Me.Label39.Text = "Z"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Maroon
        Me.Label38.Location = New System.Drawing.Point(27, 123)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(15, 13)
        Me.Label38.TabIndex = 65
        Me.Label38.Text = "A"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.txtDiscountPercent)
        Me.Panel6.Controls.Add(Me.lblBalance)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.txtPaid)
        Me.Panel6.Controls.Add(Me.Label28)
        Me.Panel6.Controls.Add(Me.lblGrandtotal)
        Me.Panel6.Controls.Add(Me.Label29)
        Me.Panel6.Controls.Add(Me.txtOther)
        Me.Panel6.Controls.Add(Me.Label30)
        Me.Panel6.Controls.Add(Me.lblTotal)
        Me.Panel6.Controls.Add(Me.txtDiscount)
        Me.Panel6.Controls.Add(Me.Label31)
        Me.Panel6.Controls.Add(Me.Label32)
        Me.Panel6.Location = New System.Drawing.Point(4, 422)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(377, 90)
        Me.Panel6.TabIndex = 61
        '
        'txtDiscountPercent
        '
        Me.txtDiscountPercent.Location = New System.Drawing.Point(73, 31)
        Me.txtDiscountPercent.Name = "txtDiscountPercent"
        Me.txtDiscountPercent.Size = New System.Drawing.Size(19, 20)
        Me.txtDiscountPercent.TabIndex = 46
        '
        'lblBalance
        '
        Me.lblBalance.BackColor = System.Drawing.Color.Transparent
        Me.lblBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.Color.White
        Me.lblBalance.Location = New System.Drawing.Point(257, 67)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(111, 17)
        Me.lblBalance.TabIndex = 45
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(172, 67)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 17)
        Me.Label27.TabIndex = 44
        Me.Label27.Text = "Balance"
        '
        'txtPaid
        '
        Me.txtPaid.Location = New System.Drawing.Point(257, 43)
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Size = New System.Drawing.Size(111, 20)
        Me.txtPaid.TabIndex = 43
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(176, 44)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(36, 17)
        Me.Label28.TabIndex = 42
        Me.Label28.Text = "Paid"
        '
        'lblGrandtotal
        '
        Me.lblGrandtotal.BackColor = System.Drawing.Color.Transparent
        Me.lblGrandtotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGrandtotal.Font = New System.Drawing.Font("Agency FB", 23.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrandtotal.ForeColor = System.Drawing.Color.DarkRed
        Me.lblGrandtotal.Location = New System.Drawing.Point(257, 4)
        Me.lblGrandtotal.Name = "lblGrandtotal"
        Me.lblGrandtotal.Size = New System.Drawing.Size(111, 36)
        Me.lblGrandtotal.TabIndex = 39
        Me.lblGrandtotal.Text = "000000"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(172, 8)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(79, 17)
        Me.Label29.TabIndex = 38
        Me.Label29.Text = "Grand total"
        '
        'txtOther
        '
        Me.txtOther.Location = New System.Drawing.Point(73, 59)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(71, 20)
        Me.txtOther.TabIndex = 36
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(6, 62)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 17)
        Me.Label30.TabIndex = 35
        Me.Label30.Text = "Other"
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Location = New System.Drawing.Point(73, 8)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(71, 17)
        Me.lblTotal.TabIndex = 34
        '
        'txtDiscount
        '
        Me.txtDiscount.Location = New System.Drawing.Point(95, 31)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(49, 20)
        Me.txtDiscount.TabIndex = 33
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(6, 34)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(63, 17)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "Discount"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(6, 8)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(40, 17)
        Me.Label32.TabIndex = 30
        Me.Label32.Text = "Total"
        '
        'dgvPurchase
        '
        Me.dgvPurchase.AllowUserToOrderColumns = True
        Me.dgvPurchase.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPurchase.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gPSrNo, Me.gPProductID, Me.gPProduct, Me.gPQty, Me.gPFreeQty, Me.gPPrice, Me.gPSaleRate, Me.gPShopSale, Me.gPTaxPer, Me.gPTax, Me.gPDiscPer, Me.gPDisc, Me.gPAmount, Me.gPPrevQty, Me.gPPrevFreeQty, Me.gPID, Me.gPBarcode})
        Me.dgvPurchase.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgvPurchase.Location = New System.Drawing.Point(4, 8)
        Me.dgvPurchase.Name = "dgvPurchase"
        Me.dgvPurchase.Size = New System.Drawing.Size(817, 356)
        Me.dgvPurchase.TabIndex = 30
        '
        'gPSrNo
        '
        Me.gPSrNo.HeaderText = "SrNo"
        Me.gPSrNo.Name = "gPSrNo"
        Me.gPSrNo.ReadOnly = True
        Me.gPSrNo.Width = 30
        '
        'gPProductID
        '
        Me.gPProductID.HeaderText = "ProductID"
        Me.gPProductID.Name = "gPProductID"
        Me.gPProductID.ReadOnly = True
        Me.gPProductID.Width = 60
        '
        'gPProduct
        '
        Me.gPProduct.HeaderText = "Product"
        Me.gPProduct.Name = "gPProduct"
        Me.gPProduct.ReadOnly = True
        Me.gPProduct.Width = 250
        '
        'gPQty
        '
        Me.gPQty.HeaderText = "PurQty"
        Me.gPQty.Name = "gPQty"
        Me.gPQty.Width = 40
        '
        'gPFreeQty
        '
        Me.gPFreeQty.HeaderText = "FreeQty"
        Me.gPFreeQty.Name = "gPFreeQty"
        Me.gPFreeQty.Width = 30
        '
        'gPPrice
        '
        Me.gPPrice.HeaderText = "Price"
        Me.gPPrice.Name = "gPPrice"
        Me.gPPrice.Width = 50
        '
        'gPSaleRate
        '
        Me.gPSaleRate.HeaderText = "SaleRate"
        Me.gPSaleRate.Name = "gPSaleRate"
        Me.gPSaleRate.Width = 50
        '
        'gPShopSale
        '
        Me.gPShopSale.HeaderText = "ShopSale"
        Me.gPShopSale.Name = "gPShopSale"
        Me.gPShopSale.Width = 50
        '
        'gPTaxPer
        '
        Me.gPTaxPer.HeaderText = "Tax%"
        Me.gPTaxPer.Name = "gPTaxPer"
        Me.gPTaxPer.Width = 30
        '
        'gPTax
        '
        Me.gPTax.HeaderText = "Tax"
        Me.gPTax.Name = "gPTax"
        Me.gPTax.Width = 50
        '
        'gPDiscPer
        '
        Me.gPDiscPer.HeaderText = "Disc%"
        Me.gPDiscPer.Name = "gPDiscPer"
        Me.gPDiscPer.Width = 30
        '
        'gPDisc
        '
        Me.gPDisc.HeaderText = "Disc"
        Me.gPDisc.Name = "gPDisc"
        Me.gPDisc.Width = 50
        '
        'gPAmount
        '
        Me.gPAmount.HeaderText = "Amount"
        Me.gPAmount.Name = "gPAmount"
        Me.gPAmount.ReadOnly = True
        Me.gPAmount.Width = 50
        '
        'gPPrevQty
        '
        Me.gPPrevQty.HeaderText = "PrevQty"
        Me.gPPrevQty.Name = "gPPrevQty"
        Me.gPPrevQty.ReadOnly = True
        Me.gPPrevQty.Visible = False
        '
        'gPPrevFreeQty
        '
        Me.gPPrevFreeQty.HeaderText = "PrevFreeQty"
        Me.gPPrevFreeQty.Name = "gPPrevFreeQty"
        Me.gPPrevFreeQty.ReadOnly = True
        Me.gPPrevFreeQty.Visible = False
        '
        'gPID
        '
        Me.gPID.HeaderText = "PID"
        Me.gPID.Name = "gPID"
        Me.gPID.ReadOnly = True
        Me.gPID.Visible = False
        '
        'gPBarcode
        '
        Me.gPBarcode.HeaderText = "Barcode"
        Me.gPBarcode.Name = "gPBarcode"
        Me.gPBarcode.ReadOnly = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtAddress)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtName)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.cboTransaction)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.txtDueDate)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.dtpDate)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.cboBillNo)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Location = New System.Drawing.Point(339, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1032, 33)
        Me.Panel2.TabIndex = 57
        '
        'txtAddress
        '
        Me.txtAddress.AutoCompleteCustomSource.AddRange(New String() {"david", "peter"})
        Me.txtAddress.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtAddress.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtAddress.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress.Location = New System.Drawing.Point(915, 5)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(113, 20)
        Me.txtAddress.TabIndex = 34
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(858, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 15)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Address"
        '
        'txtName
        '
        Me.txtName.AutoCompleteCustomSource.AddRange(New String() {"david", "peter"})
        Me.txtName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtName.Location = New System.Drawing.Point(667, 5)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(176, 20)
        Me.txtName.TabIndex = 32
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(620, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 15)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Name"
        '
        'cboTransaction
        '
        Me.cboTransaction.FormattingEnabled = True
        Me.cboTransaction.Location = New System.Drawing.Point(78, 6)
        Me.cboTransaction.Name = "cboTransaction"
        Me.cboTransaction.Size = New System.Drawing.Size(104, 21)
        Me.cboTransaction.TabIndex = 30
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(312, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 15)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Bill No"
        '
        'txtDueDate
        '
        Me.txtDueDate.Location = New System.Drawing.Point(536, 6)
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Size = New System.Drawing.Size(78, 20)
        Me.txtDueDate.TabIndex = 27
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(471, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 15)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Due Date"
        '
        'dtpDate
        '
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(227, 6)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(77, 20)
        Me.dtpDate.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(188, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 15)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Date"
        '
        'cboBillNo
        '
        Me.cboBillNo.FormattingEnabled = True
        Me.cboBillNo.Location = New System.Drawing.Point(361, 6)
        Me.cboBillNo.Name = "cboBillNo"
        Me.cboBillNo.Size = New System.Drawing.Size(104, 21)
        Me.cboBillNo.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(3, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 15)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Transaction"
        '
        'pnlSrNo
        '
        Me.pnlSrNo.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlSrNo.Controls.Add(Me.btnSrNoOk)
        Me.pnlSrNo.Controls.Add(Me.dgvSrNo)
        Me.pnlSrNo.Location = New System.Drawing.Point(755, 83)
        Me.pnlSrNo.Name = "pnlSrNo"
        Me.pnlSrNo.Size = New System.Drawing.Size(409, 308)
        Me.pnlSrNo.TabIndex = 64
        Me.pnlSrNo.Visible = False
        '
        'dgvSrNo
        '
        Me.dgvSrNo.AllowUserToAddRows = False
        Me.dgvSrNo.AllowUserToDeleteRows = False
        Me.dgvSrNo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSrNo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN, Me.IMEI1, Me.IMEI2})
        Me.dgvSrNo.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvSrNo.Location = New System.Drawing.Point(3, 4)
        Me.dgvSrNo.Name = "dgvSrNo"
        Me.dgvSrNo.Size = New System.Drawing.Size(403, 271)
        Me.dgvSrNo.TabIndex = 60
        '
        'IMEI2
        '
        Me.IMEI2.HeaderText = "IMEI/SrNo.2"
        Me.IMEI2.Name = "IMEI2"
        Me.IMEI2.Width = 150
        '
        'IMEI1
        '
        Me.IMEI1.HeaderText = "IMEI/SrNo.1"
        Me.IMEI1.Name = "IMEI1"
        Me.IMEI1.Width = 150
        '
        'SN
        '
        Me.SN.HeaderText = "SrNo"
        Me.SN.Name = "SN"
        Me.SN.ReadOnly = True
        Me.SN.Width = 35
        '
        'btnSrNoOk
        '
        Me.btnSrNoOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSrNoOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSrNoOk.Location = New System.Drawing.Point(175, 281)
        Me.btnSrNoOk.Name = "btnSrNoOk"
        Me.btnSrNoOk.Size = New System.Drawing.Size(67, 24)
        Me.btnSrNoOk.TabIndex = 61
        Me.btnSrNoOk.Text = "&Ok"
        Me.btnSrNoOk.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnSrNoOk.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "SrNo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 35
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "IMEI/SrNo.1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "IMEI/SrNo.2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "SrNo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 35
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "IMEI/SrNo.1"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "IMEI/SrNo.2"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'frmPurchaseStockwise
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1378, 578)
        Me.Controls.Add(Me.pnlSrNo)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.pnlButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPurchaseStockwise"
        Me.Text = "Purchase Stockwise"
        Me.pnlButton.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlFilter.PerformLayout()
        CType(Me.dgvStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.dgvPurchase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSrNo.ResumeLayout(False)
        CType(Me.dgvSrNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlSrNo As System.Windows.Forms.Panel

End Class
