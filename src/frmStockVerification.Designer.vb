<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStockVerification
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnAdjust = New System.Windows.Forms.Button()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblBNo = New System.Windows.Forms.Label()
        Me.txtScan = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.dgvProduct = New System.Windows.Forms.DataGridView()
        Me.ProductID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Product = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scanned = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvScanned = New System.Windows.Forms.DataGridView()
        Me.ProductIDScan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IMEIScan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvNot = New System.Windows.Forms.DataGridView()
        Me.ProductIDNot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IMEINot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDone = New System.Windows.Forms.DataGridView()
        Me.ProductIDDone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IMEIDone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblTotalQty = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblQtyDone = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblQtyNot = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblQtyScan = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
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
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboBrand = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvScanned, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvNot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.btnReset)
        Me.Panel1.Controls.Add(Me.btnAdjust)
        Me.Panel1.Controls.Add(Me.lblTime)
        Me.Panel1.Controls.Add(Me.lblDate)
        Me.Panel1.Controls.Add(Me.lblBNo)
        Me.Panel1.Controls.Add(Me.txtScan)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(967, 34)
        Me.Panel1.TabIndex = 52
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Maroon
        Me.Label16.Location = New System.Drawing.Point(490, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(332, 17)
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "Take back up of database before verification"
        Me.Label16.Visible = False
        '
        'btnReset
        '
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Location = New System.Drawing.Point(328, 3)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 28)
        Me.btnReset.TabIndex = 53
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnAdjust
        '
        Me.btnAdjust.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdjust.Location = New System.Drawing.Point(409, 3)
        Me.btnAdjust.Name = "btnAdjust"
        Me.btnAdjust.Size = New System.Drawing.Size(75, 28)
        Me.btnAdjust.TabIndex = 52
        Me.btnAdjust.Text = "Adjust"
        Me.btnAdjust.UseVisualStyleBackColor = True
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.Transparent
        Me.lblTime.Location = New System.Drawing.Point(897, 9)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(67, 17)
        Me.lblTime.TabIndex = 51
        Me.lblTime.Text = "0"
        Me.lblTime.Visible = False
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Transparent
        Me.lblDate.Location = New System.Drawing.Point(828, 9)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(67, 17)
        Me.lblDate.TabIndex = 50
        Me.lblDate.Text = "0"
        Me.lblDate.Visible = False
        '
        'lblBNo
        '
        Me.lblBNo.AutoSize = True
        Me.lblBNo.BackColor = System.Drawing.Color.Transparent
        Me.lblBNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblBNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBNo.ForeColor = System.Drawing.Color.Transparent
        Me.lblBNo.Location = New System.Drawing.Point(283, 6)
        Me.lblBNo.Name = "lblBNo"
        Me.lblBNo.Size = New System.Drawing.Size(16, 17)
        Me.lblBNo.TabIndex = 49
        Me.lblBNo.Text = "0"
        Me.lblBNo.Visible = False
        '
        'txtScan
        '
        Me.txtScan.Location = New System.Drawing.Point(54, 6)
        Me.txtScan.Name = "txtScan"
        Me.txtScan.Size = New System.Drawing.Size(203, 20)
        Me.txtScan.TabIndex = 45
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(8, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 17)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Scan"
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Red
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.White
        Me.cmdExit.Location = New System.Drawing.Point(1024, 12)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(63, 39)
        Me.cmdExit.TabIndex = 54
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'dgvProduct
        '
        Me.dgvProduct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProduct.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProductID, Me.Product, Me.Qty, Me.Scanned, Me.gStatus})
        Me.dgvProduct.Location = New System.Drawing.Point(12, 72)
        Me.dgvProduct.Name = "dgvProduct"
        Me.dgvProduct.Size = New System.Drawing.Size(442, 372)
        Me.dgvProduct.TabIndex = 55
        '
        'ProductID
        '
        Me.ProductID.HeaderText = "ProductID"
        Me.ProductID.Name = "ProductID"
        Me.ProductID.Width = 50
        '
        'Product
        '
        Me.Product.HeaderText = "Product"
        Me.Product.Name = "Product"
        Me.Product.Width = 250
        '
        'Qty
        '
        Me.Qty.HeaderText = "Qty"
        Me.Qty.Name = "Qty"
        Me.Qty.Width = 40
        '
        'Scanned
        '
        Me.Scanned.HeaderText = "Scanned"
        Me.Scanned.Name = "Scanned"
        Me.Scanned.Width = 40
        '
        'gStatus
        '
        Me.gStatus.HeaderText = "Status"
        Me.gStatus.Name = "gStatus"
        Me.gStatus.Width = 20
        '
        'dgvScanned
        '
        Me.dgvScanned.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvScanned.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProductIDScan, Me.IMEIScan})
        Me.dgvScanned.Location = New System.Drawing.Point(460, 72)
        Me.dgvScanned.Name = "dgvScanned"
        Me.dgvScanned.ReadOnly = True
        Me.dgvScanned.Size = New System.Drawing.Size(205, 481)
        Me.dgvScanned.TabIndex = 56
        '
        'ProductIDScan
        '
        Me.ProductIDScan.HeaderText = "ProductID"
        Me.ProductIDScan.Name = "ProductIDScan"
        Me.ProductIDScan.ReadOnly = True
        Me.ProductIDScan.Width = 50
        '
        'IMEIScan
        '
        Me.IMEIScan.HeaderText = "IMEI/SerialNo"
        Me.IMEIScan.Name = "IMEIScan"
        Me.IMEIScan.ReadOnly = True
        '
        'dgvNot
        '
        Me.dgvNot.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvNot.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProductIDNot, Me.IMEINot})
        Me.dgvNot.Location = New System.Drawing.Point(671, 72)
        Me.dgvNot.Name = "dgvNot"
        Me.dgvNot.ReadOnly = True
        Me.dgvNot.Size = New System.Drawing.Size(205, 481)
        Me.dgvNot.TabIndex = 57
        '
        'ProductIDNot
        '
        Me.ProductIDNot.HeaderText = "ProductID"
        Me.ProductIDNot.Name = "ProductIDNot"
        Me.ProductIDNot.ReadOnly = True
        Me.ProductIDNot.Width = 50
        '
        'IMEINot
        '
        Me.IMEINot.HeaderText = "IMEI/SerialNo"
        Me.IMEINot.Name = "IMEINot"
        Me.IMEINot.ReadOnly = True
        '
        'dgvDone
        '
        Me.dgvDone.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDone.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProductIDDone, Me.IMEIDone})
        Me.dgvDone.Location = New System.Drawing.Point(882, 72)
        Me.dgvDone.Name = "dgvDone"
        Me.dgvDone.ReadOnly = True
        Me.dgvDone.Size = New System.Drawing.Size(205, 481)
        Me.dgvDone.TabIndex = 58
        '
        'ProductIDDone
        '
        Me.ProductIDDone.HeaderText = "ProductID"
        Me.ProductIDDone.Name = "ProductIDDone"
        Me.ProductIDDone.ReadOnly = True
        Me.ProductIDDone.Width = 50
        '
        'IMEIDone
        '
        Me.IMEIDone.HeaderText = "IMEI/SerialNo"
        Me.IMEIDone.Name = "IMEIDone"
        Me.IMEIDone.ReadOnly = True
        '
        'lblTotalQty
        '
        Me.lblTotalQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalQty.ForeColor = System.Drawing.Color.DarkRed
        Me.lblTotalQty.Location = New System.Drawing.Point(81, 556)
        Me.lblTotalQty.Name = "lblTotalQty"
        Me.lblTotalQty.Size = New System.Drawing.Size(51, 21)
        Me.lblTotalQty.TabIndex = 60
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(9, 556)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 17)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "Total Qty"
        '
        'lblQtyDone
        '
        Me.lblQtyDone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtyDone.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtyDone.ForeColor = System.Drawing.Color.DarkRed
        Me.lblQtyDone.Location = New System.Drawing.Point(944, 556)
        Me.lblQtyDone.Name = "lblQtyDone"
        Me.lblQtyDone.Size = New System.Drawing.Size(51, 21)
        Me.lblQtyDone.TabIndex = 62
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(879, 556)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 17)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Total Qty"
        '
        'lblQtyNot
        '
        Me.lblQtyNot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtyNot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtyNot.ForeColor = System.Drawing.Color.DarkRed
        Me.lblQtyNot.Location = New System.Drawing.Point(731, 556)
        Me.lblQtyNot.Name = "lblQtyNot"
        Me.lblQtyNot.Size = New System.Drawing.Size(51, 21)
        Me.lblQtyNot.TabIndex = 64
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(668, 556)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 17)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "Total Qty"
        '
        'lblQtyScan
        '
        Me.lblQtyScan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtyScan.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtyScan.ForeColor = System.Drawing.Color.DarkRed
        Me.lblQtyScan.Location = New System.Drawing.Point(522, 556)
        Me.lblQtyScan.Name = "lblQtyScan"
        Me.lblQtyScan.Size = New System.Drawing.Size(51, 21)
        Me.lblQtyScan.TabIndex = 66
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(457, 556)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 17)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "Total Qty"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(457, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 17)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "Already Sold"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(668, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 17)
        Me.Label6.TabIndex = 69
        Me.Label6.Text = "Not in Stock"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(879, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 17)
        Me.Label7.TabIndex = 68
        Me.Label7.Text = "Perfect in Stock"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(12, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 17)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "All Products"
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
        Me.pnlFilter.Controls.Add(Me.Label11)
        Me.pnlFilter.Controls.Add(Me.cboType)
        Me.pnlFilter.Controls.Add(Me.Label12)
        Me.pnlFilter.Controls.Add(Me.cboBrand)
        Me.pnlFilter.Controls.Add(Me.Label13)
        Me.pnlFilter.Controls.Add(Me.cboCategory)
        Me.pnlFilter.Controls.Add(Me.Label14)
        Me.pnlFilter.Location = New System.Drawing.Point(12, 450)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(403, 103)
        Me.pnlFilter.TabIndex = 71
        '
        'cboSQty
        '
        Me.cboSQty.FormattingEnabled = True
        Me.cboSQty.Location = New System.Drawing.Point(295, 74)
        Me.cboSQty.Name = "cboSQty"
        Me.cboSQty.Size = New System.Drawing.Size(61, 21)
        Me.cboSQty.TabIndex = 24
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(210, 73)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(30, 17)
        Me.Label80.TabIndex = 23
        Me.Label80.Text = "Qty"
        '
        'cboMainCat
        '
        Me.cboMainCat.FormattingEnabled = True
        Me.cboMainCat.Location = New System.Drawing.Point(69, 8)
        Me.cboMainCat.Name = "cboMainCat"
        Me.cboMainCat.Size = New System.Drawing.Size(135, 21)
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
        Me.cboSize.Location = New System.Drawing.Point(69, 74)
        Me.cboSize.Name = "cboSize"
        Me.cboSize.Size = New System.Drawing.Size(135, 21)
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
        Me.cboColor.Location = New System.Drawing.Point(295, 52)
        Me.cboColor.Name = "cboColor"
        Me.cboColor.Size = New System.Drawing.Size(105, 21)
        Me.cboColor.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(210, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 17)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Color"
        '
        'cboStyleCode
        '
        Me.cboStyleCode.FormattingEnabled = True
        Me.cboStyleCode.Location = New System.Drawing.Point(295, 30)
        Me.cboStyleCode.Name = "cboStyleCode"
        Me.cboStyleCode.Size = New System.Drawing.Size(105, 21)
        Me.cboStyleCode.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(210, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(76, 17)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Style Code"
        '
        'cboType
        '
        Me.cboType.FormattingEnabled = True
        Me.cboType.Location = New System.Drawing.Point(295, 8)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(105, 21)
        Me.cboType.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(210, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 17)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Description"
        '
        'cboBrand
        '
        Me.cboBrand.FormattingEnabled = True
        Me.cboBrand.Location = New System.Drawing.Point(69, 52)
        Me.cboBrand.Name = "cboBrand"
        Me.cboBrand.Size = New System.Drawing.Size(135, 21)
        Me.cboBrand.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(3, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 17)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Brand"
        '
        'cboCategory
        '
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(69, 30)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(135, 21)
        Me.cboCategory.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(3, 33)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 17)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Category"
        '
        'frmStockVerification
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1099, 582)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlFilter)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblQtyScan)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblQtyNot)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblQtyDone)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblTotalQty)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.dgvDone)
        Me.Controls.Add(Me.dgvNot)
        Me.Controls.Add(Me.dgvScanned)
        Me.Controls.Add(Me.dgvProduct)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmStockVerification"
        Me.Text = "Stock Verification"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvProduct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvScanned, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvNot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlFilter.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblBNo As System.Windows.Forms.Label
    Public WithEvents txtScan As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents dgvProduct As System.Windows.Forms.DataGridView
    Friend WithEvents dgvScanned As System.Windows.Forms.DataGridView
    Friend WithEvents dgvNot As System.Windows.Forms.DataGridView
    Friend WithEvents dgvDone As System.Windows.Forms.DataGridView
    Friend WithEvents lblTotalQty As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblQtyDone As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblQtyNot As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblQtyScan As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ProductIDScan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IMEIScan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductIDNot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IMEINot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductIDDone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IMEIDone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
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
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboBrand As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnAdjust As System.Windows.Forms.Button
    Friend WithEvents ProductID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Product As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Scanned As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
End Class
