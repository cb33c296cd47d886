Partial Class frmSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSale))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtCC = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCash = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDiscountPer = New System.Windows.Forms.TextBox()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtPaid = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblGrandtotal = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtOther = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.bwSale = New System.ComponentModel.BackgroundWorker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblAS = New System.Windows.Forms.Label()
        Me.lblTotalQty = New System.Windows.Forms.Label()
        Me.chkReturn = New System.Windows.Forms.CheckBox()
        Me.cboMRP = New System.Windows.Forms.ComboBox()
        Me.txtScan = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.pnlTransaction = New System.Windows.Forms.Panel()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.btnNameSearch = New System.Windows.Forms.Button()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtInvoiceNo = New System.Windows.Forms.TextBox()
        Me.chkInvoiceNo = New System.Windows.Forms.CheckBox()
        Me.cboSeller = New System.Windows.Forms.ComboBox()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboTransaction = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pnlName = New System.Windows.Forms.Panel()
        Me.lstName = New System.Windows.Forms.ListBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cboPhone = New System.Windows.Forms.ComboBox()
        Me.lblSrNo = New System.Windows.Forms.Label()
        Me.txtAnn = New System.Windows.Forms.TextBox()
        Me.txtDOB = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.btnMemNo = New System.Windows.Forms.Button()
        Me.txtMemNo = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnFindByPhone = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtReturn = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.pnlTaxExclusive = New System.Windows.Forms.Panel()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.cboTax = New System.Windows.Forms.ComboBox()
        Me.chkTaxExclusive = New System.Windows.Forms.CheckBox()
        Me.txtCouponAmt = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblTotalSGST = New System.Windows.Forms.Label()
        Me.pnlCompany = New System.Windows.Forms.Panel()
        Me.lblCompanyID = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cboCompany = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblPrevApproval = New System.Windows.Forms.Label()
        Me.lstSerial = New System.Windows.Forms.ListView()
        Me.pnlReturnSearch = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblReturnQty = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lstProduct = New System.Windows.Forms.ListView()
        Me.lblTotalTax = New System.Windows.Forms.Label()
        Me.chkProduct = New System.Windows.Forms.CheckBox()
        Me.lblWarnTaxEx = New System.Windows.Forms.Label()
        Me.pnlTaxInclusive = New System.Windows.Forms.Panel()
        Me.cboTaxInc = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblPointsGain = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlBillType = New System.Windows.Forms.Panel()
        Me.rbAB = New System.Windows.Forms.RadioButton()
        Me.rbApproval = New System.Windows.Forms.RadioButton()
        Me.rbSale = New System.Windows.Forms.RadioButton()
        Me.pnlAlteration = New System.Windows.Forms.Panel()
        Me.lblFilterData = New System.Windows.Forms.Label()
        Me.lblCriteria = New System.Windows.Forms.Label()
        Me.lblCAmount = New System.Windows.Forms.Label()
        Me.lblFixAmount = New System.Windows.Forms.Label()
        Me.lblCBalance = New System.Windows.Forms.Label()
        Me.lblFixAmtBal = New System.Windows.Forms.Label()
        Me.lblCUsed = New System.Windows.Forms.Label()
        Me.lblFixAmtUsed = New System.Windows.Forms.Label()
        Me.lblCTo = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblCFrom = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.pnlAction = New System.Windows.Forms.Panel()
        Me.btnPrint2 = New System.Windows.Forms.Button()
        Me.btnSavePrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataSet1 = New System.Data.DataSet()
        Me.DataTable1 = New System.Data.DataTable()
        Me.ProductMasterTableAdapter1 = New sRetailor.DatabaseDataSetTableAdapters.ProductMasterTableAdapter()
        Me.pnlDuplicateTriplicate = New System.Windows.Forms.Panel()
        Me.btnTriplicateCopy = New System.Windows.Forms.Button()
        Me.btnDuplicateCopy = New System.Windows.Forms.Button()
        Me.btnOriginalCopy = New System.Windows.Forms.Button()
        Me.pnlPayType = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtPayCard = New System.Windows.Forms.TextBox()
        Me.txtPayCash = New System.Windows.Forms.TextBox()
        Me.cbCard = New System.Windows.Forms.CheckBox()
        Me.cbCash = New System.Windows.Forms.CheckBox()
        Me.pnlSaleParticular = New System.Windows.Forms.Panel()
        Me.btnSalePartDone = New System.Windows.Forms.Button()
        Me.chkSaleParticular = New System.Windows.Forms.CheckedListBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.dgvDetails = New sRetailor.dgvDetails()
        Me.SrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Particulars = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShopSale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Free = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscPer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InShop = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IMEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gSGSTPer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gSGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EditQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.gReturnDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gReturnTrans = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gReturnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gReturnAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gTaxChangeAfter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gACGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gASGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gACGSTPer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gASGSTPer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gASGSTAfter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gACGSTAfter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gCGSTPerAfter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gSGSTPerAfter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gBarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlTransaction.SuspendLayout()
        Me.pnlName.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pnlTaxExclusive.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlCompany.SuspendLayout()
        Me.pnlReturnSearch.SuspendLayout()
        Me.pnlTaxInclusive.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBillType.SuspendLayout()
        Me.pnlAlteration.SuspendLayout()
        Me.pnlAction.SuspendLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplicateTriplicate.SuspendLayout()
        Me.pnlPayType.SuspendLayout()
        Me.pnlSaleParticular.SuspendLayout()
        CType(Me.dgvDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtCC
        '
        Me.txtCC.Location = New System.Drawing.Point(941, 35)
        Me.txtCC.Name = "txtCC"
        Me.txtCC.Size = New System.Drawing.Size(62, 20)
        Me.txtCC.TabIndex = 50
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(864, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 17)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "Card Swap"
        '
        'txtCash
        '
        Me.txtCash.Location = New System.Drawing.Point(941, 8)
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Size = New System.Drawing.Size(62, 20)
        Me.txtCash.TabIndex = 48
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(864, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 17)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Cash Rec."
        '
        'txtDiscountPer
        '
        Me.txtDiscountPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscountPer.Location = New System.Drawing.Point(74, 35)
        Me.txtDiscountPer.MaximumSize = New System.Drawing.Size(30, 50)
        Me.txtDiscountPer.Name = "txtDiscountPer"
        Me.txtDiscountPer.Size = New System.Drawing.Size(30, 26)
        Me.txtDiscountPer.TabIndex = 46
        '
        'lblBalance
        '
        Me.lblBalance.BackColor = System.Drawing.Color.Transparent
        Me.lblBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.Color.Maroon
        Me.lblBalance.Location = New System.Drawing.Point(760, 38)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(74, 17)
        Me.lblBalance.TabIndex = 45
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(678, 38)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(59, 17)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "Balance"
        '
        'txtPaid
        '
        Me.txtPaid.Location = New System.Drawing.Point(760, 11)
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Size = New System.Drawing.Size(74, 20)
        Me.txtPaid.TabIndex = 43
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(678, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 17)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Paid"
        '
        'lblGrandtotal
        '
        Me.lblGrandtotal.BackColor = System.Drawing.Color.Black
        Me.lblGrandtotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGrandtotal.Font = New System.Drawing.Font("Agency FB", 54.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrandtotal.ForeColor = System.Drawing.Color.Lime
        Me.lblGrandtotal.Location = New System.Drawing.Point(372, 8)
        Me.lblGrandtotal.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGrandtotal.Name = "lblGrandtotal"
        Me.lblGrandtotal.Size = New System.Drawing.Size(272, 74)
        Me.lblGrandtotal.TabIndex = 39
        Me.lblGrandtotal.Text = "000000000000"
        Me.lblGrandtotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGrandtotal.UseCompatibleTextRendering = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(287, 35)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 17)
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "Grand total"
        '
        'txtOther
        '
        Me.txtOther.Location = New System.Drawing.Point(74, 65)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(88, 20)
        Me.txtOther.TabIndex = 36
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(0, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 17)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Other"
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Maroon
        Me.lblTotal.Location = New System.Drawing.Point(46, 3)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(116, 27)
        Me.lblTotal.TabIndex = 34
        Me.lblTotal.Text = "0000000"
        '
        'txtDiscount
        '
        Me.txtDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscount.Location = New System.Drawing.Point(105, 35)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(57, 26)
        Me.txtDiscount.TabIndex = 33
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(0, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 17)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Discount"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(0, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 17)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Total"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(906, 243)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 17)
        Me.Label14.TabIndex = 47
        Me.Label14.Text = "Amount Saved:"
        '
        'lblAS
        '
        Me.lblAS.BackColor = System.Drawing.Color.Transparent
        Me.lblAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblAS.Location = New System.Drawing.Point(1006, 239)
        Me.lblAS.Name = "lblAS"
        Me.lblAS.Size = New System.Drawing.Size(92, 24)
        Me.lblAS.TabIndex = 46
        Me.lblAS.Text = "0"
        Me.lblAS.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalQty
        '
        Me.lblTotalQty.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalQty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTotalQty.Location = New System.Drawing.Point(1006, 215)
        Me.lblTotalQty.Name = "lblTotalQty"
        Me.lblTotalQty.Size = New System.Drawing.Size(92, 24)
        Me.lblTotalQty.TabIndex = 45
        Me.lblTotalQty.Text = "0"
        Me.lblTotalQty.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkReturn
        '
        Me.chkReturn.BackColor = System.Drawing.Color.Transparent
        Me.chkReturn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReturn.ForeColor = System.Drawing.Color.Yellow
        Me.chkReturn.Location = New System.Drawing.Point(3, -1)
        Me.chkReturn.Name = "chkReturn"
        Me.chkReturn.Size = New System.Drawing.Size(94, 31)
        Me.chkReturn.TabIndex = 23
        Me.chkReturn.Text = "Return"
        Me.chkReturn.UseCompatibleTextRendering = True
        Me.chkReturn.UseVisualStyleBackColor = False
        '
        'cboMRP
        '
        Me.cboMRP.FormattingEnabled = True
        Me.cboMRP.Location = New System.Drawing.Point(289, 5)
        Me.cboMRP.Name = "cboMRP"
        Me.cboMRP.Size = New System.Drawing.Size(53, 21)
        Me.cboMRP.TabIndex = 25
        '
        'txtScan
        '
        Me.txtScan.Location = New System.Drawing.Point(148, 5)
        Me.txtScan.Name = "txtScan"
        Me.txtScan.Size = New System.Drawing.Size(135, 20)
        Me.txtScan.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(102, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 17)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Scan"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(864, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 17)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "Return"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(269, 37)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 15)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "BirthDate"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(380, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(71, 17)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "Phone No"
        '
        'pnlTransaction
        '
        Me.pnlTransaction.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlTransaction.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTransaction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTransaction.Controls.Add(Me.dtpDate)
        Me.pnlTransaction.Controls.Add(Me.Label17)
        Me.pnlTransaction.Controls.Add(Me.cboStatus)
        Me.pnlTransaction.Controls.Add(Me.btnNameSearch)
        Me.pnlTransaction.Controls.Add(Me.lblTime)
        Me.pnlTransaction.Controls.Add(Me.txtInvoiceNo)
        Me.pnlTransaction.Controls.Add(Me.chkInvoiceNo)
        Me.pnlTransaction.Controls.Add(Me.btnLoad)
        Me.pnlTransaction.Controls.Add(Me.Label12)
        Me.pnlTransaction.Controls.Add(Me.cboTransaction)
        Me.pnlTransaction.Controls.Add(Me.Label11)
        Me.pnlTransaction.Location = New System.Drawing.Point(608, 12)
        Me.pnlTransaction.Name = "pnlTransaction"
        Me.pnlTransaction.Size = New System.Drawing.Size(503, 52)
        Me.pnlTransaction.TabIndex = 52
        '
        'dtpDate
        '
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(84, 26)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(78, 20)
        Me.dtpDate.TabIndex = 50
        Me.dtpDate.Value = New Date(2017, 8, 21, 19, 44, 17, 0)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(202, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 17)
        Me.Label17.TabIndex = 49
        Me.Label17.Text = "Status"
        '
        'cboStatus
        '
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Items.AddRange(New Object() {"Delivered", "Undelivered"})
        Me.cboStatus.Location = New System.Drawing.Point(256, 25)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(90, 21)
        Me.cboStatus.TabIndex = 48
        '
        'btnNameSearch
        '
        Me.btnNameSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNameSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNameSearch.Location = New System.Drawing.Point(196, 1)
        Me.btnNameSearch.Name = "btnNameSearch"
        Me.btnNameSearch.Size = New System.Drawing.Size(92, 23)
        Me.btnNameSearch.TabIndex = 47
        Me.btnNameSearch.Text = "Search by name"
        Me.btnNameSearch.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnNameSearch.UseVisualStyleBackColor = True
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.Transparent
        Me.lblTime.Location = New System.Drawing.Point(161, 26)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(44, 17)
        Me.lblTime.TabIndex = 46
        Me.lblTime.Text = "88:88"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(6, 41)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 17)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "Seller"
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.Location = New System.Drawing.Point(378, 3)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Size = New System.Drawing.Size(120, 20)
        Me.txtInvoiceNo.TabIndex = 41
        '
        'chkInvoiceNo
        '
        Me.chkInvoiceNo.AutoSize = True
        Me.chkInvoiceNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInvoiceNo.ForeColor = System.Drawing.Color.White
        Me.chkInvoiceNo.Location = New System.Drawing.Point(291, 3)
        Me.chkInvoiceNo.Name = "chkInvoiceNo"
        Me.chkInvoiceNo.Size = New System.Drawing.Size(93, 21)
        Me.chkInvoiceNo.TabIndex = 40
        Me.chkInvoiceNo.Text = "Invoice No"
        Me.chkInvoiceNo.UseVisualStyleBackColor = True
        '
        'cboSeller
        '
        Me.cboSeller.FormattingEnabled = True
        Me.cboSeller.Location = New System.Drawing.Point(77, 40)
        Me.cboSeller.Name = "cboSeller"
        Me.cboSeller.Size = New System.Drawing.Size(109, 21)
        Me.cboSeller.TabIndex = 39
        '
        'btnLoad
        '
        Me.btnLoad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoad.Location = New System.Drawing.Point(173, 1)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(20, 23)
        Me.btnLoad.TabIndex = 37
        Me.btnLoad.Text = ".."
        Me.btnLoad.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(3, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 17)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Date/Time"
        '
        'cboTransaction
        '
        Me.cboTransaction.FormattingEnabled = True
        Me.cboTransaction.Location = New System.Drawing.Point(84, 2)
        Me.cboTransaction.Name = "cboTransaction"
        Me.cboTransaction.Size = New System.Drawing.Size(86, 21)
        Me.cboTransaction.TabIndex = 29
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(2, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 17)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Transaction"
        '
        'pnlName
        '
        Me.pnlName.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlName.Controls.Add(Me.lstName)
        Me.pnlName.Controls.Add(Me.Label16)
        Me.pnlName.Location = New System.Drawing.Point(766, 8)
        Me.pnlName.Name = "pnlName"
        Me.pnlName.Size = New System.Drawing.Size(300, 142)
        Me.pnlName.TabIndex = 59
        Me.pnlName.Visible = False
        '
        'lstName
        '
        Me.lstName.FormattingEnabled = True
        Me.lstName.Location = New System.Drawing.Point(54, 3)
        Me.lstName.Name = "lstName"
        Me.lstName.Size = New System.Drawing.Size(242, 134)
        Me.lstName.TabIndex = 62
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(3, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 17)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Search"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(319, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(242, 90)
        Me.Panel5.TabIndex = 50
        Me.Panel5.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(3, 57)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(42, 17)
        Me.Label20.TabIndex = 30
        Me.Label20.Text = "Email"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.cboPhone)
        Me.Panel3.Controls.Add(Me.lblSrNo)
        Me.Panel3.Controls.Add(Me.txtAnn)
        Me.Panel3.Controls.Add(Me.txtDOB)
        Me.Panel3.Controls.Add(Me.txtEmail)
        Me.Panel3.Controls.Add(Me.txtAddress)
        Me.Panel3.Controls.Add(Me.btnMemNo)
        Me.Panel3.Controls.Add(Me.txtMemNo)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.btnFindByPhone)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.txtName)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(111, 69)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(584, 80)
        Me.Panel3.TabIndex = 51
        '
        'cboPhone
        '
        Me.cboPhone.FormattingEnabled = True
        Me.cboPhone.Location = New System.Drawing.Point(448, 5)
        Me.cboPhone.Name = "cboPhone"
        Me.cboPhone.Size = New System.Drawing.Size(89, 21)
        Me.cboPhone.TabIndex = 53
        '
        'lblSrNo
        '
        Me.lblSrNo.AutoSize = True
        Me.lblSrNo.BackColor = System.Drawing.Color.Transparent
        Me.lblSrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSrNo.ForeColor = System.Drawing.Color.Transparent
        Me.lblSrNo.Location = New System.Drawing.Point(546, 58)
        Me.lblSrNo.Name = "lblSrNo"
        Me.lblSrNo.Size = New System.Drawing.Size(16, 17)
        Me.lblSrNo.TabIndex = 52
        Me.lblSrNo.Text = "0"
        '
        'txtAnn
        '
        Me.txtAnn.AutoCompleteCustomSource.AddRange(New String() {"alex", "jordan"})
        Me.txtAnn.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtAnn.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtAnn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAnn.Location = New System.Drawing.Point(448, 56)
        Me.txtAnn.Name = "txtAnn"
        Me.txtAnn.Size = New System.Drawing.Size(89, 20)
        Me.txtAnn.TabIndex = 51
        '
        'txtDOB
        '
        Me.txtDOB.AutoCompleteCustomSource.AddRange(New String() {"alex", "jordan"})
        Me.txtDOB.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtDOB.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtDOB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDOB.Location = New System.Drawing.Point(268, 57)
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(59, 20)
        Me.txtDOB.TabIndex = 50
        '
        'txtEmail
        '
        Me.txtEmail.AutoCompleteCustomSource.AddRange(New String() {"alex", "jordan"})
        Me.txtEmail.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtEmail.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmail.Location = New System.Drawing.Point(60, 57)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(203, 20)
        Me.txtEmail.TabIndex = 49
        '
        'txtAddress
        '
        Me.txtAddress.AutoCompleteCustomSource.AddRange(New String() {"alex", "jordan"})
        Me.txtAddress.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtAddress.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtAddress.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress.Location = New System.Drawing.Point(60, 27)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(203, 27)
        Me.txtAddress.TabIndex = 48
        '
        'btnMemNo
        '
        Me.btnMemNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMemNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMemNo.Location = New System.Drawing.Point(543, 30)
        Me.btnMemNo.Name = "btnMemNo"
        Me.btnMemNo.Size = New System.Drawing.Size(36, 24)
        Me.btnMemNo.TabIndex = 47
        Me.btnMemNo.Text = "Find"
        Me.btnMemNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnMemNo.UseVisualStyleBackColor = True
        '
        'txtMemNo
        '
        Me.txtMemNo.AutoCompleteCustomSource.AddRange(New String() {"alex", "jordan"})
        Me.txtMemNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtMemNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtMemNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMemNo.Location = New System.Drawing.Point(448, 32)
        Me.txtMemNo.Name = "txtMemNo"
        Me.txtMemNo.Size = New System.Drawing.Size(89, 20)
        Me.txtMemNo.TabIndex = 46
        Me.txtMemNo.Text = "8888888888"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(380, 33)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 17)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "MemNo"
        '
        'btnFindByPhone
        '
        Me.btnFindByPhone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFindByPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFindByPhone.Location = New System.Drawing.Point(543, 2)
        Me.btnFindByPhone.Name = "btnFindByPhone"
        Me.btnFindByPhone.Size = New System.Drawing.Size(36, 24)
        Me.btnFindByPhone.TabIndex = 44
        Me.btnFindByPhone.Text = "Find"
        Me.btnFindByPhone.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnFindByPhone.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(380, 57)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(69, 15)
        Me.Label25.TabIndex = 36
        Me.Label25.Text = "Anniversary"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(3, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 17)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Address"
        '
        'txtName
        '
        Me.txtName.AutoCompleteCustomSource.AddRange(New String() {"alex", "jordan"})
        Me.txtName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtName.Location = New System.Drawing.Point(60, 4)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(203, 20)
        Me.txtName.TabIndex = 27
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 17)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Name"
        '
        'txtReturn
        '
        Me.txtReturn.Location = New System.Drawing.Point(941, 61)
        Me.txtReturn.Name = "txtReturn"
        Me.txtReturn.Size = New System.Drawing.Size(62, 20)
        Me.txtReturn.TabIndex = 52
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.pnlTaxExclusive)
        Me.Panel6.Controls.Add(Me.txtCouponAmt)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.txtReturn)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.txtCC)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.txtCash)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.txtDiscountPer)
        Me.Panel6.Controls.Add(Me.lblBalance)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.txtPaid)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.lblGrandtotal)
        Me.Panel6.Controls.Add(Me.Label18)
        Me.Panel6.Controls.Add(Me.txtOther)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.lblTotal)
        Me.Panel6.Controls.Add(Me.txtDiscount)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Location = New System.Drawing.Point(8, 483)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1032, 90)
        Me.Panel6.TabIndex = 55
        '
        'pnlTaxExclusive
        '
        Me.pnlTaxExclusive.Controls.Add(Me.txtTax)
        Me.pnlTaxExclusive.Controls.Add(Me.cboTax)
        Me.pnlTaxExclusive.Controls.Add(Me.chkTaxExclusive)
        Me.pnlTaxExclusive.Location = New System.Drawing.Point(168, 3)
        Me.pnlTaxExclusive.Name = "pnlTaxExclusive"
        Me.pnlTaxExclusive.Size = New System.Drawing.Size(117, 82)
        Me.pnlTaxExclusive.TabIndex = 59
        Me.pnlTaxExclusive.Visible = False
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(11, 59)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(94, 20)
        Me.txtTax.TabIndex = 61
        '
        'cboTax
        '
        Me.cboTax.FormattingEnabled = True
        Me.cboTax.Location = New System.Drawing.Point(11, 37)
        Me.cboTax.Name = "cboTax"
        Me.cboTax.Size = New System.Drawing.Size(94, 21)
        Me.cboTax.TabIndex = 60
        '
        'chkTaxExclusive
        '
        Me.chkTaxExclusive.BackColor = System.Drawing.Color.Transparent
        Me.chkTaxExclusive.Checked = True
        Me.chkTaxExclusive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTaxExclusive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkTaxExclusive.Enabled = False
        Me.chkTaxExclusive.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTaxExclusive.ForeColor = System.Drawing.Color.Yellow
        Me.chkTaxExclusive.Location = New System.Drawing.Point(11, 4)
        Me.chkTaxExclusive.Name = "chkTaxExclusive"
        Me.chkTaxExclusive.Size = New System.Drawing.Size(94, 31)
        Me.chkTaxExclusive.TabIndex = 59
        Me.chkTaxExclusive.Text = "Tax Exclusive"
        Me.chkTaxExclusive.UseCompatibleTextRendering = True
        Me.chkTaxExclusive.UseVisualStyleBackColor = False
        '
        'txtCouponAmt
        '
        Me.txtCouponAmt.Location = New System.Drawing.Point(760, 62)
        Me.txtCouponAmt.Name = "txtCouponAmt"
        Me.txtCouponAmt.Size = New System.Drawing.Size(74, 20)
        Me.txtCouponAmt.TabIndex = 56
        Me.txtCouponAmt.Text = "0"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(678, 62)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(85, 17)
        Me.Label27.TabIndex = 55
        Me.Label27.Text = "Coupon Amt"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.cboMRP)
        Me.Panel7.Controls.Add(Me.Label38)
        Me.Panel7.Controls.Add(Me.lblTotalSGST)
        Me.Panel7.Controls.Add(Me.pnlCompany)
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Controls.Add(Me.lblPrevApproval)
        Me.Panel7.Controls.Add(Me.lstSerial)
        Me.Panel7.Controls.Add(Me.pnlReturnSearch)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.lstProduct)
        Me.Panel7.Controls.Add(Me.lblTotalTax)
        Me.Panel7.Controls.Add(Me.chkProduct)
        Me.Panel7.Controls.Add(Me.lblWarnTaxEx)
        Me.Panel7.Controls.Add(Me.pnlTaxInclusive)
        Me.Panel7.Controls.Add(Me.Label32)
        Me.Panel7.Controls.Add(Me.lblPointsGain)
        Me.Panel7.Controls.Add(Me.Label31)
        Me.Panel7.Controls.Add(Me.PictureBox1)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.lblAS)
        Me.Panel7.Controls.Add(Me.lblTotalQty)
        Me.Panel7.Controls.Add(Me.chkReturn)
        Me.Panel7.Controls.Add(Me.txtScan)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.dgvDetails)
        Me.Panel7.Location = New System.Drawing.Point(8, 155)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1103, 322)
        Me.Panel7.TabIndex = 53
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(906, 291)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(93, 17)
        Me.Label38.TabIndex = 113
        Me.Label38.Text = "Total S/IGST:"
        '
        'lblTotalSGST
        '
        Me.lblTotalSGST.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalSGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSGST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTotalSGST.Location = New System.Drawing.Point(1006, 287)
        Me.lblTotalSGST.Name = "lblTotalSGST"
        Me.lblTotalSGST.Size = New System.Drawing.Size(92, 24)
        Me.lblTotalSGST.TabIndex = 112
        Me.lblTotalSGST.Text = "0"
        Me.lblTotalSGST.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlCompany
        '
        Me.pnlCompany.Controls.Add(Me.lblCompanyID)
        Me.pnlCompany.Controls.Add(Me.Label37)
        Me.pnlCompany.Controls.Add(Me.cboCompany)
        Me.pnlCompany.Location = New System.Drawing.Point(902, 0)
        Me.pnlCompany.Name = "pnlCompany"
        Me.pnlCompany.Size = New System.Drawing.Size(200, 30)
        Me.pnlCompany.TabIndex = 111
        '
        'lblCompanyID
        '
        Me.lblCompanyID.BackColor = System.Drawing.Color.Transparent
        Me.lblCompanyID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCompanyID.Location = New System.Drawing.Point(184, 5)
        Me.lblCompanyID.Name = "lblCompanyID"
        Me.lblCompanyID.Size = New System.Drawing.Size(21, 16)
        Me.lblCompanyID.TabIndex = 111
        Me.lblCompanyID.Text = "1"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(4, 5)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(67, 17)
        Me.Label37.TabIndex = 110
        Me.Label37.Text = "Company"
        '
        'cboCompany
        '
        Me.cboCompany.FormattingEnabled = True
        Me.cboCompany.Location = New System.Drawing.Point(76, 4)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.Size = New System.Drawing.Size(106, 21)
        Me.cboCompany.TabIndex = 109
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(522, 6)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(97, 19)
        Me.Label34.TabIndex = 108
        Me.Label34.Text = "Prev Approval"
        '
        'lblPrevApproval
        '
        Me.lblPrevApproval.BackColor = System.Drawing.Color.Transparent
        Me.lblPrevApproval.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrevApproval.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPrevApproval.Location = New System.Drawing.Point(623, 6)
        Me.lblPrevApproval.Name = "lblPrevApproval"
        Me.lblPrevApproval.Size = New System.Drawing.Size(21, 16)
        Me.lblPrevApproval.TabIndex = 107
        Me.lblPrevApproval.Text = "0"
        '
        'lstSerial
        '
        Me.lstSerial.Location = New System.Drawing.Point(599, 28)
        Me.lstSerial.Name = "lstSerial"
        Me.lstSerial.Size = New System.Drawing.Size(251, 235)
        Me.lstSerial.TabIndex = 106
        Me.lstSerial.UseCompatibleStateImageBehavior = False
        Me.lstSerial.Visible = False
        '
        'pnlReturnSearch
        '
        Me.pnlReturnSearch.Controls.Add(Me.Label33)
        Me.pnlReturnSearch.Controls.Add(Me.lblReturnQty)
        Me.pnlReturnSearch.Controls.Add(Me.Label30)
        Me.pnlReturnSearch.Controls.Add(Me.dtpTo)
        Me.pnlReturnSearch.Controls.Add(Me.Label21)
        Me.pnlReturnSearch.Controls.Add(Me.dtpFrom)
        Me.pnlReturnSearch.Location = New System.Drawing.Point(599, 28)
        Me.pnlReturnSearch.Name = "pnlReturnSearch"
        Me.pnlReturnSearch.Size = New System.Drawing.Size(148, 94)
        Me.pnlReturnSearch.TabIndex = 105
        Me.pnlReturnSearch.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(4, 67)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(74, 17)
        Me.Label33.TabIndex = 51
        Me.Label33.Text = "Total Qty :"
        '
        'lblReturnQty
        '
        Me.lblReturnQty.AutoSize = True
        Me.lblReturnQty.BackColor = System.Drawing.Color.Transparent
        Me.lblReturnQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnQty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblReturnQty.Location = New System.Drawing.Point(72, 63)
        Me.lblReturnQty.Name = "lblReturnQty"
        Me.lblReturnQty.Size = New System.Drawing.Size(25, 26)
        Me.lblReturnQty.TabIndex = 50
        Me.lblReturnQty.Text = "0"
        Me.lblReturnQty.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(3, 40)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(25, 17)
        Me.Label30.TabIndex = 48
        Me.Label30.Text = "To"
        '
        'dtpTo
        '
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(53, 40)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(80, 20)
        Me.dtpTo.TabIndex = 47
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(3, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 17)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "From"
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(53, 12)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(80, 20)
        Me.dtpFrom.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(906, 267)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(86, 17)
        Me.Label19.TabIndex = 65
        Me.Label19.Text = "Total CGST:"
        '
        'lstProduct
        '
        Me.lstProduct.Location = New System.Drawing.Point(148, 28)
        Me.lstProduct.Name = "lstProduct"
        Me.lstProduct.Size = New System.Drawing.Size(449, 235)
        Me.lstProduct.TabIndex = 104
        Me.lstProduct.UseCompatibleStateImageBehavior = False
        Me.lstProduct.Visible = False
        '
        'lblTotalTax
        '
        Me.lblTotalTax.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTotalTax.Location = New System.Drawing.Point(1006, 263)
        Me.lblTotalTax.Name = "lblTotalTax"
        Me.lblTotalTax.Size = New System.Drawing.Size(92, 24)
        Me.lblTotalTax.TabIndex = 64
        Me.lblTotalTax.Text = "0"
        Me.lblTotalTax.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkProduct
        '
        Me.chkProduct.AutoSize = True
        Me.chkProduct.ForeColor = System.Drawing.Color.White
        Me.chkProduct.Location = New System.Drawing.Point(371, 9)
        Me.chkProduct.Name = "chkProduct"
        Me.chkProduct.Size = New System.Drawing.Size(141, 17)
        Me.chkProduct.TabIndex = 63
        Me.chkProduct.Text = "Select Product From List"
        Me.chkProduct.UseVisualStyleBackColor = True
        '
        'lblWarnTaxEx
        '
        Me.lblWarnTaxEx.AutoSize = True
        Me.lblWarnTaxEx.BackColor = System.Drawing.Color.Transparent
        Me.lblWarnTaxEx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWarnTaxEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarnTaxEx.ForeColor = System.Drawing.Color.Maroon
        Me.lblWarnTaxEx.Location = New System.Drawing.Point(645, 5)
        Me.lblWarnTaxEx.Name = "lblWarnTaxEx"
        Me.lblWarnTaxEx.Size = New System.Drawing.Size(243, 15)
        Me.lblWarnTaxEx.TabIndex = 61
        Me.lblWarnTaxEx.Text = "(To find excluded rate from tax click F11)"
        Me.lblWarnTaxEx.Visible = False
        '
        'pnlTaxInclusive
        '
        Me.pnlTaxInclusive.Controls.Add(Me.cboTaxInc)
        Me.pnlTaxInclusive.Location = New System.Drawing.Point(488, 71)
        Me.pnlTaxInclusive.Name = "pnlTaxInclusive"
        Me.pnlTaxInclusive.Size = New System.Drawing.Size(117, 28)
        Me.pnlTaxInclusive.TabIndex = 60
        Me.pnlTaxInclusive.Visible = False
        '
        'cboTaxInc
        '
        Me.cboTaxInc.FormattingEnabled = True
        Me.cboTaxInc.Location = New System.Drawing.Point(11, 3)
        Me.cboTaxInc.Name = "cboTaxInc"
        Me.cboTaxInc.Size = New System.Drawing.Size(94, 21)
        Me.cboTaxInc.TabIndex = 60
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(908, 195)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(101, 17)
        Me.Label32.TabIndex = 51
        Me.Label32.Text = "Points Gained:"
        '
        'lblPointsGain
        '
        Me.lblPointsGain.BackColor = System.Drawing.Color.Transparent
        Me.lblPointsGain.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPointsGain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPointsGain.Location = New System.Drawing.Point(1006, 191)
        Me.lblPointsGain.Name = "lblPointsGain"
        Me.lblPointsGain.Size = New System.Drawing.Size(92, 24)
        Me.lblPointsGain.TabIndex = 50
        Me.lblPointsGain.Text = "0"
        Me.lblPointsGain.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(908, 215)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(74, 17)
        Me.Label31.TabIndex = 49
        Me.Label31.Text = "Total Qty :"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(909, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(188, 157)
        Me.PictureBox1.TabIndex = 48
        Me.PictureBox1.TabStop = False
        '
        'pnlBillType
        '
        Me.pnlBillType.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlBillType.Controls.Add(Me.rbAB)
        Me.pnlBillType.Controls.Add(Me.rbApproval)
        Me.pnlBillType.Controls.Add(Me.rbSale)
        Me.pnlBillType.Location = New System.Drawing.Point(8, 69)
        Me.pnlBillType.Name = "pnlBillType"
        Me.pnlBillType.Size = New System.Drawing.Size(94, 80)
        Me.pnlBillType.TabIndex = 56
        '
        'rbAB
        '
        Me.rbAB.AutoSize = True
        Me.rbAB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAB.ForeColor = System.Drawing.Color.White
        Me.rbAB.Location = New System.Drawing.Point(5, 18)
        Me.rbAB.Name = "rbAB"
        Me.rbAB.Size = New System.Drawing.Size(86, 38)
        Me.rbAB.TabIndex = 4
        Me.rbAB.Tag = ""
        Me.rbAB.Text = "Approval " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to Bill"
        Me.rbAB.UseVisualStyleBackColor = True
        '
        'rbApproval
        '
        Me.rbApproval.AutoSize = True
        Me.rbApproval.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbApproval.ForeColor = System.Drawing.Color.White
        Me.rbApproval.Location = New System.Drawing.Point(5, 60)
        Me.rbApproval.Name = "rbApproval"
        Me.rbApproval.Size = New System.Drawing.Size(82, 21)
        Me.rbApproval.TabIndex = 3
        Me.rbApproval.Tag = ""
        Me.rbApproval.Text = "Approval"
        Me.rbApproval.UseVisualStyleBackColor = True
        '
        'rbSale
        '
        Me.rbSale.AutoSize = True
        Me.rbSale.Checked = True
        Me.rbSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSale.ForeColor = System.Drawing.Color.White
        Me.rbSale.Location = New System.Drawing.Point(5, -2)
        Me.rbSale.Name = "rbSale"
        Me.rbSale.Size = New System.Drawing.Size(81, 21)
        Me.rbSale.TabIndex = 2
        Me.rbSale.TabStop = True
        Me.rbSale.Text = "Bill Entry"
        Me.rbSale.UseVisualStyleBackColor = True
        '
        'pnlAlteration
        '
        Me.pnlAlteration.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlAlteration.Controls.Add(Me.lblFilterData)
        Me.pnlAlteration.Controls.Add(Me.lblCriteria)
        Me.pnlAlteration.Controls.Add(Me.lblCAmount)
        Me.pnlAlteration.Controls.Add(Me.lblFixAmount)
        Me.pnlAlteration.Controls.Add(Me.lblCBalance)
        Me.pnlAlteration.Controls.Add(Me.lblFixAmtBal)
        Me.pnlAlteration.Controls.Add(Me.lblCUsed)
        Me.pnlAlteration.Controls.Add(Me.lblFixAmtUsed)
        Me.pnlAlteration.Controls.Add(Me.lblCTo)
        Me.pnlAlteration.Controls.Add(Me.Label29)
        Me.pnlAlteration.Controls.Add(Me.lblCFrom)
        Me.pnlAlteration.Controls.Add(Me.Label28)
        Me.pnlAlteration.Controls.Add(Me.Label13)
        Me.pnlAlteration.Controls.Add(Me.cboType)
        Me.pnlAlteration.Location = New System.Drawing.Point(701, 69)
        Me.pnlAlteration.Name = "pnlAlteration"
        Me.pnlAlteration.Size = New System.Drawing.Size(410, 80)
        Me.pnlAlteration.TabIndex = 57
        '
        'lblFilterData
        '
        Me.lblFilterData.BackColor = System.Drawing.Color.Transparent
        Me.lblFilterData.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilterData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblFilterData.Location = New System.Drawing.Point(174, 52)
        Me.lblFilterData.Name = "lblFilterData"
        Me.lblFilterData.Size = New System.Drawing.Size(208, 23)
        Me.lblFilterData.TabIndex = 58
        Me.lblFilterData.Text = "88/88/8888"
        '
        'lblCriteria
        '
        Me.lblCriteria.BackColor = System.Drawing.Color.Transparent
        Me.lblCriteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCriteria.Location = New System.Drawing.Point(174, 32)
        Me.lblCriteria.Name = "lblCriteria"
        Me.lblCriteria.Size = New System.Drawing.Size(81, 16)
        Me.lblCriteria.TabIndex = 56
        Me.lblCriteria.Text = "Criteria"
        '
        'lblCAmount
        '
        Me.lblCAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblCAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCAmount.Location = New System.Drawing.Point(87, 64)
        Me.lblCAmount.Name = "lblCAmount"
        Me.lblCAmount.Size = New System.Drawing.Size(81, 16)
        Me.lblCAmount.TabIndex = 54
        Me.lblCAmount.Text = "0"
        '
        'lblFixAmount
        '
        Me.lblFixAmount.AutoSize = True
        Me.lblFixAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblFixAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFixAmount.ForeColor = System.Drawing.Color.Transparent
        Me.lblFixAmount.Location = New System.Drawing.Point(8, 64)
        Me.lblFixAmount.Name = "lblFixAmount"
        Me.lblFixAmount.Size = New System.Drawing.Size(56, 17)
        Me.lblFixAmount.TabIndex = 53
        Me.lblFixAmount.Text = "Amount"
        '
        'lblCBalance
        '
        Me.lblCBalance.BackColor = System.Drawing.Color.Transparent
        Me.lblCBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCBalance.Location = New System.Drawing.Point(298, 16)
        Me.lblCBalance.Name = "lblCBalance"
        Me.lblCBalance.Size = New System.Drawing.Size(81, 16)
        Me.lblCBalance.TabIndex = 52
        Me.lblCBalance.Text = "0.00"
        '
        'lblFixAmtBal
        '
        Me.lblFixAmtBal.AutoSize = True
        Me.lblFixAmtBal.BackColor = System.Drawing.Color.Transparent
        Me.lblFixAmtBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFixAmtBal.ForeColor = System.Drawing.Color.Transparent
        Me.lblFixAmtBal.Location = New System.Drawing.Point(219, 16)
        Me.lblFixAmtBal.Name = "lblFixAmtBal"
        Me.lblFixAmtBal.Size = New System.Drawing.Size(59, 17)
        Me.lblFixAmtBal.TabIndex = 51
        Me.lblFixAmtBal.Text = "Balance"
        '
        'lblCUsed
        '
        Me.lblCUsed.BackColor = System.Drawing.Color.Transparent
        Me.lblCUsed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCUsed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCUsed.Location = New System.Drawing.Point(298, 0)
        Me.lblCUsed.Name = "lblCUsed"
        Me.lblCUsed.Size = New System.Drawing.Size(81, 16)
        Me.lblCUsed.TabIndex = 50
        Me.lblCUsed.Text = "0.00"
        '
        'lblFixAmtUsed
        '
        Me.lblFixAmtUsed.AutoSize = True
        Me.lblFixAmtUsed.BackColor = System.Drawing.Color.Transparent
        Me.lblFixAmtUsed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFixAmtUsed.ForeColor = System.Drawing.Color.Transparent
        Me.lblFixAmtUsed.Location = New System.Drawing.Point(219, 0)
        Me.lblFixAmtUsed.Name = "lblFixAmtUsed"
        Me.lblFixAmtUsed.Size = New System.Drawing.Size(41, 17)
        Me.lblFixAmtUsed.TabIndex = 49
        Me.lblFixAmtUsed.Text = "Used"
        '
        'lblCTo
        '
        Me.lblCTo.BackColor = System.Drawing.Color.Transparent
        Me.lblCTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCTo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCTo.Location = New System.Drawing.Point(87, 47)
        Me.lblCTo.Name = "lblCTo"
        Me.lblCTo.Size = New System.Drawing.Size(91, 16)
        Me.lblCTo.TabIndex = 48
        Me.lblCTo.Text = "88/88/8888"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(8, 47)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 17)
        Me.Label29.TabIndex = 47
        Me.Label29.Text = "To"
        '
        'lblCFrom
        '
        Me.lblCFrom.BackColor = System.Drawing.Color.Transparent
        Me.lblCFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCFrom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCFrom.Location = New System.Drawing.Point(87, 29)
        Me.lblCFrom.Name = "lblCFrom"
        Me.lblCFrom.Size = New System.Drawing.Size(91, 16)
        Me.lblCFrom.TabIndex = 46
        Me.lblCFrom.Text = "88/88/8888"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(8, 29)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(75, 17)
        Me.Label28.TabIndex = 45
        Me.Label28.Text = "Valid From"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(8, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 17)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "Coupon"
        '
        'cboType
        '
        Me.cboType.FormattingEnabled = True
        Me.cboType.Location = New System.Drawing.Point(90, 5)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(123, 21)
        Me.cboType.TabIndex = 43
        '
        'pnlAction
        '
        Me.pnlAction.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlAction.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlAction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAction.Controls.Add(Me.btnPrint2)
        Me.pnlAction.Controls.Add(Me.btnSavePrint)
        Me.pnlAction.Controls.Add(Me.cmdExit)
        Me.pnlAction.Controls.Add(Me.cmdDelete)
        Me.pnlAction.Controls.Add(Me.cmdEdit)
        Me.pnlAction.Controls.Add(Me.cmdSave)
        Me.pnlAction.Controls.Add(Me.cmdAdd)
        Me.pnlAction.Controls.Add(Me.cmdPrint)
        Me.pnlAction.Location = New System.Drawing.Point(8, 12)
        Me.pnlAction.Name = "pnlAction"
        Me.pnlAction.Size = New System.Drawing.Size(594, 52)
        Me.pnlAction.TabIndex = 58
        '
        'btnPrint2
        '
        Me.btnPrint2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint2.Location = New System.Drawing.Point(451, 3)
        Me.btnPrint2.Name = "btnPrint2"
        Me.btnPrint2.Size = New System.Drawing.Size(65, 44)
        Me.btnPrint2.TabIndex = 43
        Me.btnPrint2.Text = "&Print2"
        Me.btnPrint2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnPrint2.UseVisualStyleBackColor = True
        '
        'btnSavePrint
        '
        Me.btnSavePrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSavePrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSavePrint.Location = New System.Drawing.Point(377, 3)
        Me.btnSavePrint.Name = "btnSavePrint"
        Me.btnSavePrint.Size = New System.Drawing.Size(65, 44)
        Me.btnSavePrint.TabIndex = 42
        Me.btnSavePrint.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Print"
        Me.btnSavePrint.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnSavePrint.UseCompatibleTextRendering = True
        Me.btnSavePrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Red
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.White
        Me.cmdExit.Location = New System.Drawing.Point(522, 2)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(65, 44)
        Me.cmdExit.TabIndex = 40
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(303, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(65, 44)
        Me.cmdDelete.TabIndex = 39
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.Location = New System.Drawing.Point(81, 3)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(65, 44)
        Me.cmdEdit.TabIndex = 38
        Me.cmdEdit.Text = "&Edit"
        Me.cmdEdit.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(229, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(65, 44)
        Me.cmdSave.TabIndex = 37
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(7, 3)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(65, 44)
        Me.cmdAdd.TabIndex = 36
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(155, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(65, 44)
        Me.cmdPrint.TabIndex = 41
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.TableName = "Table1"
        '
        'ProductMasterTableAdapter1
        '
        Me.ProductMasterTableAdapter1.ClearBeforeFill = True
        '
        'pnlDuplicateTriplicate
        '
        Me.pnlDuplicateTriplicate.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlDuplicateTriplicate.Controls.Add(Me.btnTriplicateCopy)
        Me.pnlDuplicateTriplicate.Controls.Add(Me.btnDuplicateCopy)
        Me.pnlDuplicateTriplicate.Controls.Add(Me.btnOriginalCopy)
        Me.pnlDuplicateTriplicate.Location = New System.Drawing.Point(11, 66)
        Me.pnlDuplicateTriplicate.Name = "pnlDuplicateTriplicate"
        Me.pnlDuplicateTriplicate.Size = New System.Drawing.Size(121, 108)
        Me.pnlDuplicateTriplicate.TabIndex = 105
        Me.pnlDuplicateTriplicate.Visible = False
        '
        'btnTriplicateCopy
        '
        Me.btnTriplicateCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTriplicateCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTriplicateCopy.Location = New System.Drawing.Point(4, 74)
        Me.btnTriplicateCopy.Name = "btnTriplicateCopy"
        Me.btnTriplicateCopy.Size = New System.Drawing.Size(112, 29)
        Me.btnTriplicateCopy.TabIndex = 44
        Me.btnTriplicateCopy.Text = "Triplicate Copy"
        Me.btnTriplicateCopy.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnTriplicateCopy.UseVisualStyleBackColor = True
        '
        'btnDuplicateCopy
        '
        Me.btnDuplicateCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDuplicateCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDuplicateCopy.Location = New System.Drawing.Point(5, 39)
        Me.btnDuplicateCopy.Name = "btnDuplicateCopy"
        Me.btnDuplicateCopy.Size = New System.Drawing.Size(112, 29)
        Me.btnDuplicateCopy.TabIndex = 43
        Me.btnDuplicateCopy.Text = "Duplicate Copy"
        Me.btnDuplicateCopy.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnDuplicateCopy.UseVisualStyleBackColor = True
        '
        'btnOriginalCopy
        '
        Me.btnOriginalCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOriginalCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOriginalCopy.Location = New System.Drawing.Point(5, 4)
        Me.btnOriginalCopy.Name = "btnOriginalCopy"
        Me.btnOriginalCopy.Size = New System.Drawing.Size(112, 29)
        Me.btnOriginalCopy.TabIndex = 42
        Me.btnOriginalCopy.Text = "Original Copy"
        Me.btnOriginalCopy.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnOriginalCopy.UseVisualStyleBackColor = True
        '
        'pnlPayType
        '
        Me.pnlPayType.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlPayType.Controls.Add(Me.Label35)
        Me.pnlPayType.Controls.Add(Me.txtPayCard)
        Me.pnlPayType.Controls.Add(Me.txtPayCash)
        Me.pnlPayType.Controls.Add(Me.cbCard)
        Me.pnlPayType.Controls.Add(Me.cbCash)
        Me.pnlPayType.Controls.Add(Me.Label26)
        Me.pnlPayType.Controls.Add(Me.cboSeller)
        Me.pnlPayType.Location = New System.Drawing.Point(460, 240)
        Me.pnlPayType.Name = "pnlPayType"
        Me.pnlPayType.Size = New System.Drawing.Size(189, 128)
        Me.pnlPayType.TabIndex = 106
        Me.pnlPayType.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(6, 7)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(162, 15)
        Me.Label35.TabIndex = 64
        Me.Label35.Text = "Select Method && press Enter"
        '
        'txtPayCard
        '
        Me.txtPayCard.AutoCompleteCustomSource.AddRange(New String() {"alex", "jordan"})
        Me.txtPayCard.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtPayCard.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtPayCard.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPayCard.Location = New System.Drawing.Point(77, 94)
        Me.txtPayCard.Name = "txtPayCard"
        Me.txtPayCard.Size = New System.Drawing.Size(59, 20)
        Me.txtPayCard.TabIndex = 63
        '
        'txtPayCash
        '
        Me.txtPayCash.AutoCompleteCustomSource.AddRange(New String() {"alex", "jordan"})
        Me.txtPayCash.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtPayCash.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtPayCash.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPayCash.Location = New System.Drawing.Point(77, 68)
        Me.txtPayCash.Name = "txtPayCash"
        Me.txtPayCash.Size = New System.Drawing.Size(59, 20)
        Me.txtPayCash.TabIndex = 62
        '
        'cbCard
        '
        Me.cbCard.AutoSize = True
        Me.cbCard.BackColor = System.Drawing.Color.Transparent
        Me.cbCard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCard.ForeColor = System.Drawing.Color.Yellow
        Me.cbCard.Location = New System.Drawing.Point(9, 96)
        Me.cbCard.Name = "cbCard"
        Me.cbCard.Size = New System.Drawing.Size(54, 21)
        Me.cbCard.TabIndex = 61
        Me.cbCard.Text = "Card"
        Me.cbCard.UseCompatibleTextRendering = True
        Me.cbCard.UseVisualStyleBackColor = False
        '
        'cbCash
        '
        Me.cbCash.AutoSize = True
        Me.cbCash.BackColor = System.Drawing.Color.Transparent
        Me.cbCash.Checked = True
        Me.cbCash.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbCash.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCash.ForeColor = System.Drawing.Color.Yellow
        Me.cbCash.Location = New System.Drawing.Point(9, 68)
        Me.cbCash.Name = "cbCash"
        Me.cbCash.Size = New System.Drawing.Size(56, 21)
        Me.cbCash.TabIndex = 60
        Me.cbCash.Text = "Cash"
        Me.cbCash.UseCompatibleTextRendering = True
        Me.cbCash.UseVisualStyleBackColor = False
        '
        'pnlSaleParticular
        '
        Me.pnlSaleParticular.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlSaleParticular.Controls.Add(Me.btnSalePartDone)
        Me.pnlSaleParticular.Controls.Add(Me.chkSaleParticular)
        Me.pnlSaleParticular.Controls.Add(Me.Label36)
        Me.pnlSaleParticular.Location = New System.Drawing.Point(8, 11)
        Me.pnlSaleParticular.Name = "pnlSaleParticular"
        Me.pnlSaleParticular.Size = New System.Drawing.Size(343, 132)
        Me.pnlSaleParticular.TabIndex = 107
        Me.pnlSaleParticular.Visible = False
        '
        'btnSalePartDone
        '
        Me.btnSalePartDone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalePartDone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalePartDone.Location = New System.Drawing.Point(126, 100)
        Me.btnSalePartDone.Name = "btnSalePartDone"
        Me.btnSalePartDone.Size = New System.Drawing.Size(95, 24)
        Me.btnSalePartDone.TabIndex = 45
        Me.btnSalePartDone.Text = "Done"
        Me.btnSalePartDone.UseVisualStyleBackColor = True
        '
        'chkSaleParticular
        '
        Me.chkSaleParticular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSaleParticular.FormattingEnabled = True
        Me.chkSaleParticular.Items.AddRange(New Object() {"Main Category", "Category", "Brand", "Description", "sSize", "Stylecode", "Shade", "Barcode"})
        Me.chkSaleParticular.Location = New System.Drawing.Point(2, 19)
        Me.chkSaleParticular.MultiColumn = True
        Me.chkSaleParticular.Name = "chkSaleParticular"
        Me.chkSaleParticular.Size = New System.Drawing.Size(338, 79)
        Me.chkSaleParticular.TabIndex = 36
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(1, 1)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(298, 17)
        Me.Label36.TabIndex = 35
        Me.Label36.Text = "Select what you want to display in sale window"
        '
        'dgvDetails
        '
        Me.dgvDetails.AllowUserToAddRows = False
        Me.dgvDetails.AllowUserToDeleteRows = False
        Me.dgvDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SrNo, Me.ProductID, Me.Particulars, Me.Quantity, Me.ShopSale, Me.Free, Me.DiscPer, Me.Discount, Me.Amount, Me.InShop, Me.IMEI, Me.MRP, Me.T, Me.Tax, Me.gSGSTPer, Me.gSGST, Me.EditQty, Me.Status, Me.gReturnDT, Me.gReturnTrans, Me.gReturnName, Me.gReturnAmt, Me.gTaxChangeAfter, Me.gACGST, Me.gASGST, Me.gACGSTPer, Me.gASGSTPer, Me.gASGSTAfter, Me.gACGSTAfter, Me.gCGSTPerAfter, Me.gSGSTPerAfter, Me.gBarcode})
        Me.dgvDetails.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvDetails.Location = New System.Drawing.Point(4, 31)
        Me.dgvDetails.Name = "dgvDetails"
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvDetails.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvDetails.Size = New System.Drawing.Size(899, 286)
        Me.dgvDetails.TabIndex = 27
        '
        'SrNo
        '
        Me.SrNo.HeaderText = "SrNo"
        Me.SrNo.Name = "SrNo"
        Me.SrNo.ReadOnly = True
        Me.SrNo.Width = 25
        '
        'ProductID
        '
        Me.ProductID.HeaderText = "PID"
        Me.ProductID.Name = "ProductID"
        Me.ProductID.ReadOnly = True
        Me.ProductID.Width = 50
        '
        'Particulars
        '
        Me.Particulars.HeaderText = "Particulars"
        Me.Particulars.Name = "Particulars"
        Me.Particulars.ReadOnly = True
        Me.Particulars.Width = 250
        '
        'Quantity
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Quantity.DefaultCellStyle = DataGridViewCellStyle2
        Me.Quantity.HeaderText = "Qty"
        Me.Quantity.Name = "Quantity"
        Me.Quantity.Width = 30
        '
        'ShopSale
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ShopSale.DefaultCellStyle = DataGridViewCellStyle3
        Me.ShopSale.HeaderText = "S.Rate"
        Me.ShopSale.Name = "ShopSale"
        Me.ShopSale.Width = 40
        '
        'Free
        '
        Me.Free.HeaderText = "Free"
        Me.Free.Name = "Free"
        Me.Free.ReadOnly = True
        Me.Free.Width = 50
        '
        'DiscPer
        '
        Me.DiscPer.HeaderText = "Disc%"
        Me.DiscPer.Name = "DiscPer"
        Me.DiscPer.Width = 40
        '
        'Discount
        '
        Me.Discount.HeaderText = "Discount"
        Me.Discount.Name = "Discount"
        Me.Discount.Width = 45
        '
        'Amount
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle4
        Me.Amount.HeaderText = "Amount"
        Me.Amount.Name = "Amount"
        Me.Amount.ReadOnly = True
        Me.Amount.Width = 45
        '
        'InShop
        '
        Me.InShop.HeaderText = "InShop"
        Me.InShop.Name = "InShop"
        Me.InShop.ReadOnly = True
        Me.InShop.Width = 35
        '
        'IMEI
        '
        Me.IMEI.HeaderText = "IMEI"
        Me.IMEI.Name = "IMEI"
        '
        'MRP
        '
        Me.MRP.HeaderText = "MRP"
        Me.MRP.Name = "MRP"
        Me.MRP.Width = 35
        '
        'T
        '
        Me.T.HeaderText = "CGST%"
        Me.T.Name = "T"
        Me.T.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T.Width = 75
        '
        'Tax
        '
        Me.Tax.HeaderText = "CGST"
        Me.Tax.Name = "Tax"
        Me.Tax.ReadOnly = True
        Me.Tax.Width = 35
        '
        'gSGSTPer
        '
        Me.gSGSTPer.HeaderText = "I/SGST%"
        Me.gSGSTPer.Name = "gSGSTPer"
        Me.gSGSTPer.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gSGSTPer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.gSGSTPer.Width = 75
        '
        'gSGST
        '
        Me.gSGST.HeaderText = "I/SGST"
        Me.gSGST.Name = "gSGST"
        Me.gSGST.ReadOnly = True
        Me.gSGST.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gSGST.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.gSGST.Width = 35
        '
        'EditQty
        '
        Me.EditQty.HeaderText = "EditQty"
        Me.EditQty.Name = "EditQty"
        Me.EditQty.ReadOnly = True
        Me.EditQty.Width = 35
        '
        'Status
        '
        Me.Status.HeaderText = "status"
        Me.Status.Items.AddRange(New Object() {"update", "delete"})
        Me.Status.Name = "Status"
        '
        'gReturnDT
        '
        Me.gReturnDT.HeaderText = "ReturnTime"
        Me.gReturnDT.Name = "gReturnDT"
        Me.gReturnDT.ReadOnly = True
        '
        'gReturnTrans
        '
        Me.gReturnTrans.HeaderText = "ReturnTrans"
        Me.gReturnTrans.Name = "gReturnTrans"
        Me.gReturnTrans.ReadOnly = True
        '
        'gReturnName
        '
        Me.gReturnName.HeaderText = "ReturnName"
        Me.gReturnName.Name = "gReturnName"
        Me.gReturnName.ReadOnly = True
        '
        'gReturnAmt
        '
        Me.gReturnAmt.HeaderText = "ReturnAmt"
        Me.gReturnAmt.Name = "gReturnAmt"
        Me.gReturnAmt.ReadOnly = True
        '
        'gTaxChangeAfter
        '
        Me.gTaxChangeAfter.HeaderText = "TaxChangeAfter"
        Me.gTaxChangeAfter.Name = "gTaxChangeAfter"
        Me.gTaxChangeAfter.ReadOnly = True
        Me.gTaxChangeAfter.Visible = False
        '
        'gACGST
        '
        Me.gACGST.HeaderText = "ACGST"
        Me.gACGST.Name = "gACGST"
        Me.gACGST.ReadOnly = True
        Me.gACGST.Visible = False
        '
        'gASGST
        '
        Me.gASGST.HeaderText = "ASGST"
        Me.gASGST.Name = "gASGST"
        Me.gASGST.ReadOnly = True
        Me.gASGST.Visible = False
        '
        'gACGSTPer
        '
        Me.gACGSTPer.HeaderText = "ACGSTPer"
        Me.gACGSTPer.Name = "gACGSTPer"
        Me.gACGSTPer.Visible = False
        '
        'gASGSTPer
        '
        Me.gASGSTPer.HeaderText = "ASGSTPer"
        Me.gASGSTPer.Name = "gASGSTPer"
        Me.gASGSTPer.ReadOnly = True
        Me.gASGSTPer.Visible = False
        '
        'gASGSTAfter
        '
        Me.gASGSTAfter.HeaderText = "ASGSTAfter"
        Me.gASGSTAfter.Name = "gASGSTAfter"
        Me.gASGSTAfter.ReadOnly = True
        Me.gASGSTAfter.Visible = False
        '
        'gACGSTAfter
        '
        Me.gACGSTAfter.HeaderText = "ACGSTAfter"
        Me.gACGSTAfter.Name = "gACGSTAfter"
        Me.gACGSTAfter.ReadOnly = True
        Me.gACGSTAfter.Visible = False
        '
        'gCGSTPerAfter
        '
        Me.gCGSTPerAfter.HeaderText = "CGSTPerAfter"
        Me.gCGSTPerAfter.Name = "gCGSTPerAfter"
        Me.gCGSTPerAfter.ReadOnly = True
        Me.gCGSTPerAfter.Visible = False
        '
        'gSGSTPerAfter
        '
        Me.gSGSTPerAfter.HeaderText = "SGSTPerAfter"
        Me.gSGSTPerAfter.Name = "gSGSTPerAfter"
        Me.gSGSTPerAfter.ReadOnly = True
        Me.gSGSTPerAfter.Visible = False
        '
        'gBarcode
        '
        Me.gBarcode.HeaderText = "Barcode"
        Me.gBarcode.Name = "gBarcode"
        Me.gBarcode.ReadOnly = True
        '
        'frmSale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1120, 580)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlSaleParticular)
        Me.Controls.Add(Me.pnlPayType)
        Me.Controls.Add(Me.pnlDuplicateTriplicate)
        Me.Controls.Add(Me.pnlAction)
        Me.Controls.Add(Me.pnlAlteration)
        Me.Controls.Add(Me.pnlBillType)
        Me.Controls.Add(Me.pnlTransaction)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.pnlName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmSale"
        Me.Text = "Sale"
        Me.TopMost = True
        Me.pnlTransaction.ResumeLayout(False)
        Me.pnlTransaction.PerformLayout()
        Me.pnlName.ResumeLayout(False)
        Me.pnlName.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.pnlTaxExclusive.ResumeLayout(False)
        Me.pnlTaxExclusive.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlCompany.ResumeLayout(False)
        Me.pnlCompany.PerformLayout()
        Me.pnlReturnSearch.ResumeLayout(False)
        Me.pnlReturnSearch.PerformLayout()
        Me.pnlTaxInclusive.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBillType.ResumeLayout(False)
        Me.pnlBillType.PerformLayout()
        Me.pnlAlteration.ResumeLayout(False)
        Me.pnlAlteration.PerformLayout()
        Me.pnlAction.ResumeLayout(False)
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplicateTriplicate.ResumeLayout(False)
        Me.pnlPayType.ResumeLayout(False)
        Me.pnlPayType.PerformLayout()
        Me.pnlSaleParticular.ResumeLayout(False)
        Me.pnlSaleParticular.PerformLayout()
        CType(Me.dgvDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
