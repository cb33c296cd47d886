Partial Class frmPurchaseSize
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlEdit = New System.Windows.Forms.Panel()
        Me.lblSrNo = New System.Windows.Forms.Label()
        Me.lblProductID = New System.Windows.Forms.Label()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblEQty = New System.Windows.Forms.Label()
        Me.txtEQty = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblERate = New System.Windows.Forms.Label()
        Me.txtERate = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblEMRP = New System.Windows.Forms.Label()
        Me.txtEMRP = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblEShopSalePer = New System.Windows.Forms.Label()
        Me.txtEShopSalePer = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblEShopSale = New System.Windows.Forms.Label()
        Me.txtEShopSale = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblEAmount = New System.Windows.Forms.Label()
        Me.lblUAmt = New System.Windows.Forms.Label()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.pnlImport = New System.Windows.Forms.Panel()
        Me.btnManual = New System.Windows.Forms.Button()
        Me.btnAuto = New System.Windows.Forms.Button()
        Me.pnlSize = New System.Windows.Forms.Panel()
        Me.pnlMultiSize = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtDesignNo = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtShade = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cboFromSize = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cboToSize = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtMultiQty = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtFCP = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtICP = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtFMRP = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtIMRP = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtFShopSale = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtIShopSale = New System.Windows.Forms.TextBox()
        Me.btnAddMultiSize = New System.Windows.Forms.Button()
        Me.btnMultiCancel = New System.Windows.Forms.Button()
        Me.dgvSize = New System.Windows.Forms.DataGridView()
        Me.SizeSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesignNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Shade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdSavePart = New System.Windows.Forms.Button()
        Me.btnMultiSize = New System.Windows.Forms.Button()
        Me.btnBarcode = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblTQty = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblTAmt = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lblSaleAmt = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lblMarkUp = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboName = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.btnAZ = New System.Windows.Forms.Button()
        Me.btnZA = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.btnDateAsc = New System.Windows.Forms.Button()
        Me.btnDateDesc = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtOther = New System.Windows.Forms.TextBox()
        Me.cboMVAT = New System.Windows.Forms.ComboBox()
        Me.lblMVAT = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblGRAmt = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblGrandtotal = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPaid = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.lblTotalQty = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cboMain = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cboBrand = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboDescription = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtShopSalePer = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtShortName = New System.Windows.Forms.TextBox()
        Me.cmdAddPart = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cboPONo = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtPODate = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboTransaction = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboBillNo = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCreditDay = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dtpDueDate = New System.Windows.Forms.DateTimePicker()
        Me.dgvDetails = New System.Windows.Forms.DataGridView()
        Me.SrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Particulars = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShopSalePer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShopSale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bwDetails = New System.ComponentModel.BackgroundWorker()
        Me.ofdOpen = New System.Windows.Forms.OpenFileDialog()
        Me.pnlEdit.SuspendLayout()
        Me.pnlImport.SuspendLayout()
        Me.pnlSize.SuspendLayout()
        Me.pnlMultiSize.SuspendLayout()
        CType(Me.dgvSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlEdit
        '
        Me.pnlEdit.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlEdit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEdit.Controls.Add(Me.lblSrNo)
        Me.pnlEdit.Controls.Add(Me.lblProductID)
        Me.pnlEdit.Controls.Add(Me.lblProduct)
        Me.pnlEdit.Controls.Add(Me.Label28)
        Me.pnlEdit.Controls.Add(Me.Label29)
        Me.pnlEdit.Controls.Add(Me.Label19)
        Me.pnlEdit.Controls.Add(Me.lblEQty)
        Me.pnlEdit.Controls.Add(Me.txtEQty)
        Me.pnlEdit.Controls.Add(Me.Label13)
        Me.pnlEdit.Controls.Add(Me.lblERate)
        Me.pnlEdit.Controls.Add(Me.txtERate)
        Me.pnlEdit.Controls.Add(Me.Label32)
        Me.pnlEdit.Controls.Add(Me.lblEMRP)
        Me.pnlEdit.Controls.Add(Me.txtEMRP)
        Me.pnlEdit.Controls.Add(Me.Label30)
        Me.pnlEdit.Controls.Add(Me.lblEShopSalePer)
        Me.pnlEdit.Controls.Add(Me.txtEShopSalePer)
        Me.pnlEdit.Controls.Add(Me.Label33)
        Me.pnlEdit.Controls.Add(Me.lblEShopSale)
        Me.pnlEdit.Controls.Add(Me.txtEShopSale)
        Me.pnlEdit.Controls.Add(Me.Label22)
        Me.pnlEdit.Controls.Add(Me.lblEAmount)
        Me.pnlEdit.Controls.Add(Me.lblUAmt)
        Me.pnlEdit.Controls.Add(Me.btnUpdate)
        Me.pnlEdit.Controls.Add(Me.btnCancel)
        Me.pnlEdit.Location = New System.Drawing.Point(260, 110)
        Me.pnlEdit.Name = "pnlEdit"
        Me.pnlEdit.Size = New System.Drawing.Size(390, 225)
        Me.pnlEdit.TabIndex = 9
        Me.pnlEdit.Visible = False
        '
        'lblSrNo
        '
        Me.lblSrNo.AutoSize = True
        Me.lblSrNo.BackColor = System.Drawing.Color.Transparent
        Me.lblSrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSrNo.ForeColor = System.Drawing.Color.Maroon
        Me.lblSrNo.Location = New System.Drawing.Point(6, 6)
        Me.lblSrNo.Name = "lblSrNo"
        Me.lblSrNo.Size = New System.Drawing.Size(13, 17)
        Me.lblSrNo.TabIndex = 0
        Me.lblSrNo.Text = "0"
        '
        'lblProductID
        '
        Me.lblProductID.AutoSize = True
        Me.lblProductID.BackColor = System.Drawing.Color.Transparent
        Me.lblProductID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductID.ForeColor = System.Drawing.Color.Maroon
        Me.lblProductID.Location = New System.Drawing.Point(60, 6)
        Me.lblProductID.Name = "lblProductID"
        Me.lblProductID.Size = New System.Drawing.Size(13, 17)
        Me.lblProductID.TabIndex = 1
        Me.lblProductID.Text = "0"
        '
        'lblProduct
        '
        Me.lblProduct.BackColor = System.Drawing.Color.Transparent
        Me.lblProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.ForeColor = System.Drawing.Color.White
        Me.lblProduct.Location = New System.Drawing.Point(6, 27)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(370, 17)
        Me.lblProduct.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(110, 50)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 15)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Old"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(200, 50)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 15)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "New"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(6, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(25, 15)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Qty"
        '
        'lblEQty
        '
        Me.lblEQty.AutoSize = True
        Me.lblEQty.BackColor = System.Drawing.Color.Transparent
        Me.lblEQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEQty.ForeColor = System.Drawing.Color.White
        Me.lblEQty.Location = New System.Drawing.Point(110, 72)
        Me.lblEQty.Name = "lblEQty"
        Me.lblEQty.Size = New System.Drawing.Size(12, 15)
        Me.lblEQty.TabIndex = 6
        Me.lblEQty.Text = "0"
        '
        'txtEQty
        '
        Me.txtEQty.Location = New System.Drawing.Point(200, 70)
        Me.txtEQty.Name = "txtEQty"
        Me.txtEQty.Size = New System.Drawing.Size(80, 20)
        Me.txtEQty.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(6, 97)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 15)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Rate"
        '
        'lblERate
        '
        Me.lblERate.AutoSize = True
        Me.lblERate.BackColor = System.Drawing.Color.Transparent
        Me.lblERate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERate.ForeColor = System.Drawing.Color.White
        Me.lblERate.Location = New System.Drawing.Point(110, 97)
        Me.lblERate.Name = "lblERate"
        Me.lblERate.Size = New System.Drawing.Size(12, 15)
        Me.lblERate.TabIndex = 9
        Me.lblERate.Text = "0"
        '
        'txtERate
        '
        Me.txtERate.Location = New System.Drawing.Point(200, 95)
        Me.txtERate.Name = "txtERate"
        Me.txtERate.Size = New System.Drawing.Size(80, 20)
        Me.txtERate.TabIndex = 10
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(6, 122)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(44, 15)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "M.R.P."
        '
        'lblEMRP
        '
        Me.lblEMRP.AutoSize = True
        Me.lblEMRP.BackColor = System.Drawing.Color.Transparent
        Me.lblEMRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMRP.ForeColor = System.Drawing.Color.White
        Me.lblEMRP.Location = New System.Drawing.Point(110, 122)
        Me.lblEMRP.Name = "lblEMRP"
        Me.lblEMRP.Size = New System.Drawing.Size(12, 15)
        Me.lblEMRP.TabIndex = 12
        Me.lblEMRP.Text = "0"
        '
        'txtEMRP
        '
        Me.txtEMRP.Location = New System.Drawing.Point(200, 120)
        Me.txtEMRP.Name = "txtEMRP"
        Me.txtEMRP.Size = New System.Drawing.Size(80, 20)
        Me.txtEMRP.TabIndex = 13
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(6, 147)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(70, 15)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "ShopSale %"
        '
        'lblEShopSalePer
        '
        Me.lblEShopSalePer.AutoSize = True
        Me.lblEShopSalePer.BackColor = System.Drawing.Color.Transparent
        Me.lblEShopSalePer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEShopSalePer.ForeColor = System.Drawing.Color.White
        Me.lblEShopSalePer.Location = New System.Drawing.Point(110, 147)
        Me.lblEShopSalePer.Name = "lblEShopSalePer"
        Me.lblEShopSalePer.Size = New System.Drawing.Size(12, 15)
        Me.lblEShopSalePer.TabIndex = 15
        Me.lblEShopSalePer.Text = "0"
        '
        'txtEShopSalePer
        '
        Me.txtEShopSalePer.Location = New System.Drawing.Point(200, 145)
        Me.txtEShopSalePer.Name = "txtEShopSalePer"
        Me.txtEShopSalePer.Size = New System.Drawing.Size(80, 20)
        Me.txtEShopSalePer.TabIndex = 16
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(6, 172)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(57, 15)
        Me.Label33.TabIndex = 17
        Me.Label33.Text = "ShopSale"
        '
        'lblEShopSale
        '
        Me.lblEShopSale.AutoSize = True
        Me.lblEShopSale.BackColor = System.Drawing.Color.Transparent
        Me.lblEShopSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEShopSale.ForeColor = System.Drawing.Color.White
        Me.lblEShopSale.Location = New System.Drawing.Point(110, 172)
        Me.lblEShopSale.Name = "lblEShopSale"
        Me.lblEShopSale.Size = New System.Drawing.Size(12, 15)
        Me.lblEShopSale.TabIndex = 18
        Me.lblEShopSale.Text = "0"
        '
        'txtEShopSale
        '
        Me.txtEShopSale.Location = New System.Drawing.Point(200, 170)
        Me.txtEShopSale.Name = "txtEShopSale"
        Me.txtEShopSale.Size = New System.Drawing.Size(80, 20)
        Me.txtEShopSale.TabIndex = 19
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(6, 197)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 15)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "Amount"
        '
        'lblEAmount
        '
        Me.lblEAmount.AutoSize = True
        Me.lblEAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblEAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEAmount.ForeColor = System.Drawing.Color.White
        Me.lblEAmount.Location = New System.Drawing.Point(110, 197)
        Me.lblEAmount.Name = "lblEAmount"
        Me.lblEAmount.Size = New System.Drawing.Size(12, 15)
        Me.lblEAmount.TabIndex = 21
        Me.lblEAmount.Text = "0"
        '
        'lblUAmt
        '
        Me.lblUAmt.AutoSize = True
        Me.lblUAmt.BackColor = System.Drawing.Color.Transparent
        Me.lblUAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUAmt.ForeColor = System.Drawing.Color.White
        Me.lblUAmt.Location = New System.Drawing.Point(200, 197)
        Me.lblUAmt.Name = "lblUAmt"
        Me.lblUAmt.Size = New System.Drawing.Size(12, 15)
        Me.lblUAmt.TabIndex = 22
        Me.lblUAmt.Text = "0"
        '
        'btnUpdate
        '
        Me.btnUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(300, 68)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 43)
        Me.btnUpdate.TabIndex = 23
        Me.btnUpdate.Text = "&Update"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(300, 118)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 43)
        Me.btnCancel.TabIndex = 24
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'pnlImport
        '
        Me.pnlImport.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlImport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlImport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlImport.Controls.Add(Me.btnManual)
        Me.pnlImport.Controls.Add(Me.btnAuto)
        Me.pnlImport.Location = New System.Drawing.Point(316, 416)
        Me.pnlImport.Name = "pnlImport"
        Me.pnlImport.Size = New System.Drawing.Size(90, 90)
        Me.pnlImport.TabIndex = 10
        Me.pnlImport.Visible = False
        '
        'btnManual
        '
        Me.btnManual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnManual.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnManual.Location = New System.Drawing.Point(7, 4)
        Me.btnManual.Name = "btnManual"
        Me.btnManual.Size = New System.Drawing.Size(75, 38)
        Me.btnManual.TabIndex = 0
        Me.btnManual.Text = "&Manual"
        Me.btnManual.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnManual.UseVisualStyleBackColor = True
        '
        'btnAuto
        '
        Me.btnAuto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAuto.Location = New System.Drawing.Point(7, 48)
        Me.btnAuto.Name = "btnAuto"
        Me.btnAuto.Size = New System.Drawing.Size(75, 37)
        Me.btnAuto.TabIndex = 1
        Me.btnAuto.Text = "Au&to"
        Me.btnAuto.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnAuto.UseVisualStyleBackColor = True
        '
        'pnlSize
        '
        Me.pnlSize.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlSize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSize.Controls.Add(Me.pnlMultiSize)
        Me.pnlSize.Controls.Add(Me.dgvSize)
        Me.pnlSize.Controls.Add(Me.cmdSavePart)
        Me.pnlSize.Controls.Add(Me.btnMultiSize)
        Me.pnlSize.Controls.Add(Me.btnBarcode)
        Me.pnlSize.Controls.Add(Me.cmdClose)
        Me.pnlSize.Controls.Add(Me.Label31)
        Me.pnlSize.Controls.Add(Me.lblTQty)
        Me.pnlSize.Controls.Add(Me.Label45)
        Me.pnlSize.Controls.Add(Me.lblTAmt)
        Me.pnlSize.Controls.Add(Me.Label46)
        Me.pnlSize.Controls.Add(Me.lblSaleAmt)
        Me.pnlSize.Controls.Add(Me.Label48)
        Me.pnlSize.Controls.Add(Me.lblMarkUp)
        Me.pnlSize.Location = New System.Drawing.Point(10, 97)
        Me.pnlSize.Name = "pnlSize"
        Me.pnlSize.Size = New System.Drawing.Size(902, 250)
        Me.pnlSize.TabIndex = 4
        Me.pnlSize.Visible = False
        '
        'dgvSize
        '
        Me.dgvSize.AllowUserToAddRows = False
        Me.dgvSize.AllowUserToDeleteRows = False
        Me.dgvSize.BackgroundColor = System.Drawing.Color.White
        Me.dgvSize.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSize.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SizeSrNo, Me.DesignNo, Me.Shade})
        Me.dgvSize.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvSize.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgvSize.Location = New System.Drawing.Point(3, 3)
        Me.dgvSize.Name = "dgvSize"
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvSize.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSize.Size = New System.Drawing.Size(815, 210)
        Me.dgvSize.TabIndex = 0
        '
        'cmdSavePart
        '
        Me.cmdSavePart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSavePart.Enabled = False
        Me.cmdSavePart.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSavePart.Location = New System.Drawing.Point(824, 3)
        Me.cmdSavePart.Name = "cmdSavePart"
        Me.cmdSavePart.Size = New System.Drawing.Size(72, 43)
        Me.cmdSavePart.TabIndex = 1
        Me.cmdSavePart.Text = "&Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Items"
        Me.cmdSavePart.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdSavePart.UseVisualStyleBackColor = True
        '
        'btnMultiSize
        '
        Me.btnMultiSize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMultiSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMultiSize.Location = New System.Drawing.Point(824, 52)
        Me.btnMultiSize.Name = "btnMultiSize"
        Me.btnMultiSize.Size = New System.Drawing.Size(72, 43)
        Me.btnMultiSize.TabIndex = 2
        Me.btnMultiSize.Text = "M&ulti" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Size"
        Me.btnMultiSize.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnMultiSize.UseVisualStyleBackColor = True
        '
        'btnBarcode
        '
        Me.btnBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBarcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBarcode.Location = New System.Drawing.Point(824, 101)
        Me.btnBarcode.Name = "btnBarcode"
        Me.btnBarcode.Size = New System.Drawing.Size(72, 43)
        Me.btnBarcode.TabIndex = 3
        Me.btnBarcode.Text = "&Barcode"
        Me.btnBarcode.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnBarcode.UseVisualStyleBackColor = True
        Me.btnBarcode.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(824, 170)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(72, 43)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.Text = "C&lose"
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(6, 222)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 15)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "Total Qty"
        '
        'lblTQty
        '
        Me.lblTQty.AutoSize = True
        Me.lblTQty.BackColor = System.Drawing.Color.Transparent
        Me.lblTQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTQty.ForeColor = System.Drawing.Color.Maroon
        Me.lblTQty.Location = New System.Drawing.Point(70, 220)
        Me.lblTQty.Name = "lblTQty"
        Me.lblTQty.Size = New System.Drawing.Size(13, 17)
        Me.lblTQty.TabIndex = 6
        Me.lblTQty.Text = "0"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(180, 222)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(44, 15)
        Me.Label45.TabIndex = 7
        Me.Label45.Text = "Amount"
        '
        'lblTAmt
        '
        Me.lblTAmt.AutoSize = True
        Me.lblTAmt.BackColor = System.Drawing.Color.Transparent
        Me.lblTAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTAmt.ForeColor = System.Drawing.Color.Maroon
        Me.lblTAmt.Location = New System.Drawing.Point(240, 220)
        Me.lblTAmt.Name = "lblTAmt"
        Me.lblTAmt.Size = New System.Drawing.Size(13, 17)
        Me.lblTAmt.TabIndex = 8
        Me.lblTAmt.Text = "0"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(370, 222)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(77, 15)
        Me.Label46.TabIndex = 9
        Me.Label46.Text = "Sale Amount"
        '
        'lblSaleAmt
        '
        Me.lblSaleAmt.AutoSize = True
        Me.lblSaleAmt.BackColor = System.Drawing.Color.Transparent
        Me.lblSaleAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaleAmt.ForeColor = System.Drawing.Color.Maroon
        Me.lblSaleAmt.Location = New System.Drawing.Point(450, 220)
        Me.lblSaleAmt.Name = "lblSaleAmt"
        Me.lblSaleAmt.Size = New System.Drawing.Size(13, 17)
        Me.lblSaleAmt.TabIndex = 10
        Me.lblSaleAmt.Text = "0"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(580, 222)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(64, 15)
        Me.Label48.TabIndex = 11
        Me.Label48.Text = "Mark Up %"
        '
        'lblMarkUp
        '
        Me.lblMarkUp.AutoSize = True
        Me.lblMarkUp.BackColor = System.Drawing.Color.Transparent
        Me.lblMarkUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarkUp.ForeColor = System.Drawing.Color.Maroon
        Me.lblMarkUp.Location = New System.Drawing.Point(650, 220)
        Me.lblMarkUp.Name = "lblMarkUp"
        Me.lblMarkUp.Size = New System.Drawing.Size(13, 17)
        Me.lblMarkUp.TabIndex = 12
        Me.lblMarkUp.Text = "0"
        '
        'pnlMultiSize
        '
        Me.pnlMultiSize.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlMultiSize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlMultiSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMultiSize.Controls.Add(Me.Label35)
        Me.pnlMultiSize.Controls.Add(Me.txtDesignNo)
        Me.pnlMultiSize.Controls.Add(Me.Label36)
        Me.pnlMultiSize.Controls.Add(Me.txtShade)
        Me.pnlMultiSize.Controls.Add(Me.Label27)
        Me.pnlMultiSize.Controls.Add(Me.cboFromSize)
        Me.pnlMultiSize.Controls.Add(Me.Label34)
        Me.pnlMultiSize.Controls.Add(Me.cboToSize)
        Me.pnlMultiSize.Controls.Add(Me.Label43)
        Me.pnlMultiSize.Controls.Add(Me.txtMultiQty)
        Me.pnlMultiSize.Controls.Add(Me.Label37)
        Me.pnlMultiSize.Controls.Add(Me.txtFCP)
        Me.pnlMultiSize.Controls.Add(Me.Label38)
        Me.pnlMultiSize.Controls.Add(Me.txtICP)
        Me.pnlMultiSize.Controls.Add(Me.Label40)
        Me.pnlMultiSize.Controls.Add(Me.txtFMRP)
        Me.pnlMultiSize.Controls.Add(Me.Label39)
        Me.pnlMultiSize.Controls.Add(Me.txtIMRP)
        Me.pnlMultiSize.Controls.Add(Me.Label42)
        Me.pnlMultiSize.Controls.Add(Me.txtFShopSale)
        Me.pnlMultiSize.Controls.Add(Me.Label41)
        Me.pnlMultiSize.Controls.Add(Me.txtIShopSale)
        Me.pnlMultiSize.Controls.Add(Me.btnAddMultiSize)
        Me.pnlMultiSize.Controls.Add(Me.btnMultiCancel)
        Me.pnlMultiSize.Location = New System.Drawing.Point(150, 20)
        Me.pnlMultiSize.Name = "pnlMultiSize"
        Me.pnlMultiSize.Size = New System.Drawing.Size(440, 165)
        Me.pnlMultiSize.TabIndex = 13
        Me.pnlMultiSize.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(6, 8)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(64, 15)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Design No"
        '
        'txtDesignNo
        '
        Me.txtDesignNo.Location = New System.Drawing.Point(80, 6)
        Me.txtDesignNo.Name = "txtDesignNo"
        Me.txtDesignNo.Size = New System.Drawing.Size(100, 20)
        Me.txtDesignNo.TabIndex = 1
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(200, 8)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(38, 15)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "Shade"
        '
        'txtShade
        '
        Me.txtShade.Location = New System.Drawing.Point(260, 6)
        Me.txtShade.Name = "txtShade"
        Me.txtShade.Size = New System.Drawing.Size(100, 20)
        Me.txtShade.TabIndex = 3
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(6, 33)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(64, 15)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "From Size"
        '
        'cboFromSize
        '
        Me.cboFromSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromSize.FormattingEnabled = True
        Me.cboFromSize.Location = New System.Drawing.Point(80, 31)
        Me.cboFromSize.Name = "cboFromSize"
        Me.cboFromSize.Size = New System.Drawing.Size(100, 21)
        Me.cboFromSize.TabIndex = 5
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(200, 33)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(51, 15)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "To Size"
        '
        'cboToSize
        '
        Me.cboToSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToSize.FormattingEnabled = True
        Me.cboToSize.Location = New System.Drawing.Point(260, 31)
        Me.cboToSize.Name = "cboToSize"
        Me.cboToSize.Size = New System.Drawing.Size(100, 21)
        Me.cboToSize.TabIndex = 7
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(6, 58)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(25, 15)
        Me.Label43.TabIndex = 8
        Me.Label43.Text = "Qty"
        '
        'txtMultiQty
        '
        Me.txtMultiQty.Location = New System.Drawing.Point(80, 56)
        Me.txtMultiQty.Name = "txtMultiQty"
        Me.txtMultiQty.Size = New System.Drawing.Size(100, 20)
        Me.txtMultiQty.TabIndex = 9
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(6, 83)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(31, 15)
        Me.Label37.TabIndex = 10
        Me.Label37.Text = "C.P."
        '
        'txtFCP
        '
        Me.txtFCP.Location = New System.Drawing.Point(80, 81)
        Me.txtFCP.Name = "txtFCP"
        Me.txtFCP.Size = New System.Drawing.Size(100, 20)
        Me.txtFCP.TabIndex = 11
        Me.txtFCP.Text = "0"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(200, 83)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(31, 15)
        Me.Label38.TabIndex = 12
        Me.Label38.Text = "Step"
        '
        'txtICP
        '
        Me.txtICP.Location = New System.Drawing.Point(260, 81)
        Me.txtICP.Name = "txtICP"
        Me.txtICP.Size = New System.Drawing.Size(100, 20)
        Me.txtICP.TabIndex = 13
        Me.txtICP.Text = "0"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(6, 108)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(44, 15)
        Me.Label40.TabIndex = 14
        Me.Label40.Text = "M.R.P."
        '
        'txtFMRP
        '
        Me.txtFMRP.Location = New System.Drawing.Point(80, 106)
        Me.txtFMRP.Name = "txtFMRP"
        Me.txtFMRP.Size = New System.Drawing.Size(100, 20)
        Me.txtFMRP.TabIndex = 15
        Me.txtFMRP.Text = "0"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(200, 108)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(31, 15)
        Me.Label39.TabIndex = 16
        Me.Label39.Text = "Step"
        '
        'txtIMRP
        '
        Me.txtIMRP.Location = New System.Drawing.Point(260, 106)
        Me.txtIMRP.Name = "txtIMRP"
        Me.txtIMRP.Size = New System.Drawing.Size(100, 20)
        Me.txtIMRP.TabIndex = 17
        Me.txtIMRP.Text = "0"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(6, 133)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(57, 15)
        Me.Label42.TabIndex = 18
        Me.Label42.Text = "ShopSale"
        '
        'txtFShopSale
        '
        Me.txtFShopSale.Location = New System.Drawing.Point(80, 131)
        Me.txtFShopSale.Name = "txtFShopSale"
        Me.txtFShopSale.Size = New System.Drawing.Size(100, 20)
        Me.txtFShopSale.TabIndex = 19
        Me.txtFShopSale.Text = "0"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(200, 133)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(31, 15)
        Me.Label41.TabIndex = 20
        Me.Label41.Text = "Step"
        '
        'txtIShopSale
        '
        Me.txtIShopSale.Location = New System.Drawing.Point(260, 131)
        Me.txtIShopSale.Name = "txtIShopSale"
        Me.txtIShopSale.Size = New System.Drawing.Size(100, 20)
        Me.txtIShopSale.TabIndex = 21
        Me.txtIShopSale.Text = "0"
        '
        'btnAddMultiSize
        '
        Me.btnAddMultiSize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddMultiSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddMultiSize.Location = New System.Drawing.Point(370, 6)
        Me.btnAddMultiSize.Name = "btnAddMultiSize"
        Me.btnAddMultiSize.Size = New System.Drawing.Size(60, 43)
        Me.btnAddMultiSize.TabIndex = 22
        Me.btnAddMultiSize.Text = "&Add"
        Me.btnAddMultiSize.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnAddMultiSize.UseVisualStyleBackColor = True
        '
        'btnMultiCancel
        '
        Me.btnMultiCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMultiCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMultiCancel.Location = New System.Drawing.Point(370, 56)
        Me.btnMultiCancel.Name = "btnMultiCancel"
        Me.btnMultiCancel.Size = New System.Drawing.Size(60, 43)
        Me.btnMultiCancel.TabIndex = 23
        Me.btnMultiCancel.Text = "&Cancel"
        Me.btnMultiCancel.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnMultiCancel.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.cboName)
        Me.Panel7.Controls.Add(Me.Label47)
        Me.Panel7.Controls.Add(Me.btnAZ)
        Me.Panel7.Controls.Add(Me.btnZA)
        Me.Panel7.Controls.Add(Me.Label49)
        Me.Panel7.Controls.Add(Me.Label44)
        Me.Panel7.Controls.Add(Me.btnDateAsc)
        Me.Panel7.Controls.Add(Me.btnDateDesc)
        Me.Panel7.Location = New System.Drawing.Point(918, 11)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(212, 80)
        Me.Panel7.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(3, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 15)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Supplier"
        '
        'cboName
        '
        Me.cboName.FormattingEnabled = True
        Me.cboName.Location = New System.Drawing.Point(3, 24)
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(204, 21)
        Me.cboName.TabIndex = 1
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Maroon
        Me.Label47.Location = New System.Drawing.Point(3, 56)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(11, 15)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "A"
        '
        'btnAZ
        '
        Me.btnAZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAZ.Location = New System.Drawing.Point(16, 52)
        Me.btnAZ.Name = "btnAZ"
        Me.btnAZ.Size = New System.Drawing.Size(24, 21)
        Me.btnAZ.TabIndex = 3
        Me.btnAZ.Text = "<"
        Me.btnAZ.UseVisualStyleBackColor = True
        '
        'btnZA
        '
        Me.btnZA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZA.Location = New System.Drawing.Point(42, 52)
        Me.btnZA.Name = "btnZA"
        Me.btnZA.Size = New System.Drawing.Size(24, 21)
        Me.btnZA.TabIndex = 4
        Me.btnZA.Text = ">"
        Me.btnZA.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Maroon
        Me.Label49.Location = New System.Drawing.Point(68, 56)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(11, 15)
        Me.Label49.TabIndex = 5
        Me.Label49.Text = "Z"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Maroon
        Me.Label44.Location = New System.Drawing.Point(104, 56)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(29, 15)
        Me.Label44.TabIndex = 6
        Me.Label44.Text = "Date"
        '
        'btnDateAsc
        '
        Me.btnDateAsc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDateAsc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDateAsc.Location = New System.Drawing.Point(139, 52)
        Me.btnDateAsc.Name = "btnDateAsc"
        Me.btnDateAsc.Size = New System.Drawing.Size(24, 21)
        Me.btnDateAsc.TabIndex = 7
        Me.btnDateAsc.Text = "<"
        Me.btnDateAsc.UseVisualStyleBackColor = True
        '
        'btnDateDesc
        '
        Me.btnDateDesc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDateDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDateDesc.Location = New System.Drawing.Point(165, 52)
        Me.btnDateDesc.Name = "btnDateDesc"
        Me.btnDateDesc.Size = New System.Drawing.Size(24, 21)
        Me.btnDateDesc.TabIndex = 8
        Me.btnDateDesc.Text = ">"
        Me.btnDateDesc.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.lblTotal)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.txtDiscount)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.txtOther)
        Me.Panel6.Controls.Add(Me.cboMVAT)
        Me.Panel6.Controls.Add(Me.lblMVAT)
        Me.Panel6.Controls.Add(Me.Label21)
        Me.Panel6.Controls.Add(Me.lblGRAmt)
        Me.Panel6.Controls.Add(Me.Label18)
        Me.Panel6.Controls.Add(Me.lblGrandtotal)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.txtPaid)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.lblBalance)
        Me.Panel6.Location = New System.Drawing.Point(412, 416)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(500, 90)
        Me.Panel6.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(6, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 17)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Total"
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
        Me.lblTotal.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(6, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 17)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Discount"
        '
        'txtDiscount
        '
        Me.txtDiscount.Location = New System.Drawing.Point(73, 31)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(71, 20)
        Me.txtDiscount.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(6, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 17)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Other"
        '
        'txtOther
        '
        Me.txtOther.Location = New System.Drawing.Point(73, 59)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(71, 20)
        Me.txtOther.TabIndex = 5
        '
        'cboMVAT
        '
        Me.cboMVAT.FormattingEnabled = True
        Me.cboMVAT.Location = New System.Drawing.Point(150, 5)
        Me.cboMVAT.Name = "cboMVAT"
        Me.cboMVAT.Size = New System.Drawing.Size(90, 21)
        Me.cboMVAT.TabIndex = 6
        '
        'lblMVAT
        '
        Me.lblMVAT.BackColor = System.Drawing.Color.Transparent
        Me.lblMVAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVAT.ForeColor = System.Drawing.Color.White
        Me.lblMVAT.Location = New System.Drawing.Point(245, 8)
        Me.lblMVAT.Name = "lblMVAT"
        Me.lblMVAT.Size = New System.Drawing.Size(70, 17)
        Me.lblMVAT.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(150, 34)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 17)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "GR Amt"
        '
        'lblGRAmt
        '
        Me.lblGRAmt.BackColor = System.Drawing.Color.Transparent
        Me.lblGRAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGRAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGRAmt.ForeColor = System.Drawing.Color.White
        Me.lblGRAmt.Location = New System.Drawing.Point(245, 34)
        Me.lblGRAmt.Name = "lblGRAmt"
        Me.lblGRAmt.Size = New System.Drawing.Size(70, 17)
        Me.lblGRAmt.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(322, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 17)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Grand total"
        '
        'lblGrandtotal
        '
        Me.lblGrandtotal.BackColor = System.Drawing.Color.Transparent
        Me.lblGrandtotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGrandtotal.Font = New System.Drawing.Font("Agency FB", 23.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrandtotal.ForeColor = System.Drawing.Color.DarkRed
        Me.lblGrandtotal.Location = New System.Drawing.Point(405, 4)
        Me.lblGrandtotal.Name = "lblGrandtotal"
        Me.lblGrandtotal.Size = New System.Drawing.Size(90, 36)
        Me.lblGrandtotal.TabIndex = 11
        Me.lblGrandtotal.Text = "000000"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(322, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 17)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Paid"
        '
        'txtPaid
        '
        Me.txtPaid.Location = New System.Drawing.Point(405, 43)
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Size = New System.Drawing.Size(90, 20)
        Me.txtPaid.TabIndex = 13
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(322, 67)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 17)
        Me.Label23.TabIndex = 14
        Me.Label23.Text = "Balance"
        '
        'lblBalance
        '
        Me.lblBalance.BackColor = System.Drawing.Color.Transparent
        Me.lblBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.Color.White
        Me.lblBalance.Location = New System.Drawing.Point(405, 67)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(90, 17)
        Me.lblBalance.TabIndex = 15
        '
        'lblTotalQty
        '
        Me.lblTotalQty.AutoSize = True
        Me.lblTotalQty.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalQty.ForeColor = System.Drawing.Color.Maroon
        Me.lblTotalQty.Location = New System.Drawing.Point(850, 360)
        Me.lblTotalQty.Name = "lblTotalQty"
        Me.lblTotalQty.Size = New System.Drawing.Size(19, 20)
        Me.lblTotalQty.TabIndex = 11
        Me.lblTotalQty.Text = "0"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.cmdAdd)
        Me.Panel4.Controls.Add(Me.cmdSave)
        Me.Panel4.Controls.Add(Me.cmdEdit)
        Me.Panel4.Controls.Add(Me.cmdDelete)
        Me.Panel4.Controls.Add(Me.btnPrint)
        Me.Panel4.Controls.Add(Me.cmdExit)
        Me.Panel4.Controls.Add(Me.btnImport)
        Me.Panel4.Location = New System.Drawing.Point(10, 416)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(300, 90)
        Me.Panel4.TabIndex = 7
        '
        'cmdAdd
        '
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(7, 4)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(67, 38)
        Me.cmdAdd.TabIndex = 0
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSave.Enabled = False
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(7, 48)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(67, 37)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.Location = New System.Drawing.Point(80, 3)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(67, 38)
        Me.cmdEdit.TabIndex = 2
        Me.cmdEdit.Text = "&Edit"
        Me.cmdEdit.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(80, 48)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(67, 37)
        Me.cmdDelete.TabIndex = 3
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(153, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(67, 38)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Red
        Me.cmdExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdExit.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdExit.Location = New System.Drawing.Point(153, 48)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(65, 37)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'btnImport
        '
        Me.btnImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.Location = New System.Drawing.Point(226, 3)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(67, 38)
        Me.btnImport.TabIndex = 6
        Me.btnImport.Text = "&Import"
        Me.btnImport.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label26)
        Me.Panel5.Controls.Add(Me.cboMain)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.cboCategory)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.cboBrand)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.cboDescription)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.txtShopSalePer)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.txtShortName)
        Me.Panel5.Controls.Add(Me.cmdAddPart)
        Me.Panel5.Location = New System.Drawing.Point(10, 353)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(830, 57)
        Me.Panel5.TabIndex = 3
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(3, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(90, 15)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Main Category"
        '
        'cboMain
        '
        Me.cboMain.FormattingEnabled = True
        Me.cboMain.Location = New System.Drawing.Point(97, 4)
        Me.cboMain.Name = "cboMain"
        Me.cboMain.Size = New System.Drawing.Size(131, 21)
        Me.cboMain.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(240, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 15)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Category"
        '
        'cboCategory
        '
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(310, 4)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(131, 21)
        Me.cboCategory.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(455, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 15)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Brand"
        '
        'cboBrand
        '
        Me.cboBrand.FormattingEnabled = True
        Me.cboBrand.Location = New System.Drawing.Point(525, 4)
        Me.cboBrand.Name = "cboBrand"
        Me.cboBrand.Size = New System.Drawing.Size(131, 21)
        Me.cboBrand.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(3, 31)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 15)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Description"
        '
        'cboDescription
        '
        Me.cboDescription.FormattingEnabled = True
        Me.cboDescription.Location = New System.Drawing.Point(97, 29)
        Me.cboDescription.Name = "cboDescription"
        Me.cboDescription.Size = New System.Drawing.Size(131, 21)
        Me.cboDescription.TabIndex = 7
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(240, 31)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 15)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "ShopSale %"
        '
        'txtShopSalePer
        '
        Me.txtShopSalePer.Location = New System.Drawing.Point(310, 29)
        Me.txtShopSalePer.Name = "txtShopSalePer"
        Me.txtShopSalePer.Size = New System.Drawing.Size(50, 20)
        Me.txtShopSalePer.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(455, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 15)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Short Name"
        '
        'txtShortName
        '
        Me.txtShortName.Location = New System.Drawing.Point(525, 29)
        Me.txtShortName.Name = "txtShortName"
        Me.txtShortName.Size = New System.Drawing.Size(131, 20)
        Me.txtShortName.TabIndex = 11
        '
        'cmdAddPart
        '
        Me.cmdAddPart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAddPart.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddPart.Location = New System.Drawing.Point(750, 5)
        Me.cmdAddPart.Name = "cmdAddPart"
        Me.cmdAddPart.Size = New System.Drawing.Size(72, 45)
        Me.cmdAddPart.TabIndex = 12
        Me.cmdAddPart.Text = "&Add"
        Me.cmdAddPart.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdAddPart.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.txtName)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.txtAddress)
        Me.Panel3.Location = New System.Drawing.Point(10, 11)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(340, 80)
        Me.Panel3.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(66, 4)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(266, 20)
        Me.txtName.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(3, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 15)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(66, 29)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(266, 44)
        Me.txtAddress.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.cboPONo)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.txtPODate)
        Me.Panel2.Location = New System.Drawing.Point(356, 11)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(167, 80)
        Me.Panel2.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(3, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(51, 15)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "P.O. No"
        '
        'cboPONo
        '
        Me.cboPONo.FormattingEnabled = True
        Me.cboPONo.Location = New System.Drawing.Point(62, 4)
        Me.cboPONo.Name = "cboPONo"
        Me.cboPONo.Size = New System.Drawing.Size(98, 21)
        Me.cboPONo.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(3, 31)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 15)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "P.O. Date"
        '
        'txtPODate
        '
        Me.txtPODate.Location = New System.Drawing.Point(62, 29)
        Me.txtPODate.Name = "txtPODate"
        Me.txtPODate.Size = New System.Drawing.Size(98, 20)
        Me.txtPODate.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.cboTransaction)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.cboBillNo)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtCreditDay)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.dtpDate)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.dtpDueDate)
        Me.Panel1.Location = New System.Drawing.Point(529, 11)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(383, 80)
        Me.Panel1.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(3, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Transaction"
        '
        'cboTransaction
        '
        Me.cboTransaction.FormattingEnabled = True
        Me.cboTransaction.Location = New System.Drawing.Point(86, 4)
        Me.cboTransaction.Name = "cboTransaction"
        Me.cboTransaction.Size = New System.Drawing.Size(104, 21)
        Me.cboTransaction.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Bill No"
        '
        'cboBillNo
        '
        Me.cboBillNo.FormattingEnabled = True
        Me.cboBillNo.Location = New System.Drawing.Point(86, 29)
        Me.cboBillNo.Name = "cboBillNo"
        Me.cboBillNo.Size = New System.Drawing.Size(104, 21)
        Me.cboBillNo.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(3, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 15)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Credit Days"
        '
        'txtCreditDay
        '
        Me.txtCreditDay.Location = New System.Drawing.Point(86, 54)
        Me.txtCreditDay.Name = "txtCreditDay"
        Me.txtCreditDay.Size = New System.Drawing.Size(104, 20)
        Me.txtCreditDay.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(200, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 15)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Date"
        '
        'dtpDate
        '
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(274, 4)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(104, 20)
        Me.dtpDate.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(200, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 15)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Due Date"
        '
        'dtpDueDate
        '
        Me.dtpDueDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDueDate.Location = New System.Drawing.Point(274, 29)
        Me.dtpDueDate.Name = "dtpDueDate"
        Me.dtpDueDate.Size = New System.Drawing.Size(104, 20)
        Me.dtpDueDate.TabIndex = 9
        '
        'dgvDetails
        '
        Me.dgvDetails.AllowUserToAddRows = False
        Me.dgvDetails.AllowUserToDeleteRows = False
        Me.dgvDetails.BackgroundColor = System.Drawing.Color.White
        Me.dgvDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SrNo, Me.PID, Me.Particulars, Me.Quantity, Me.MRP, Me.ShopSalePer, Me.ShopSale, Me.Rate, Me.Amount, Me.NE})
        Me.dgvDetails.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvDetails.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.dgvDetails.Location = New System.Drawing.Point(10, 97)
        Me.dgvDetails.Name = "dgvDetails"
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvDetails.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvDetails.Size = New System.Drawing.Size(902, 250)
        Me.dgvDetails.TabIndex = 5
        '
        'SizeSrNo
        '
        Me.SizeSrNo.HeaderText = "SrNo"
        Me.SizeSrNo.Name = "SizeSrNo"
        Me.SizeSrNo.Width = 35
        '
        'DesignNo
        '
        Me.DesignNo.HeaderText = "DesignNo"
        Me.DesignNo.Name = "DesignNo"
        Me.DesignNo.Width = 80
        '
        'Shade
        '
        Me.Shade.HeaderText = "Shade"
        Me.Shade.Name = "Shade"
        Me.Shade.Width = 60
        '
        'SrNo
        '
        Me.SrNo.HeaderText = "SrNo"
        Me.SrNo.Name = "SrNo"
        Me.SrNo.ReadOnly = True
        Me.SrNo.Width = 35
        '
        'PID
        '
        Me.PID.HeaderText = "ProductID"
        Me.PID.Name = "PID"
        Me.PID.ReadOnly = True
        Me.PID.Width = 60
        '
        'Particulars
        '
        Me.Particulars.HeaderText = "Particulars"
        Me.Particulars.Name = "Particulars"
        Me.Particulars.ReadOnly = True
        Me.Particulars.Width = 300
        '
        'Quantity
        '
        Me.Quantity.HeaderText = "Qty"
        Me.Quantity.Name = "Quantity"
        Me.Quantity.ReadOnly = True
        Me.Quantity.Width = 45
        '
        'MRP
        '
        Me.MRP.HeaderText = "MRP"
        Me.MRP.Name = "MRP"
        Me.MRP.ReadOnly = True
        Me.MRP.Width = 55
        '
        'ShopSalePer
        '
        Me.ShopSalePer.HeaderText = "ShopSale%"
        Me.ShopSalePer.Name = "ShopSalePer"
        Me.ShopSalePer.ReadOnly = True
        Me.ShopSalePer.Width = 60
        '
        'ShopSale
        '
        Me.ShopSale.HeaderText = "ShopSale"
        Me.ShopSale.Name = "ShopSale"
        Me.ShopSale.ReadOnly = True
        Me.ShopSale.Width = 60
        '
        'Rate
        '
        Me.Rate.HeaderText = "Rate"
        Me.Rate.Name = "Rate"
        Me.Rate.ReadOnly = True
        Me.Rate.Width = 55
        '
        'Amount
        '
        Me.Amount.HeaderText = "Amount"
        Me.Amount.Name = "Amount"
        Me.Amount.ReadOnly = True
        Me.Amount.Width = 70
        '
        'NE
        '
        Me.NE.HeaderText = "Printed"
        Me.NE.Name = "NE"
        Me.NE.ReadOnly = True
        Me.NE.Width = 50
        '
        'ProductID
        '
        Me.ProductID.HeaderText = "ProductID"
        Me.ProductID.Name = "ProductID"
        Me.ProductID.ReadOnly = True
        Me.ProductID.Width = 60
        '
        'ofdOpen
        '
        Me.ofdOpen.Filter = "Text Files|*.txt|All Files|*.*"
        '
        'frmPurchaseSize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1138, 515)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlEdit)
        Me.Controls.Add(Me.pnlImport)
        Me.Controls.Add(Me.pnlSize)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.lblTotalQty)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dgvDetails)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPurchaseSize"
        Me.Text = "Purchase Size wise"
        Me.pnlEdit.ResumeLayout(False)
        Me.pnlEdit.PerformLayout()
        Me.pnlImport.ResumeLayout(False)
        Me.pnlSize.ResumeLayout(False)
        Me.pnlSize.PerformLayout()
        Me.pnlMultiSize.ResumeLayout(False)
        Me.pnlMultiSize.PerformLayout()
        CType(Me.dgvSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ProductID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtpDueDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents cboName As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboBillNo As System.Windows.Forms.ComboBox
    Friend WithEvents pnlEdit As System.Windows.Forms.Panel
    Friend WithEvents lblEAmount As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtERate As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtEQty As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblERate As System.Windows.Forms.Label
    Friend WithEvents lblEQty As System.Windows.Forms.Label
    Friend WithEvents lblUAmt As System.Windows.Forms.Label
    Friend WithEvents lblSrNo As System.Windows.Forms.Label
    Friend WithEvents lblProductID As System.Windows.Forms.Label
    Friend WithEvents cboPONo As System.Windows.Forms.ComboBox
    Friend WithEvents txtPODate As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cboMain As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblEShopSalePer As System.Windows.Forms.Label
    Friend WithEvents txtEShopSalePer As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblEMRP As System.Windows.Forms.Label
    Friend WithEvents txtEMRP As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblTQty As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lblEShopSale As System.Windows.Forms.Label
    Friend WithEvents txtEShopSale As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents bwDetails As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents pnlMultiSize As System.Windows.Forms.Panel
    Friend WithEvents cboFromSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cboToSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtFCP As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtShade As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtDesignNo As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtICP As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtIMRP As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtFMRP As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtIShopSale As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtFShopSale As System.Windows.Forms.TextBox
    Friend WithEvents btnMultiSize As System.Windows.Forms.Button
End Class
