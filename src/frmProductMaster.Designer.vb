Partial Class frmProductMaster
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlBillDetails = New System.Windows.Forms.Panel()
        Me.btBillBack = New System.Windows.Forms.Button()
        Me.dgvBillDetails = New System.Windows.Forms.DataGridView()
        Me.SrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vendor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbMore = New System.Windows.Forms.RadioButton()
        Me.rbSingle = New System.Windows.Forms.RadioButton()
        Me.pnlMore = New System.Windows.Forms.Panel()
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
        Me.dgvProduct = New System.Windows.Forms.DataGridView()
        Me.ProductID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Category = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Brand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Shade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Size = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShopSale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.pnlSummery = New System.Windows.Forms.Panel()
        Me.lblTotalValue = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblTotalQty = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnDS = New System.Windows.Forms.Button()
        Me.btnNPI = New System.Windows.Forms.Button()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btclose = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.pnlSingle = New System.Windows.Forms.Panel()
        Me.lblScanProductID = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtPDays = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lvPurchase = New System.Windows.Forms.ListView()
        Me.lblReturn = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblSale = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblPurchase = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblApproval = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblTax = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblShopSale = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblMRP = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblPurRate = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblQuantity = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblInnerQty = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.txtScan = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtSDays = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lvSale = New System.Windows.Forms.ListView()
        Me.pnlSerialNo = New System.Windows.Forms.Panel()
        Me.btnSerialClose = New System.Windows.Forms.Button()
        Me.dgvIMEI = New System.Windows.Forms.DataGridView()
        Me.IMEISrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IMEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PurBillNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PurDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PurRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleInvoice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlEntry = New System.Windows.Forms.Panel()
        Me.txtInnerQty = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtMain = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtShortname = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtSize = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtColor = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtStyleCode = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtBrand = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCategory = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblProductID = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlBarcode = New System.Windows.Forms.Panel()
        Me.btnBarcodeExit = New System.Windows.Forms.Button()
        Me.dgvBarcodes = New System.Windows.Forms.DataGridView()
        Me.gBarcodeSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gBarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gBarcodeBill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gBarcodePurRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gBarcodeMRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gBarcodeShopSale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gBarcodeQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtSetCutOff = New System.Windows.Forms.TextBox()
        Me.btnSetCutOff = New System.Windows.Forms.Button()
        Me.chkCutOff = New System.Windows.Forms.CheckBox()
        Me.pnlBillDetails.SuspendLayout()
        CType(Me.dgvBillDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlMore.SuspendLayout()
        Me.pnlFilter.SuspendLayout()
        CType(Me.dgvProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSummery.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        Me.pnlSingle.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlSerialNo.SuspendLayout()
        CType(Me.dgvIMEI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEntry.SuspendLayout()
        Me.pnlBarcode.SuspendLayout()
        CType(Me.dgvBarcodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBillDetails
        '
        Me.pnlBillDetails.Controls.Add(Me.btBillBack)
        Me.pnlBillDetails.Controls.Add(Me.dgvBillDetails)
        Me.pnlBillDetails.Location = New System.Drawing.Point(236, 129)
        Me.pnlBillDetails.Name = "pnlBillDetails"
        Me.pnlBillDetails.Size = New System.Drawing.Size(545, 300)
        Me.pnlBillDetails.TabIndex = 28
        Me.pnlBillDetails.Visible = False
        '
        'btBillBack
        '
        Me.btBillBack.BackColor = System.Drawing.Color.Red
        Me.btBillBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btBillBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBillBack.ForeColor = System.Drawing.Color.White
        Me.btBillBack.Location = New System.Drawing.Point(241, 256)
        Me.btBillBack.Name = "btBillBack"
        Me.btBillBack.Size = New System.Drawing.Size(62, 38)
        Me.btBillBack.TabIndex = 18
        Me.btBillBack.Text = "E&xit"
        Me.btBillBack.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btBillBack.UseVisualStyleBackColor = False
        '
        'dgvBillDetails
        '
        Me.dgvBillDetails.AllowUserToOrderColumns = True
        Me.dgvBillDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBillDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SrNo, Me.Vendor, Me.BillNo, Me.dDate, Me.Qty, Me.bRate, Me.Tax})
        Me.dgvBillDetails.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgvBillDetails.Location = New System.Drawing.Point(12, 12)
        Me.dgvBillDetails.Name = "dgvBillDetails"
        Me.dgvBillDetails.Size = New System.Drawing.Size(521, 238)
        Me.dgvBillDetails.TabIndex = 17
        '
        'SrNo
        '
        Me.SrNo.HeaderText = "Sr.No."
        Me.SrNo.Name = "SrNo"
        Me.SrNo.Width = 30
        '
        'Vendor
        '
        Me.Vendor.HeaderText = "Vendor"
        Me.Vendor.Name = "Vendor"
        Me.Vendor.Width = 200
        '
        'BillNo
        '
        Me.BillNo.HeaderText = "Bill No."
        Me.BillNo.Name = "BillNo"
        Me.BillNo.Width = 50
        '
        'dDate
        '
        Me.dDate.HeaderText = "Date"
        Me.dDate.Name = "dDate"
        Me.dDate.Width = 70
        '
        'Qty
        '
        Me.Qty.HeaderText = "Qty"
        Me.Qty.Name = "Qty"
        Me.Qty.Width = 40
        '
        'bRate
        '
        Me.bRate.HeaderText = "Rate"
        Me.bRate.Name = "bRate"
        Me.bRate.Width = 40
        '
        'Tax
        '
        Me.Tax.HeaderText = "Tax"
        Me.Tax.Name = "Tax"
        Me.Tax.Width = 40
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel1.Controls.Add(Me.rbMore)
        Me.Panel1.Controls.Add(Me.rbSingle)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(238, 30)
        Me.Panel1.TabIndex = 30
        '
        'rbMore
        '
        Me.rbMore.AutoSize = True
        Me.rbMore.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMore.ForeColor = System.Drawing.Color.White
        Me.rbMore.Location = New System.Drawing.Point(103, 5)
        Me.rbMore.Name = "rbMore"
        Me.rbMore.Size = New System.Drawing.Size(126, 21)
        Me.rbMore.TabIndex = 1
        Me.rbMore.Tag = ""
        Me.rbMore.Text = "More Than One"
        Me.rbMore.UseVisualStyleBackColor = True
        '
        'rbSingle
        '
        Me.rbSingle.AutoSize = True
        Me.rbSingle.Checked = True
        Me.rbSingle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSingle.ForeColor = System.Drawing.Color.White
        Me.rbSingle.Location = New System.Drawing.Point(6, 4)
        Me.rbSingle.Name = "rbSingle"
        Me.rbSingle.Size = New System.Drawing.Size(65, 21)
        Me.rbSingle.TabIndex = 0
        Me.rbSingle.TabStop = True
        Me.rbSingle.Text = "Single"
        Me.rbSingle.UseVisualStyleBackColor = True
        '
        'pnlMore
        '
        Me.pnlMore.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlMore.Controls.Add(Me.pnlFilter)
        Me.pnlMore.Controls.Add(Me.dgvProduct)
        Me.pnlMore.Controls.Add(Me.pnlSummery)
        Me.pnlMore.Location = New System.Drawing.Point(10, 48)
        Me.pnlMore.Name = "pnlMore"
        Me.pnlMore.Size = New System.Drawing.Size(1087, 489)
        Me.pnlMore.TabIndex = 31
        '
        'pnlFilter
        '
        Me.pnlFilter.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlFilter.Controls.Add(Me.chkCutOff)
        Me.pnlFilter.Controls.Add(Me.btnSetCutOff)
        Me.pnlFilter.Controls.Add(Me.txtSetCutOff)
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
        Me.pnlFilter.Location = New System.Drawing.Point(3, 405)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(753, 81)
        Me.pnlFilter.TabIndex = 35
        '
        'cboSQty
        '
        Me.cboSQty.FormattingEnabled = True
        Me.cboSQty.Location = New System.Drawing.Point(590, 32)
        Me.cboSQty.Name = "cboSQty"
        Me.cboSQty.Size = New System.Drawing.Size(61, 21)
        Me.cboSQty.TabIndex = 24
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(549, 31)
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
        Me.cboMainCat.Size = New System.Drawing.Size(177, 21)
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
        Me.cboSize.Location = New System.Drawing.Point(590, 8)
        Me.cboSize.Name = "cboSize"
        Me.cboSize.Size = New System.Drawing.Size(160, 21)
        Me.cboSize.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(549, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 17)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Size"
        '
        'cboColor
        '
        Me.cboColor.FormattingEnabled = True
        Me.cboColor.Location = New System.Drawing.Point(345, 52)
        Me.cboColor.Name = "cboColor"
        Me.cboColor.Size = New System.Drawing.Size(193, 21)
        Me.cboColor.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(271, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 17)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Color"
        '
        'cboStyleCode
        '
        Me.cboStyleCode.FormattingEnabled = True
        Me.cboStyleCode.Location = New System.Drawing.Point(345, 30)
        Me.cboStyleCode.Name = "cboStyleCode"
        Me.cboStyleCode.Size = New System.Drawing.Size(193, 21)
        Me.cboStyleCode.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(271, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 17)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Style Code"
        '
        'cboType
        '
        Me.cboType.FormattingEnabled = True
        Me.cboType.Location = New System.Drawing.Point(345, 8)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(193, 21)
        Me.cboType.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(271, 10)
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
        Me.cboBrand.Size = New System.Drawing.Size(177, 21)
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
        Me.cboCategory.Size = New System.Drawing.Size(177, 21)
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
        'dgvProduct
        '
        Me.dgvProduct.AllowUserToOrderColumns = True
        Me.dgvProduct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProduct.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProductID, Me.MainCategory, Me.Category, Me.Brand, Me.Description, Me.StyleCode, Me.Shade, Me.Size, Me.Quantity, Me.Price, Me.SaleRate, Me.ShopSale, Me.Barcode})
        Me.dgvProduct.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgvProduct.Location = New System.Drawing.Point(5, 5)
        Me.dgvProduct.Name = "dgvProduct"
        Me.dgvProduct.Size = New System.Drawing.Size(1077, 391)
        Me.dgvProduct.TabIndex = 29
        '
        'ProductID
        '
        Me.ProductID.HeaderText = "ProductID"
        Me.ProductID.Name = "ProductID"
        Me.ProductID.ReadOnly = True
        Me.ProductID.Width = 70
        '
        'MainCategory
        '
        Me.MainCategory.HeaderText = "Main Category"
        Me.MainCategory.Name = "MainCategory"
        Me.MainCategory.ReadOnly = True
        '
        'Category
        '
        Me.Category.HeaderText = "Category"
        Me.Category.Name = "Category"
        Me.Category.ReadOnly = True
        '
        'Brand
        '
        Me.Brand.HeaderText = "Brand"
        Me.Brand.Name = "Brand"
        Me.Brand.ReadOnly = True
        '
        'Description
        '
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        '
        'StyleCode
        '
        Me.StyleCode.HeaderText = "StyleCode"
        Me.StyleCode.Name = "StyleCode"
        Me.StyleCode.ReadOnly = True
        '
        'Shade
        '
        Me.Shade.HeaderText = "Shade"
        Me.Shade.Name = "Shade"
        Me.Shade.ReadOnly = True
        Me.Shade.Width = 80
        '
        'Size
        '
        Me.Size.HeaderText = "Size"
        Me.Size.Name = "Size"
        Me.Size.ReadOnly = True
        Me.Size.Width = 60
        '
        'Quantity
        '
        Me.Quantity.HeaderText = "Quantity"
        Me.Quantity.Name = "Quantity"
        Me.Quantity.ReadOnly = True
        Me.Quantity.Width = 50
        '
        'Price
        '
        Me.Price.HeaderText = "Price"
        Me.Price.Name = "Price"
        Me.Price.ReadOnly = True
        Me.Price.Width = 50
        '
        'SaleRate
        '
        Me.SaleRate.HeaderText = "SaleRate"
        Me.SaleRate.Name = "SaleRate"
        Me.SaleRate.ReadOnly = True
        Me.SaleRate.Width = 50
        '
        'ShopSale
        '
        Me.ShopSale.HeaderText = "ShopSale"
        Me.ShopSale.Name = "ShopSale"
        Me.ShopSale.ReadOnly = True
        Me.ShopSale.Width = 50
        '
        'Barcode
        '
        Me.Barcode.HeaderText = "Barcode"
        Me.Barcode.Name = "Barcode"
        Me.Barcode.ReadOnly = True
        Me.Barcode.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Barcode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'pnlSummery
        '
        Me.pnlSummery.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlSummery.Controls.Add(Me.lblTotalValue)
        Me.pnlSummery.Controls.Add(Me.Label18)
        Me.pnlSummery.Controls.Add(Me.lblTotalQty)
        Me.pnlSummery.Controls.Add(Me.Label15)
        Me.pnlSummery.Location = New System.Drawing.Point(772, 426)
        Me.pnlSummery.Name = "pnlSummery"
        Me.pnlSummery.Size = New System.Drawing.Size(275, 30)
        Me.pnlSummery.TabIndex = 28
        '
        'lblTotalValue
        '
        Me.lblTotalValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalValue.ForeColor = System.Drawing.Color.DarkRed
        Me.lblTotalValue.Location = New System.Drawing.Point(189, 4)
        Me.lblTotalValue.Name = "lblTotalValue"
        Me.lblTotalValue.Size = New System.Drawing.Size(82, 21)
        Me.lblTotalValue.TabIndex = 18
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(115, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 17)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Total Value"
        '
        'lblTotalQty
        '
        Me.lblTotalQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalQty.ForeColor = System.Drawing.Color.DarkRed
        Me.lblTotalQty.Location = New System.Drawing.Point(61, 4)
        Me.lblTotalQty.Name = "lblTotalQty"
        Me.lblTotalQty.Size = New System.Drawing.Size(51, 21)
        Me.lblTotalQty.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(-1, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 17)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Total Qty"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel2.Controls.Add(Me.btnRefresh)
        Me.Panel2.Controls.Add(Me.btnDS)
        Me.Panel2.Controls.Add(Me.btnNPI)
        Me.Panel2.Location = New System.Drawing.Point(256, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(337, 30)
        Me.Panel2.TabIndex = 32
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(241, 4)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(93, 23)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnDS
        '
        Me.btnDS.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDS.Location = New System.Drawing.Point(123, 4)
        Me.btnDS.Name = "btnDS"
        Me.btnDS.Size = New System.Drawing.Size(112, 23)
        Me.btnDS.TabIndex = 1
        Me.btnDS.Text = "Dead Stock"
        Me.btnDS.UseVisualStyleBackColor = True
        '
        'btnNPI
        '
        Me.btnNPI.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNPI.Location = New System.Drawing.Point(3, 4)
        Me.btnNPI.Name = "btnNPI"
        Me.btnNPI.Size = New System.Drawing.Size(118, 23)
        Me.btnNPI.TabIndex = 0
        Me.btnNPI.Text = "Need Purchase Items"
        Me.btnNPI.UseVisualStyleBackColor = True
        '
        'pnlButton
        '
        Me.pnlButton.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlButton.Controls.Add(Me.btnPrint)
        Me.pnlButton.Controls.Add(Me.btclose)
        Me.pnlButton.Controls.Add(Me.cmdSave)
        Me.pnlButton.Controls.Add(Me.cmdAdd)
        Me.pnlButton.Location = New System.Drawing.Point(770, 12)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(270, 33)
        Me.pnlButton.TabIndex = 35
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(139, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(63, 31)
        Me.btnPrint.TabIndex = 12
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btclose
        '
        Me.btclose.BackColor = System.Drawing.Color.Red
        Me.btclose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btclose.ForeColor = System.Drawing.Color.White
        Me.btclose.Location = New System.Drawing.Point(203, 2)
        Me.btclose.Name = "btclose"
        Me.btclose.Size = New System.Drawing.Size(63, 31)
        Me.btclose.TabIndex = 11
        Me.btclose.Text = "E&xit"
        Me.btclose.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btclose.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(75, 2)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(63, 31)
        Me.cmdSave.TabIndex = 9
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(11, 2)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(63, 31)
        Me.cmdAdd.TabIndex = 8
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'pnlSingle
        '
        Me.pnlSingle.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlSingle.Controls.Add(Me.lblScanProductID)
        Me.pnlSingle.Controls.Add(Me.Label25)
        Me.pnlSingle.Controls.Add(Me.GroupBox1)
        Me.pnlSingle.Controls.Add(Me.lblReturn)
        Me.pnlSingle.Controls.Add(Me.Label34)
        Me.pnlSingle.Controls.Add(Me.lblSale)
        Me.pnlSingle.Controls.Add(Me.Label36)
        Me.pnlSingle.Controls.Add(Me.lblPurchase)
        Me.pnlSingle.Controls.Add(Me.Label38)
        Me.pnlSingle.Controls.Add(Me.lblApproval)
        Me.pnlSingle.Controls.Add(Me.Label32)
        Me.pnlSingle.Controls.Add(Me.lblTax)
        Me.pnlSingle.Controls.Add(Me.Label28)
        Me.pnlSingle.Controls.Add(Me.lblShopSale)
        Me.pnlSingle.Controls.Add(Me.Label30)
        Me.pnlSingle.Controls.Add(Me.lblMRP)
        Me.pnlSingle.Controls.Add(Me.Label24)
        Me.pnlSingle.Controls.Add(Me.lblPurRate)
        Me.pnlSingle.Controls.Add(Me.Label26)
        Me.pnlSingle.Controls.Add(Me.lblQuantity)
        Me.pnlSingle.Controls.Add(Me.Label23)
        Me.pnlSingle.Controls.Add(Me.lblInnerQty)
        Me.pnlSingle.Controls.Add(Me.Label21)
        Me.pnlSingle.Controls.Add(Me.lblProduct)
        Me.pnlSingle.Controls.Add(Me.txtScan)
        Me.pnlSingle.Controls.Add(Me.Label20)
        Me.pnlSingle.Controls.Add(Me.GroupBox2)
        Me.pnlSingle.Location = New System.Drawing.Point(10, 51)
        Me.pnlSingle.Name = "pnlSingle"
        Me.pnlSingle.Size = New System.Drawing.Size(1030, 486)
        Me.pnlSingle.TabIndex = 37
        '
        'lblScanProductID
        '
        Me.lblScanProductID.AutoSize = True
        Me.lblScanProductID.BackColor = System.Drawing.Color.Transparent
        Me.lblScanProductID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScanProductID.ForeColor = System.Drawing.Color.White
        Me.lblScanProductID.Location = New System.Drawing.Point(130, 282)
        Me.lblScanProductID.Name = "lblScanProductID"
        Me.lblScanProductID.Size = New System.Drawing.Size(16, 17)
        Me.lblScanProductID.TabIndex = 62
        Me.lblScanProductID.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(11, 282)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 17)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "ProductID"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.txtPDays)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.lvPurchase)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(184, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(523, 242)
        Me.GroupBox1.TabIndex = 58
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Last Purchase Details"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(105, 22)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 17)
        Me.Label40.TabIndex = 61
        Me.Label40.Text = "Days"
        '
        'txtPDays
        '
        Me.txtPDays.Location = New System.Drawing.Point(43, 19)
        Me.txtPDays.Name = "txtPDays"
        Me.txtPDays.Size = New System.Drawing.Size(56, 23)
        Me.txtPDays.TabIndex = 60
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(8, 22)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(39, 17)
        Me.Label39.TabIndex = 59
        Me.Label39.Text = "Last "
        '
        'lvPurchase
        '
        Me.lvPurchase.Location = New System.Drawing.Point(6, 48)
        Me.lvPurchase.Name = "lvPurchase"
        Me.lvPurchase.Size = New System.Drawing.Size(511, 188)
        Me.lvPurchase.TabIndex = 58
        Me.lvPurchase.UseCompatibleStateImageBehavior = False
        '
        'lblReturn
        '
        Me.lblReturn.AutoSize = True
        Me.lblReturn.BackColor = System.Drawing.Color.Transparent
        Me.lblReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturn.ForeColor = System.Drawing.Color.White
        Me.lblReturn.Location = New System.Drawing.Point(130, 257)
        Me.lblReturn.Name = "lblReturn"
        Me.lblReturn.Size = New System.Drawing.Size(16, 17)
        Me.lblReturn.TabIndex = 56
        Me.lblReturn.Text = "0"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(11, 257)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(87, 17)
        Me.Label34.TabIndex = 55
        Me.Label34.Text = "Total Return"
        '
        'lblSale
        '
        Me.lblSale.AutoSize = True
        Me.lblSale.BackColor = System.Drawing.Color.Transparent
        Me.lblSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSale.ForeColor = System.Drawing.Color.White
        Me.lblSale.Location = New System.Drawing.Point(130, 232)
        Me.lblSale.Name = "lblSale"
        Me.lblSale.Size = New System.Drawing.Size(16, 17)
        Me.lblSale.TabIndex = 54
        Me.lblSale.Text = "0"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(11, 232)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(72, 17)
        Me.Label36.TabIndex = 53
        Me.Label36.Text = "Total Sale"
        '
        'lblPurchase
        '
        Me.lblPurchase.AutoSize = True
        Me.lblPurchase.BackColor = System.Drawing.Color.Transparent
        Me.lblPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchase.ForeColor = System.Drawing.Color.White
        Me.lblPurchase.Location = New System.Drawing.Point(130, 207)
        Me.lblPurchase.Name = "lblPurchase"
        Me.lblPurchase.Size = New System.Drawing.Size(16, 17)
        Me.lblPurchase.TabIndex = 52
        Me.lblPurchase.Text = "0"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(11, 207)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(104, 17)
        Me.Label38.TabIndex = 51
        Me.Label38.Text = "Total Purchase"
        '
        'lblApproval
        '
        Me.lblApproval.AutoSize = True
        Me.lblApproval.BackColor = System.Drawing.Color.Transparent
        Me.lblApproval.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApproval.ForeColor = System.Drawing.Color.White
        Me.lblApproval.Location = New System.Drawing.Point(130, 182)
        Me.lblApproval.Name = "lblApproval"
        Me.lblApproval.Size = New System.Drawing.Size(16, 17)
        Me.lblApproval.TabIndex = 50
        Me.lblApproval.Text = "0"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(11, 182)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(79, 17)
        Me.Label32.TabIndex = 49
        Me.Label32.Text = "In Approval"
        '
        'lblTax
        '
        Me.lblTax.AutoSize = True
        Me.lblTax.BackColor = System.Drawing.Color.Transparent
        Me.lblTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax.ForeColor = System.Drawing.Color.White
        Me.lblTax.Location = New System.Drawing.Point(130, 157)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(16, 17)
        Me.lblTax.TabIndex = 48
        Me.lblTax.Text = "0"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(11, 157)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(31, 17)
        Me.Label28.TabIndex = 47
        Me.Label28.Text = "Tax"
        '
        'lblShopSale
        '
        Me.lblShopSale.AutoSize = True
        Me.lblShopSale.BackColor = System.Drawing.Color.Transparent
        Me.lblShopSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShopSale.ForeColor = System.Drawing.Color.White
        Me.lblShopSale.Location = New System.Drawing.Point(130, 132)
        Me.lblShopSale.Name = "lblShopSale"
        Me.lblShopSale.Size = New System.Drawing.Size(16, 17)
        Me.lblShopSale.TabIndex = 46
        Me.lblShopSale.Text = "0"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(11, 132)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(107, 17)
        Me.Label30.TabIndex = 45
        Me.Label30.Text = "Shop Sale Rate"
        '
        'lblMRP
        '
        Me.lblMRP.AutoSize = True
        Me.lblMRP.BackColor = System.Drawing.Color.Transparent
        Me.lblMRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMRP.ForeColor = System.Drawing.Color.White
        Me.lblMRP.Location = New System.Drawing.Point(130, 107)
        Me.lblMRP.Name = "lblMRP"
        Me.lblMRP.Size = New System.Drawing.Size(16, 17)
        Me.lblMRP.TabIndex = 44
        Me.lblMRP.Text = "0"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(11, 107)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 17)
        Me.Label24.TabIndex = 43
        Me.Label24.Text = "M.R.P."
        '
        'lblPurRate
        '
        Me.lblPurRate.AutoSize = True
        Me.lblPurRate.BackColor = System.Drawing.Color.Transparent
        Me.lblPurRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurRate.ForeColor = System.Drawing.Color.White
        Me.lblPurRate.Location = New System.Drawing.Point(130, 82)
        Me.lblPurRate.Name = "lblPurRate"
        Me.lblPurRate.Size = New System.Drawing.Size(16, 17)
        Me.lblPurRate.TabIndex = 42
        Me.lblPurRate.Text = "0"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(11, 82)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(102, 17)
        Me.Label26.TabIndex = 41
        Me.Label26.Text = "Purchase Rate"
        '
        'lblQuantity
        '
        Me.lblQuantity.AutoSize = True
        Me.lblQuantity.BackColor = System.Drawing.Color.Transparent
        Me.lblQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantity.ForeColor = System.Drawing.Color.White
        Me.lblQuantity.Location = New System.Drawing.Point(130, 57)
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Size = New System.Drawing.Size(16, 17)
        Me.lblQuantity.TabIndex = 40
        Me.lblQuantity.Text = "0"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(11, 57)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(113, 17)
        Me.Label23.TabIndex = 39
        Me.Label23.Text = "In stock Quantity"
        '
        'lblInnerQty
        '
        Me.lblInnerQty.AutoSize = True
        Me.lblInnerQty.BackColor = System.Drawing.Color.Transparent
        Me.lblInnerQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInnerQty.ForeColor = System.Drawing.Color.White
        Me.lblInnerQty.Location = New System.Drawing.Point(130, 32)
        Me.lblInnerQty.Name = "lblInnerQty"
        Me.lblInnerQty.Size = New System.Drawing.Size(16, 17)
        Me.lblInnerQty.TabIndex = 38
        Me.lblInnerQty.Text = "1"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(11, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 17)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "Inner Qty"
        '
        'lblProduct
        '
        Me.lblProduct.AutoSize = True
        Me.lblProduct.BackColor = System.Drawing.Color.Transparent
        Me.lblProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.ForeColor = System.Drawing.Color.White
        Me.lblProduct.Location = New System.Drawing.Point(243, 5)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(104, 17)
        Me.lblProduct.TabIndex = 36
        Me.lblProduct.Text = "Product Details"
        '
        'txtScan
        '
        Me.txtScan.Location = New System.Drawing.Point(133, 4)
        Me.txtScan.Name = "txtScan"
        Me.txtScan.Size = New System.Drawing.Size(104, 20)
        Me.txtScan.TabIndex = 35
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(11, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 17)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "Scan"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.txtSDays)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.lvSale)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(184, 274)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(523, 208)
        Me.GroupBox2.TabIndex = 60
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Last Sale Details"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(105, 22)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 17)
        Me.Label41.TabIndex = 61
        Me.Label41.Text = "Days"
        '
        'txtSDays
        '
        Me.txtSDays.Location = New System.Drawing.Point(43, 19)
        Me.txtSDays.Name = "txtSDays"
        Me.txtSDays.Size = New System.Drawing.Size(56, 23)
        Me.txtSDays.TabIndex = 60
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(8, 22)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(39, 17)
        Me.Label42.TabIndex = 59
        Me.Label42.Text = "Last "
        '
        'lvSale
        '
        Me.lvSale.Location = New System.Drawing.Point(6, 48)
        Me.lvSale.Name = "lvSale"
        Me.lvSale.Size = New System.Drawing.Size(511, 151)
        Me.lvSale.TabIndex = 58
        Me.lvSale.UseCompatibleStateImageBehavior = False
        '
        'pnlSerialNo
        '
        Me.pnlSerialNo.Controls.Add(Me.btnSerialClose)
        Me.pnlSerialNo.Controls.Add(Me.dgvIMEI)
        Me.pnlSerialNo.Location = New System.Drawing.Point(252, 124)
        Me.pnlSerialNo.Name = "pnlSerialNo"
        Me.pnlSerialNo.Size = New System.Drawing.Size(668, 300)
        Me.pnlSerialNo.TabIndex = 38
        Me.pnlSerialNo.Visible = False
        '
        'btnSerialClose
        '
        Me.btnSerialClose.BackColor = System.Drawing.Color.Red
        Me.btnSerialClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSerialClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSerialClose.ForeColor = System.Drawing.Color.White
        Me.btnSerialClose.Location = New System.Drawing.Point(303, 256)
        Me.btnSerialClose.Name = "btnSerialClose"
        Me.btnSerialClose.Size = New System.Drawing.Size(62, 38)
        Me.btnSerialClose.TabIndex = 18
        Me.btnSerialClose.Text = "E&xit"
        Me.btnSerialClose.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnSerialClose.UseVisualStyleBackColor = False
        '
        'dgvIMEI
        '
        Me.dgvIMEI.AllowUserToOrderColumns = True
        Me.dgvIMEI.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvIMEI.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IMEISrNo, Me.IMEI, Me.PurBillNo, Me.PurDate, Me.PurRate, Me.SaleInvoice, Me.SaleDate, Me.MRP})
        Me.dgvIMEI.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgvIMEI.Location = New System.Drawing.Point(12, 12)
        Me.dgvIMEI.Name = "dgvIMEI"
        Me.dgvIMEI.Size = New System.Drawing.Size(644, 238)
        Me.dgvIMEI.TabIndex = 17
        '
        'IMEISrNo
        '
        Me.IMEISrNo.HeaderText = "Sr.No."
        Me.IMEISrNo.Name = "IMEISrNo"
        Me.IMEISrNo.Width = 30
        '
        'IMEI
        '
        Me.IMEI.HeaderText = "IMEI/SerialNo"
        Me.IMEI.Name = "IMEI"
        Me.IMEI.Width = 150
        '
        'PurBillNo
        '
        Me.PurBillNo.HeaderText = "Bill No."
        Me.PurBillNo.Name = "PurBillNo"
        Me.PurBillNo.Width = 90
        '
        'PurDate
        '
        Me.PurDate.HeaderText = "Date"
        Me.PurDate.Name = "PurDate"
        Me.PurDate.Width = 70
        '
        'PurRate
        '
        Me.PurRate.HeaderText = "PurRate"
        Me.PurRate.Name = "PurRate"
        Me.PurRate.Width = 50
        '
        'SaleInvoice
        '
        Me.SaleInvoice.HeaderText = "SaleInvoice"
        Me.SaleInvoice.Name = "SaleInvoice"
        Me.SaleInvoice.Width = 70
        '
        'SaleDate
        '
        Me.SaleDate.HeaderText = "SaleDate"
        Me.SaleDate.Name = "SaleDate"
        Me.SaleDate.Width = 70
        '
        'MRP
        '
        Me.MRP.HeaderText = "M.R.P."
        Me.MRP.Name = "MRP"
        Me.MRP.Width = 40
        '
        'pnlEntry
        '
        Me.pnlEntry.BackColor = System.Drawing.Color.CornflowerBlue
        Me.pnlEntry.Controls.Add(Me.txtInnerQty)
        Me.pnlEntry.Controls.Add(Me.Label17)
        Me.pnlEntry.Controls.Add(Me.txtMain)
        Me.pnlEntry.Controls.Add(Me.Label16)
        Me.pnlEntry.Controls.Add(Me.txtShortname)
        Me.pnlEntry.Controls.Add(Me.Label14)
        Me.pnlEntry.Controls.Add(Me.txtSize)
        Me.pnlEntry.Controls.Add(Me.Label11)
        Me.pnlEntry.Controls.Add(Me.txtColor)
        Me.pnlEntry.Controls.Add(Me.Label12)
        Me.pnlEntry.Controls.Add(Me.txtStyleCode)
        Me.pnlEntry.Controls.Add(Me.Label13)
        Me.pnlEntry.Controls.Add(Me.txtDescription)
        Me.pnlEntry.Controls.Add(Me.Label4)
        Me.pnlEntry.Controls.Add(Me.txtBrand)
        Me.pnlEntry.Controls.Add(Me.Label3)
        Me.pnlEntry.Controls.Add(Me.txtCategory)
        Me.pnlEntry.Controls.Add(Me.Label2)
        Me.pnlEntry.Controls.Add(Me.lblProductID)
        Me.pnlEntry.Controls.Add(Me.Label1)
        Me.pnlEntry.Location = New System.Drawing.Point(412, 125)
        Me.pnlEntry.Name = "pnlEntry"
        Me.pnlEntry.Size = New System.Drawing.Size(285, 298)
        Me.pnlEntry.TabIndex = 39
        Me.pnlEntry.Visible = False
        '
        'txtInnerQty
        '
        Me.txtInnerQty.Location = New System.Drawing.Point(114, 255)
        Me.txtInnerQty.Name = "txtInnerQty"
        Me.txtInnerQty.Size = New System.Drawing.Size(100, 20)
        Me.txtInnerQty.TabIndex = 19
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(16, 257)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 17)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "Inner Qty"
        '
        'txtMain
        '
        Me.txtMain.Location = New System.Drawing.Point(114, 48)
        Me.txtMain.Name = "txtMain"
        Me.txtMain.Size = New System.Drawing.Size(155, 20)
        Me.txtMain.TabIndex = 17
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(16, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(99, 17)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Main Category"
        '
        'txtShortname
        '
        Me.txtShortname.Location = New System.Drawing.Point(114, 230)
        Me.txtShortname.Name = "txtShortname"
        Me.txtShortname.Size = New System.Drawing.Size(155, 20)
        Me.txtShortname.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 231)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 17)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Shortname"
        '
        'txtSize
        '
        Me.txtSize.Location = New System.Drawing.Point(114, 204)
        Me.txtSize.Name = "txtSize"
        Me.txtSize.Size = New System.Drawing.Size(155, 20)
        Me.txtSize.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 205)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 17)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Size/Wt"
        '
        'txtColor
        '
        Me.txtColor.Location = New System.Drawing.Point(114, 178)
        Me.txtColor.Name = "txtColor"
        Me.txtColor.Size = New System.Drawing.Size(155, 20)
        Me.txtColor.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 179)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 17)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Color"
        '
        'txtStyleCode
        '
        Me.txtStyleCode.Location = New System.Drawing.Point(114, 151)
        Me.txtStyleCode.Name = "txtStyleCode"
        Me.txtStyleCode.Size = New System.Drawing.Size(155, 20)
        Me.txtStyleCode.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 152)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 17)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Style Code"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(114, 125)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(155, 20)
        Me.txtDescription.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Description"
        '
        'txtBrand
        '
        Me.txtBrand.Location = New System.Drawing.Point(114, 99)
        Me.txtBrand.Name = "txtBrand"
        Me.txtBrand.Size = New System.Drawing.Size(155, 20)
        Me.txtBrand.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Brand"
        '
        'txtCategory
        '
        Me.txtCategory.Location = New System.Drawing.Point(114, 74)
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Size = New System.Drawing.Size(155, 20)
        Me.txtCategory.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Sub-Category"
        '
        'lblProductID
        '
        Me.lblProductID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProductID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductID.Location = New System.Drawing.Point(114, 23)
        Me.lblProductID.Name = "lblProductID"
        Me.lblProductID.Size = New System.Drawing.Size(100, 17)
        Me.lblProductID.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ProductID"
        '
        'pnlBarcode
        '
        Me.pnlBarcode.Controls.Add(Me.btnBarcodeExit)
        Me.pnlBarcode.Controls.Add(Me.dgvBarcodes)
        Me.pnlBarcode.Location = New System.Drawing.Point(287, 124)
        Me.pnlBarcode.Name = "pnlBarcode"
        Me.pnlBarcode.Size = New System.Drawing.Size(570, 300)
        Me.pnlBarcode.TabIndex = 40
        Me.pnlBarcode.Visible = False
        '
        'btnBarcodeExit
        '
        Me.btnBarcodeExit.BackColor = System.Drawing.Color.Red
        Me.btnBarcodeExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBarcodeExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBarcodeExit.ForeColor = System.Drawing.Color.White
        Me.btnBarcodeExit.Location = New System.Drawing.Point(303, 256)
        Me.btnBarcodeExit.Name = "btnBarcodeExit"
        Me.btnBarcodeExit.Size = New System.Drawing.Size(62, 38)
        Me.btnBarcodeExit.TabIndex = 18
        Me.btnBarcodeExit.Text = "E&xit"
        Me.btnBarcodeExit.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnBarcodeExit.UseVisualStyleBackColor = False
        '
        'dgvBarcodes
        '
        Me.dgvBarcodes.AllowUserToOrderColumns = True
        Me.dgvBarcodes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBarcodes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gBarcodeSrNo, Me.gBarcode, Me.gBarcodeBill, Me.gBarcodePurRate, Me.gBarcodeMRP, Me.gBarcodeShopSale, Me.gBarcodeQty})
        Me.dgvBarcodes.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgvBarcodes.Location = New System.Drawing.Point(12, 12)
        Me.dgvBarcodes.Name = "dgvBarcodes"
        Me.dgvBarcodes.Size = New System.Drawing.Size(545, 238)
        Me.dgvBarcodes.TabIndex = 17
        '
        'gBarcodeSrNo
        '
        Me.gBarcodeSrNo.HeaderText = "Sr.No."
        Me.gBarcodeSrNo.Name = "gBarcodeSrNo"
        Me.gBarcodeSrNo.Width = 30
        '
        'gBarcode
        '
        Me.gBarcode.HeaderText = "Barcode"
        Me.gBarcode.Name = "gBarcode"
        Me.gBarcode.Width = 120
        '
        'gBarcodeBill
        '
        Me.gBarcodeBill.HeaderText = "Bill No."
        Me.gBarcodeBill.Name = "gBarcodeBill"
        Me.gBarcodeBill.Width = 90
        '
        'gBarcodePurRate
        '
        Me.gBarcodePurRate.HeaderText = "PurRate"
        Me.gBarcodePurRate.Name = "gBarcodePurRate"
        Me.gBarcodePurRate.Width = 50
        '
        'gBarcodeMRP
        '
        Me.gBarcodeMRP.HeaderText = "M.R.P."
        Me.gBarcodeMRP.Name = "gBarcodeMRP"
        Me.gBarcodeMRP.Width = 70
        '
        'gBarcodeShopSale
        '
        Me.gBarcodeShopSale.HeaderText = "ShopSale"
        Me.gBarcodeShopSale.Name = "gBarcodeShopSale"
        Me.gBarcodeShopSale.Width = 70
        '
        'gBarcodeQty
        '
        Me.gBarcodeQty.HeaderText = "Qty"
        Me.gBarcodeQty.Name = "gBarcodeQty"
        Me.gBarcodeQty.ReadOnly = True
        Me.gBarcodeQty.Width = 70
        '
        'txtSetCutOff
        '
        Me.txtSetCutOff.Location = New System.Drawing.Point(590, 58)
        Me.txtSetCutOff.Name = "txtSetCutOff"
        Me.txtSetCutOff.Size = New System.Drawing.Size(61, 20)
        Me.txtSetCutOff.TabIndex = 25
        '
        'btnSetCutOff
        '
        Me.btnSetCutOff.Location = New System.Drawing.Point(675, 56)
        Me.btnSetCutOff.Name = "btnSetCutOff"
        Me.btnSetCutOff.Size = New System.Drawing.Size(75, 23)
        Me.btnSetCutOff.TabIndex = 26
        Me.btnSetCutOff.Text = "Set Cut Off"
        Me.btnSetCutOff.UseVisualStyleBackColor = True
        '
        'chkCutOff
        '
        Me.chkCutOff.AutoSize = True
        Me.chkCutOff.ForeColor = System.Drawing.Color.White
        Me.chkCutOff.Location = New System.Drawing.Point(659, 35)
        Me.chkCutOff.Name = "chkCutOff"
        Me.chkCutOff.Size = New System.Drawing.Size(91, 17)
        Me.chkCutOff.TabIndex = 36
        Me.chkCutOff.Text = "Below Cut Off"
        Me.chkCutOff.UseVisualStyleBackColor = True
        '
        'frmProductMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1108, 549)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBarcode)
        Me.Controls.Add(Me.pnlEntry)
        Me.Controls.Add(Me.pnlButton)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlSerialNo)
        Me.Controls.Add(Me.pnlBillDetails)
        Me.Controls.Add(Me.pnlMore)
        Me.Controls.Add(Me.pnlSingle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProductMaster"
        Me.Text = "Product Master"
        Me.pnlBillDetails.ResumeLayout(False)
        CType(Me.dgvBillDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlMore.ResumeLayout(False)
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlFilter.PerformLayout()
        CType(Me.dgvProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSummery.ResumeLayout(False)
        Me.pnlSummery.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pnlButton.ResumeLayout(False)
        Me.pnlSingle.ResumeLayout(False)
        Me.pnlSingle.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlSerialNo.ResumeLayout(False)
        CType(Me.dgvIMEI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEntry.ResumeLayout(False)
        Me.pnlEntry.PerformLayout()
        Me.pnlBarcode.ResumeLayout(False)
        CType(Me.dgvBarcodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
