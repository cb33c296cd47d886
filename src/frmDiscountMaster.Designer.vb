<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiscountMaster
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.txtScan = New System.Windows.Forms.TextBox()
        Me.txtDOAI = New System.Windows.Forms.TextBox()
        Me.rbProduct = New System.Windows.Forms.RadioButton()
        Me.rbAmountwise = New System.Windows.Forms.RadioButton()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblCNo = New System.Windows.Forms.Label()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btclose = New System.Windows.Forms.Button()
        Me.lstProduct = New System.Windows.Forms.ListView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlFilterDate = New System.Windows.Forms.Panel()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.rbSingle = New System.Windows.Forms.RadioButton()
        Me.pnlEntry = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.dtpDS = New System.Windows.Forms.DateTimePicker()
        Me.btnDeadstock = New System.Windows.Forms.Button()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.txtPercentAll = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dgvDetails = New System.Windows.Forms.DataGridView()
        Me.ProductID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Particulars = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShopSale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PurRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Percentage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Selected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPercentage = New System.Windows.Forms.TextBox()
        Me.rbDeadStock = New System.Windows.Forms.RadioButton()
        Me.btnGet = New System.Windows.Forms.Button()
        Me.btnBuy = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblBuy = New System.Windows.Forms.Label()
        Me.rbBnG = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtPercentProd = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.rbGrouped = New System.Windows.Forms.RadioButton()
        Me.pnlFilter = New System.Windows.Forms.Panel()
        Me.cboSName = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboSType = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlButton.SuspendLayout()
        Me.pnlFilterDate.SuspendLayout()
        Me.pnlEntry.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblProduct
        '
        Me.lblProduct.AutoSize = True
        Me.lblProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.ForeColor = System.Drawing.Color.Maroon
        Me.lblProduct.Location = New System.Drawing.Point(9, 26)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(76, 13)
        Me.lblProduct.TabIndex = 61
        Me.lblProduct.Text = "ProductDetails"
        '
        'txtScan
        '
        Me.txtScan.Location = New System.Drawing.Point(158, 4)
        Me.txtScan.Name = "txtScan"
        Me.txtScan.Size = New System.Drawing.Size(149, 20)
        Me.txtScan.TabIndex = 59
        '
        'txtDOAI
        '
        Me.txtDOAI.Location = New System.Drawing.Point(165, 4)
        Me.txtDOAI.Name = "txtDOAI"
        Me.txtDOAI.Size = New System.Drawing.Size(61, 20)
        Me.txtDOAI.TabIndex = 57
        '
        'rbProduct
        '
        Me.rbProduct.AutoSize = True
        Me.rbProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbProduct.ForeColor = System.Drawing.Color.White
        Me.rbProduct.Location = New System.Drawing.Point(6, 30)
        Me.rbProduct.Name = "rbProduct"
        Me.rbProduct.Size = New System.Drawing.Size(106, 21)
        Me.rbProduct.TabIndex = 55
        Me.rbProduct.Tag = ""
        Me.rbProduct.Text = "Product wise"
        Me.rbProduct.UseVisualStyleBackColor = True
        '
        'rbAmountwise
        '
        Me.rbAmountwise.AutoSize = True
        Me.rbAmountwise.Checked = True
        Me.rbAmountwise.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAmountwise.ForeColor = System.Drawing.Color.White
        Me.rbAmountwise.Location = New System.Drawing.Point(6, 3)
        Me.rbAmountwise.Name = "rbAmountwise"
        Me.rbAmountwise.Size = New System.Drawing.Size(153, 21)
        Me.rbAmountwise.TabIndex = 53
        Me.rbAmountwise.TabStop = True
        Me.rbAmountwise.Text = "Discount On All Item"
        Me.rbAmountwise.UseVisualStyleBackColor = True
        '
        'dtpToDate
        '
        Me.dtpToDate.CustomFormat = ""
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(266, 23)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(97, 20)
        Me.dtpToDate.TabIndex = 47
        Me.dtpToDate.Value = New Date(2013, 11, 1, 12, 16, 5, 0)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(201, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 17)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "To Date"
        '
        'lblCNo
        '
        Me.lblCNo.AutoSize = True
        Me.lblCNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNo.ForeColor = System.Drawing.Color.White
        Me.lblCNo.Location = New System.Drawing.Point(95, 0)
        Me.lblCNo.Name = "lblCNo"
        Me.lblCNo.Size = New System.Drawing.Size(16, 17)
        Me.lblCNo.TabIndex = 46
        Me.lblCNo.Text = "0"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.CustomFormat = ""
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(98, 23)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(97, 20)
        Me.dtpFromDate.TabIndex = 0
        Me.dtpFromDate.Value = New Date(2013, 11, 1, 12, 16, 5, 0)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(10, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 17)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "From Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(10, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "No."
        '
        'cmdSave
        '
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(94, 6)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(63, 51)
        Me.cmdSave.TabIndex = 0
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(10, 6)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(65, 52)
        Me.cmdAdd.TabIndex = 0
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'pnlButton
        '
        Me.pnlButton.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlButton.Controls.Add(Me.btclose)
        Me.pnlButton.Controls.Add(Me.cmdSave)
        Me.pnlButton.Controls.Add(Me.cmdAdd)
        Me.pnlButton.Location = New System.Drawing.Point(764, 423)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(245, 62)
        Me.pnlButton.TabIndex = 49
        '
        'btclose
        '
        Me.btclose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btclose.Location = New System.Drawing.Point(179, 7)
        Me.btclose.Name = "btclose"
        Me.btclose.Size = New System.Drawing.Size(62, 50)
        Me.btclose.TabIndex = 0
        Me.btclose.Text = "E&xit"
        Me.btclose.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btclose.UseVisualStyleBackColor = True
        '
        'lstProduct
        '
        Me.lstProduct.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lstProduct.HideSelection = False
        Me.lstProduct.Location = New System.Drawing.Point(12, 12)
        Me.lstProduct.MultiSelect = False
        Me.lstProduct.Name = "lstProduct"
        Me.lstProduct.Size = New System.Drawing.Size(997, 406)
        Me.lstProduct.TabIndex = 48
        Me.lstProduct.UseCompatibleStateImageBehavior = False
        Me.lstProduct.View = System.Windows.Forms.View.List
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "To"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(8, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "From"
        '
        'pnlFilterDate
        '
        Me.pnlFilterDate.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlFilterDate.Controls.Add(Me.dtpTo)
        Me.pnlFilterDate.Controls.Add(Me.dtpFrom)
        Me.pnlFilterDate.Controls.Add(Me.Label2)
        Me.pnlFilterDate.Controls.Add(Me.Label8)
        Me.pnlFilterDate.Location = New System.Drawing.Point(433, 423)
        Me.pnlFilterDate.Name = "pnlFilterDate"
        Me.pnlFilterDate.Size = New System.Drawing.Size(200, 62)
        Me.pnlFilterDate.TabIndex = 51
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd/MM/yyyy"
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(63, 35)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(130, 20)
        Me.dtpTo.TabIndex = 33
        Me.dtpTo.Value = New Date(2013, 11, 1, 12, 16, 5, 0)
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(63, 9)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(130, 20)
        Me.dtpFrom.TabIndex = 32
        Me.dtpFrom.Value = New Date(2013, 11, 1, 12, 16, 5, 0)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(102, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 17)
        Me.Label21.TabIndex = 60
        Me.Label21.Text = "Scan"
        '
        'rbSingle
        '
        Me.rbSingle.AutoSize = True
        Me.rbSingle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSingle.ForeColor = System.Drawing.Color.White
        Me.rbSingle.Location = New System.Drawing.Point(3, 3)
        Me.rbSingle.Name = "rbSingle"
        Me.rbSingle.Size = New System.Drawing.Size(65, 21)
        Me.rbSingle.TabIndex = 58
        Me.rbSingle.Text = "Single"
        Me.rbSingle.UseVisualStyleBackColor = True
        '
        'pnlEntry
        '
        Me.pnlEntry.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.pnlEntry.Controls.Add(Me.Panel3)
        Me.pnlEntry.Controls.Add(Me.Panel1)
        Me.pnlEntry.Controls.Add(Me.dtpToDate)
        Me.pnlEntry.Controls.Add(Me.Label10)
        Me.pnlEntry.Controls.Add(Me.lblCNo)
        Me.pnlEntry.Controls.Add(Me.dtpFromDate)
        Me.pnlEntry.Controls.Add(Me.Label16)
        Me.pnlEntry.Controls.Add(Me.Label3)
        Me.pnlEntry.Location = New System.Drawing.Point(23, 16)
        Me.pnlEntry.Name = "pnlEntry"
        Me.pnlEntry.Size = New System.Drawing.Size(902, 469)
        Me.pnlEntry.TabIndex = 50
        Me.pnlEntry.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnNext)
        Me.Panel3.Controls.Add(Me.btnPrev)
        Me.Panel3.Controls.Add(Me.dtpDS)
        Me.Panel3.Controls.Add(Me.btnDeadstock)
        Me.Panel3.Controls.Add(Me.chkSelectAll)
        Me.Panel3.Controls.Add(Me.txtPercentAll)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.dgvDetails)
        Me.Panel3.Location = New System.Drawing.Point(372, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(526, 395)
        Me.Panel3.TabIndex = 54
        '
        'btnNext
        '
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(300, 369)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(63, 24)
        Me.btnNext.TabIndex = 73
        Me.btnNext.Text = "&Next"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrev
        '
        Me.btnPrev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrev.Location = New System.Drawing.Point(210, 369)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(71, 24)
        Me.btnPrev.TabIndex = 74
        Me.btnPrev.Text = "&Previous"
        Me.btnPrev.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'dtpDS
        '
        Me.dtpDS.CustomFormat = ""
        Me.dtpDS.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDS.Location = New System.Drawing.Point(134, 3)
        Me.dtpDS.Name = "dtpDS"
        Me.dtpDS.Size = New System.Drawing.Size(97, 20)
        Me.dtpDS.TabIndex = 72
        Me.dtpDS.Value = New Date(2013, 11, 1, 12, 16, 5, 0)
        '
        'btnDeadstock
        '
        Me.btnDeadstock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeadstock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeadstock.Location = New System.Drawing.Point(237, 1)
        Me.btnDeadstock.Name = "btnDeadstock"
        Me.btnDeadstock.Size = New System.Drawing.Size(126, 24)
        Me.btnDeadstock.TabIndex = 71
        Me.btnDeadstock.Text = "Get Deadstock"
        Me.btnDeadstock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeadstock.UseVisualStyleBackColor = True
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectAll.ForeColor = System.Drawing.Color.White
        Me.chkSelectAll.Location = New System.Drawing.Point(438, 4)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(85, 21)
        Me.chkSelectAll.TabIndex = 63
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'txtPercentAll
        '
        Me.txtPercentAll.Location = New System.Drawing.Point(29, 3)
        Me.txtPercentAll.Name = "txtPercentAll"
        Me.txtPercentAll.Size = New System.Drawing.Size(51, 20)
        Me.txtPercentAll.TabIndex = 61
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(3, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 17)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "%"
        '
        'dgvDetails
        '
        Me.dgvDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProductID, Me.Particulars, Me.Qty, Me.MRP, Me.ShopSale, Me.PurRate, Me.Percentage, Me.DiscRate, Me.Selected})
        Me.dgvDetails.Location = New System.Drawing.Point(3, 29)
        Me.dgvDetails.Name = "dgvDetails"
        Me.dgvDetails.Size = New System.Drawing.Size(520, 339)
        Me.dgvDetails.TabIndex = 0
        '
        'ProductID
        '
        Me.ProductID.HeaderText = "ProductID"
        Me.ProductID.Name = "ProductID"
        Me.ProductID.ReadOnly = True
        Me.ProductID.Width = 50
        '
        'Particulars
        '
        Me.Particulars.HeaderText = "Particulars"
        Me.Particulars.Name = "Particulars"
        Me.Particulars.ReadOnly = True
        Me.Particulars.Width = 150
        '
        'Qty
        '
        Me.Qty.HeaderText = "Qty"
        Me.Qty.Name = "Qty"
        Me.Qty.ReadOnly = True
        Me.Qty.Width = 30
        '
        'MRP
        '
        Me.MRP.HeaderText = "MRP"
        Me.MRP.Name = "MRP"
        Me.MRP.ReadOnly = True
        Me.MRP.Width = 40
        '
        'ShopSale
        '
        Me.ShopSale.HeaderText = "ShopSale"
        Me.ShopSale.Name = "ShopSale"
        Me.ShopSale.ReadOnly = True
        Me.ShopSale.Width = 40
        '
        'PurRate
        '
        Me.PurRate.HeaderText = "PurRate"
        Me.PurRate.Name = "PurRate"
        Me.PurRate.ReadOnly = True
        Me.PurRate.Width = 40
        '
        'Percentage
        '
        Me.Percentage.HeaderText = "%"
        Me.Percentage.Name = "Percentage"
        Me.Percentage.Width = 30
        '
        'DiscRate
        '
        Me.DiscRate.HeaderText = "DiscRate"
        Me.DiscRate.Name = "DiscRate"
        Me.DiscRate.Width = 40
        '
        'Selected
        '
        Me.Selected.HeaderText = "Select"
        Me.Selected.Name = "Selected"
        Me.Selected.Width = 40
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtPercentage)
        Me.Panel1.Controls.Add(Me.rbDeadStock)
        Me.Panel1.Controls.Add(Me.btnGet)
        Me.Panel1.Controls.Add(Me.btnBuy)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lblBuy)
        Me.Panel1.Controls.Add(Me.rbBnG)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.txtDOAI)
        Me.Panel1.Controls.Add(Me.rbProduct)
        Me.Panel1.Controls.Add(Me.rbAmountwise)
        Me.Panel1.Location = New System.Drawing.Point(13, 49)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(353, 417)
        Me.Panel1.TabIndex = 53
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(232, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 17)
        Me.Label12.TabIndex = 73
        Me.Label12.Text = "%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(319, 210)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 17)
        Me.Label11.TabIndex = 72
        Me.Label11.Text = "%"
        '
        'txtPercentage
        '
        Me.txtPercentage.Location = New System.Drawing.Point(269, 209)
        Me.txtPercentage.Name = "txtPercentage"
        Me.txtPercentage.Size = New System.Drawing.Size(47, 20)
        Me.txtPercentage.TabIndex = 71
        '
        'rbDeadStock
        '
        Me.rbDeadStock.AutoSize = True
        Me.rbDeadStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDeadStock.ForeColor = System.Drawing.Color.White
        Me.rbDeadStock.Location = New System.Drawing.Point(138, 30)
        Me.rbDeadStock.Name = "rbDeadStock"
        Me.rbDeadStock.Size = New System.Drawing.Size(99, 21)
        Me.rbDeadStock.TabIndex = 70
        Me.rbDeadStock.Tag = ""
        Me.rbDeadStock.Text = "Dead Stock"
        Me.rbDeadStock.UseVisualStyleBackColor = True
        '
        'btnGet
        '
        Me.btnGet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGet.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGet.Location = New System.Drawing.Point(197, 207)
        Me.btnGet.Name = "btnGet"
        Me.btnGet.Size = New System.Drawing.Size(63, 26)
        Me.btnGet.TabIndex = 68
        Me.btnGet.Text = "&Get"
        Me.btnGet.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnGet.UseVisualStyleBackColor = True
        '
        'btnBuy
        '
        Me.btnBuy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuy.Location = New System.Drawing.Point(113, 207)
        Me.btnBuy.Name = "btnBuy"
        Me.btnBuy.Size = New System.Drawing.Size(65, 26)
        Me.btnBuy.TabIndex = 69
        Me.btnBuy.Text = "&Buy"
        Me.btnBuy.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnBuy.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(12, 364)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(334, 48)
        Me.Label5.TabIndex = 66
        Me.Label5.Text = "GetItem"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(12, 322)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(334, 42)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "GetFilters"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(12, 274)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(334, 48)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "BuyItem"
        '
        'lblBuy
        '
        Me.lblBuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuy.ForeColor = System.Drawing.Color.White
        Me.lblBuy.Location = New System.Drawing.Point(12, 232)
        Me.lblBuy.Name = "lblBuy"
        Me.lblBuy.Size = New System.Drawing.Size(334, 42)
        Me.lblBuy.TabIndex = 63
        Me.lblBuy.Text = "BuyFilters"
        '
        'rbBnG
        '
        Me.rbBnG.AutoSize = True
        Me.rbBnG.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBnG.ForeColor = System.Drawing.Color.White
        Me.rbBnG.Location = New System.Drawing.Point(3, 208)
        Me.rbBnG.Name = "rbBnG"
        Me.rbBnG.Size = New System.Drawing.Size(90, 21)
        Me.rbBnG.TabIndex = 62
        Me.rbBnG.Tag = ""
        Me.rbBnG.Text = "Buy && Get"
        Me.rbBnG.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.txtPercentProd)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.lblProduct)
        Me.Panel2.Controls.Add(Me.txtScan)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.rbSingle)
        Me.Panel2.Controls.Add(Me.rbGrouped)
        Me.Panel2.Location = New System.Drawing.Point(7, 57)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(343, 144)
        Me.Panel2.TabIndex = 61
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(56, 122)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 17)
        Me.Label15.TabIndex = 74
        Me.Label15.Text = "%"
        '
        'txtPercentProd
        '
        Me.txtPercentProd.Location = New System.Drawing.Point(6, 121)
        Me.txtPercentProd.Name = "txtPercentProd"
        Me.txtPercentProd.Size = New System.Drawing.Size(47, 20)
        Me.txtPercentProd.TabIndex = 73
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(3, 90)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(334, 19)
        Me.Label14.TabIndex = 65
        Me.Label14.Text = "GrpData"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(3, 71)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(334, 19)
        Me.Label13.TabIndex = 64
        Me.Label13.Text = "GrpFilters"
        '
        'rbGrouped
        '
        Me.rbGrouped.AutoSize = True
        Me.rbGrouped.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbGrouped.ForeColor = System.Drawing.Color.White
        Me.rbGrouped.Location = New System.Drawing.Point(3, 47)
        Me.rbGrouped.Name = "rbGrouped"
        Me.rbGrouped.Size = New System.Drawing.Size(367, 21)
        Me.rbGrouped.TabIndex = 57
        Me.rbGrouped.Tag = ""
        Me.rbGrouped.Text = "Grouped * For All Products Cateorywise,Brandwise etc"
        Me.rbGrouped.UseVisualStyleBackColor = True
        '
        'pnlFilter
        '
        Me.pnlFilter.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlFilter.Controls.Add(Me.cboSName)
        Me.pnlFilter.Controls.Add(Me.Label1)
        Me.pnlFilter.Controls.Add(Me.cboSType)
        Me.pnlFilter.Controls.Add(Me.Label6)
        Me.pnlFilter.Location = New System.Drawing.Point(12, 424)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(272, 61)
        Me.pnlFilter.TabIndex = 52
        '
        'cboSName
        '
        Me.cboSName.FormattingEnabled = True
        Me.cboSName.Location = New System.Drawing.Point(61, 5)
        Me.cboSName.Name = "cboSName"
        Me.cboSName.Size = New System.Drawing.Size(208, 21)
        Me.cboSName.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Name"
        '
        'cboSType
        '
        Me.cboSType.FormattingEnabled = True
        Me.cboSType.Location = New System.Drawing.Point(61, 29)
        Me.cboSType.Name = "cboSType"
        Me.cboSType.Size = New System.Drawing.Size(208, 21)
        Me.cboSType.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(8, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Type"
        '
        'frmDiscountMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1022, 493)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlButton)
        Me.Controls.Add(Me.pnlFilterDate)
        Me.Controls.Add(Me.pnlEntry)
        Me.Controls.Add(Me.pnlFilter)
        Me.Controls.Add(Me.lstProduct)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmDiscountMaster"
        Me.Text = "Discount Master"
        Me.pnlButton.ResumeLayout(False)
        Me.pnlFilterDate.ResumeLayout(False)
        Me.pnlFilterDate.PerformLayout()
        Me.pnlEntry.ResumeLayout(False)
        Me.pnlEntry.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgvDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlFilter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents txtScan As System.Windows.Forms.TextBox
    Friend WithEvents txtDOAI As System.Windows.Forms.TextBox
    Friend WithEvents rbProduct As System.Windows.Forms.RadioButton
    Friend WithEvents rbAmountwise As System.Windows.Forms.RadioButton
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblCNo As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents btclose As System.Windows.Forms.Button
    Friend WithEvents lstProduct As System.Windows.Forms.ListView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnlFilterDate As System.Windows.Forms.Panel
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents rbSingle As System.Windows.Forms.RadioButton
    Friend WithEvents pnlEntry As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbGrouped As System.Windows.Forms.RadioButton
    Friend WithEvents pnlFilter As System.Windows.Forms.Panel
    Friend WithEvents cboSName As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboSType As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rbBnG As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblBuy As System.Windows.Forms.Label
    Friend WithEvents btnGet As System.Windows.Forms.Button
    Friend WithEvents btnBuy As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dgvDetails As System.Windows.Forms.DataGridView
    Friend WithEvents txtPercentAll As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnDeadstock As System.Windows.Forms.Button
    Friend WithEvents rbDeadStock As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtPercentage As System.Windows.Forms.TextBox
    Friend WithEvents dtpDS As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPercentProd As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ProductID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Particulars As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShopSale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PurRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Percentage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Selected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
End Class
