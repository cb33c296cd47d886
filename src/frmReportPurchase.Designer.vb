<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportPurchase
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
        Me.chkToday = New System.Windows.Forms.CheckBox()
        Me.pnlEntry = New System.Windows.Forms.Panel()
        Me.rbSaleItem = New System.Windows.Forms.RadioButton()
        Me.rbReturn = New System.Windows.Forms.RadioButton()
        Me.rbPartPayment = New System.Windows.Forms.RadioButton()
        Me.rbName = New System.Windows.Forms.RadioButton()
        Me.rbSale = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cboName = New System.Windows.Forms.ComboBox()
        Me.cboTax = New System.Windows.Forms.ComboBox()
        Me.rbTax = New System.Windows.Forms.RadioButton()
        Me.cboBillNo = New System.Windows.Forms.ComboBox()
        Me.rbBill = New System.Windows.Forms.RadioButton()
        Me.dgvReports = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblV7 = New System.Windows.Forms.Label()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.lblV6 = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lblV5 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lblV4 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lblV3 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lblV2 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lblV1 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.btnPrintReciept = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdView = New System.Windows.Forms.Button()
        Me.pnlDate = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.rbStock = New System.Windows.Forms.RadioButton()
        Me.pnlEntry.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkToday
        '
        Me.chkToday.AutoSize = True
        Me.chkToday.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToday.ForeColor = System.Drawing.Color.Black
        Me.chkToday.Location = New System.Drawing.Point(10, 20)
        Me.chkToday.Name = "chkToday"
        Me.chkToday.Size = New System.Drawing.Size(67, 21)
        Me.chkToday.TabIndex = 62
        Me.chkToday.Text = "Today"
        Me.chkToday.UseVisualStyleBackColor = True
        '
        'pnlEntry
        '
        Me.pnlEntry.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.pnlEntry.Controls.Add(Me.rbStock)
        Me.pnlEntry.Controls.Add(Me.rbSaleItem)
        Me.pnlEntry.Controls.Add(Me.rbReturn)
        Me.pnlEntry.Controls.Add(Me.rbPartPayment)
        Me.pnlEntry.Controls.Add(Me.rbName)
        Me.pnlEntry.Controls.Add(Me.rbSale)
        Me.pnlEntry.Controls.Add(Me.Panel2)
        Me.pnlEntry.Controls.Add(Me.cboTax)
        Me.pnlEntry.Controls.Add(Me.rbTax)
        Me.pnlEntry.Controls.Add(Me.cboBillNo)
        Me.pnlEntry.Controls.Add(Me.rbBill)
        Me.pnlEntry.Location = New System.Drawing.Point(12, 55)
        Me.pnlEntry.Name = "pnlEntry"
        Me.pnlEntry.Size = New System.Drawing.Size(432, 163)
        Me.pnlEntry.TabIndex = 61
        '
        'rbSaleItem
        '
        Me.rbSaleItem.AutoSize = True
        Me.rbSaleItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSaleItem.ForeColor = System.Drawing.Color.White
        Me.rbSaleItem.Location = New System.Drawing.Point(140, 135)
        Me.rbSaleItem.Name = "rbSaleItem"
        Me.rbSaleItem.Size = New System.Drawing.Size(125, 21)
        Me.rbSaleItem.TabIndex = 71
        Me.rbSaleItem.TabStop = True
        Me.rbSaleItem.Text = "Sale (Item wise)"
        Me.rbSaleItem.UseVisualStyleBackColor = True
        '
        'rbReturn
        '
        Me.rbReturn.AutoSize = True
        Me.rbReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReturn.ForeColor = System.Drawing.Color.White
        Me.rbReturn.Location = New System.Drawing.Point(336, 36)
        Me.rbReturn.Name = "rbReturn"
        Me.rbReturn.Size = New System.Drawing.Size(76, 21)
        Me.rbReturn.TabIndex = 70
        Me.rbReturn.TabStop = True
        Me.rbReturn.Text = "Returns"
        Me.rbReturn.UseVisualStyleBackColor = True
        '
        'rbPartPayment
        '
        Me.rbPartPayment.AutoSize = True
        Me.rbPartPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPartPayment.ForeColor = System.Drawing.Color.White
        Me.rbPartPayment.Location = New System.Drawing.Point(182, 36)
        Me.rbPartPayment.Name = "rbPartPayment"
        Me.rbPartPayment.Size = New System.Drawing.Size(111, 21)
        Me.rbPartPayment.TabIndex = 69
        Me.rbPartPayment.TabStop = True
        Me.rbPartPayment.Text = "Part Payment"
        Me.rbPartPayment.UseVisualStyleBackColor = True
        '
        'rbName
        '
        Me.rbName.AutoSize = True
        Me.rbName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbName.ForeColor = System.Drawing.Color.White
        Me.rbName.Location = New System.Drawing.Point(12, 36)
        Me.rbName.Name = "rbName"
        Me.rbName.Size = New System.Drawing.Size(123, 21)
        Me.rbName.TabIndex = 68
        Me.rbName.TabStop = True
        Me.rbName.Text = "Name wise Bills"
        Me.rbName.UseVisualStyleBackColor = True
        '
        'rbSale
        '
        Me.rbSale.AutoSize = True
        Me.rbSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSale.ForeColor = System.Drawing.Color.White
        Me.rbSale.Location = New System.Drawing.Point(12, 135)
        Me.rbSale.Name = "rbSale"
        Me.rbSale.Size = New System.Drawing.Size(117, 21)
        Me.rbSale.TabIndex = 67
        Me.rbSale.TabStop = True
        Me.rbSale.Text = "Sale (Bill wise)"
        Me.rbSale.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cboName)
        Me.Panel2.Location = New System.Drawing.Point(12, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(406, 27)
        Me.Panel2.TabIndex = 66
        '
        'cboName
        '
        Me.cboName.FormattingEnabled = True
        Me.cboName.Location = New System.Drawing.Point(49, 3)
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(314, 21)
        Me.cboName.TabIndex = 56
        '
        'cboTax
        '
        Me.cboTax.FormattingEnabled = True
        Me.cboTax.Location = New System.Drawing.Point(104, 108)
        Me.cboTax.Name = "cboTax"
        Me.cboTax.Size = New System.Drawing.Size(314, 21)
        Me.cboTax.TabIndex = 60
        Me.cboTax.Visible = False
        '
        'rbTax
        '
        Me.rbTax.AutoSize = True
        Me.rbTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTax.ForeColor = System.Drawing.Color.White
        Me.rbTax.Location = New System.Drawing.Point(12, 107)
        Me.rbTax.Name = "rbTax"
        Me.rbTax.Size = New System.Drawing.Size(49, 21)
        Me.rbTax.TabIndex = 59
        Me.rbTax.TabStop = True
        Me.rbTax.Text = "Tax"
        Me.rbTax.UseVisualStyleBackColor = True
        Me.rbTax.Visible = False
        '
        'cboBillNo
        '
        Me.cboBillNo.FormattingEnabled = True
        Me.cboBillNo.Location = New System.Drawing.Point(104, 81)
        Me.cboBillNo.Name = "cboBillNo"
        Me.cboBillNo.Size = New System.Drawing.Size(314, 21)
        Me.cboBillNo.TabIndex = 56
        '
        'rbBill
        '
        Me.rbBill.AutoSize = True
        Me.rbBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBill.ForeColor = System.Drawing.Color.White
        Me.rbBill.Location = New System.Drawing.Point(12, 80)
        Me.rbBill.Name = "rbBill"
        Me.rbBill.Size = New System.Drawing.Size(66, 21)
        Me.rbBill.TabIndex = 55
        Me.rbBill.TabStop = True
        Me.rbBill.Text = "Bill No"
        Me.rbBill.UseVisualStyleBackColor = True
        '
        'dgvReports
        '
        Me.dgvReports.AllowUserToOrderColumns = True
        Me.dgvReports.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvReports.Location = New System.Drawing.Point(450, 10)
        Me.dgvReports.Name = "dgvReports"
        Me.dgvReports.Size = New System.Drawing.Size(819, 553)
        Me.dgvReports.TabIndex = 63
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel3.Controls.Add(Me.lblV7)
        Me.Panel3.Controls.Add(Me.lbl7)
        Me.Panel3.Controls.Add(Me.lblV6)
        Me.Panel3.Controls.Add(Me.lbl6)
        Me.Panel3.Controls.Add(Me.lblV5)
        Me.Panel3.Controls.Add(Me.lbl5)
        Me.Panel3.Controls.Add(Me.lblV4)
        Me.Panel3.Controls.Add(Me.lbl4)
        Me.Panel3.Controls.Add(Me.lblV3)
        Me.Panel3.Controls.Add(Me.lbl3)
        Me.Panel3.Controls.Add(Me.lblV2)
        Me.Panel3.Controls.Add(Me.lbl2)
        Me.Panel3.Controls.Add(Me.lblV1)
        Me.Panel3.Controls.Add(Me.lbl1)
        Me.Panel3.Location = New System.Drawing.Point(36, 338)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(364, 222)
        Me.Panel3.TabIndex = 64
        '
        'lblV7
        '
        Me.lblV7.AutoSize = True
        Me.lblV7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV7.ForeColor = System.Drawing.Color.DarkRed
        Me.lblV7.Location = New System.Drawing.Point(113, 175)
        Me.lblV7.Name = "lblV7"
        Me.lblV7.Size = New System.Drawing.Size(57, 17)
        Me.lblV7.TabIndex = 13
        Me.lblV7.Text = "Label7"
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.ForeColor = System.Drawing.Color.White
        Me.lbl7.Location = New System.Drawing.Point(10, 175)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(51, 17)
        Me.lbl7.TabIndex = 12
        Me.lbl7.Text = "Label1"
        '
        'lblV6
        '
        Me.lblV6.AutoSize = True
        Me.lblV6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV6.ForeColor = System.Drawing.Color.DarkRed
        Me.lblV6.Location = New System.Drawing.Point(113, 148)
        Me.lblV6.Name = "lblV6"
        Me.lblV6.Size = New System.Drawing.Size(57, 17)
        Me.lblV6.TabIndex = 11
        Me.lblV6.Text = "Label1"
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.ForeColor = System.Drawing.Color.White
        Me.lbl6.Location = New System.Drawing.Point(10, 148)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(51, 17)
        Me.lbl6.TabIndex = 10
        Me.lbl6.Text = "Label1"
        '
        'lblV5
        '
        Me.lblV5.AutoSize = True
        Me.lblV5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV5.ForeColor = System.Drawing.Color.DarkRed
        Me.lblV5.Location = New System.Drawing.Point(113, 120)
        Me.lblV5.Name = "lblV5"
        Me.lblV5.Size = New System.Drawing.Size(66, 17)
        Me.lblV5.TabIndex = 9
        Me.lblV5.Text = "Label12"
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.ForeColor = System.Drawing.Color.White
        Me.lbl5.Location = New System.Drawing.Point(10, 120)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(51, 17)
        Me.lbl5.TabIndex = 8
        Me.lbl5.Text = "Label1"
        '
        'lblV4
        '
        Me.lblV4.AutoSize = True
        Me.lblV4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV4.ForeColor = System.Drawing.Color.DarkRed
        Me.lblV4.Location = New System.Drawing.Point(113, 93)
        Me.lblV4.Name = "lblV4"
        Me.lblV4.Size = New System.Drawing.Size(57, 17)
        Me.lblV4.TabIndex = 7
        Me.lblV4.Text = "Label3"
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.ForeColor = System.Drawing.Color.White
        Me.lbl4.Location = New System.Drawing.Point(10, 93)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(51, 17)
        Me.lbl4.TabIndex = 6
        Me.lbl4.Text = "Label1"
        '
        'lblV3
        '
        Me.lblV3.AutoSize = True
        Me.lblV3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV3.ForeColor = System.Drawing.Color.DarkRed
        Me.lblV3.Location = New System.Drawing.Point(113, 66)
        Me.lblV3.Name = "lblV3"
        Me.lblV3.Size = New System.Drawing.Size(57, 17)
        Me.lblV3.TabIndex = 5
        Me.lblV3.Text = "Label1"
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.ForeColor = System.Drawing.Color.White
        Me.lbl3.Location = New System.Drawing.Point(10, 66)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(51, 17)
        Me.lbl3.TabIndex = 4
        Me.lbl3.Text = "Label1"
        '
        'lblV2
        '
        Me.lblV2.AutoSize = True
        Me.lblV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV2.ForeColor = System.Drawing.Color.DarkRed
        Me.lblV2.Location = New System.Drawing.Point(113, 38)
        Me.lblV2.Name = "lblV2"
        Me.lblV2.Size = New System.Drawing.Size(57, 17)
        Me.lblV2.TabIndex = 3
        Me.lblV2.Text = "Label1"
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.ForeColor = System.Drawing.Color.White
        Me.lbl2.Location = New System.Drawing.Point(10, 38)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(51, 17)
        Me.lbl2.TabIndex = 2
        Me.lbl2.Text = "Label1"
        '
        'lblV1
        '
        Me.lblV1.AutoSize = True
        Me.lblV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV1.ForeColor = System.Drawing.Color.DarkRed
        Me.lblV1.Location = New System.Drawing.Point(113, 11)
        Me.lblV1.Name = "lblV1"
        Me.lblV1.Size = New System.Drawing.Size(57, 17)
        Me.lblV1.TabIndex = 1
        Me.lblV1.Text = "Label1"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.Color.White
        Me.lbl1.Location = New System.Drawing.Point(10, 11)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(51, 17)
        Me.lbl1.TabIndex = 0
        Me.lbl1.Text = "Label1"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel1.Controls.Add(Me.btnExcel)
        Me.Panel1.Controls.Add(Me.btnPrintReciept)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Controls.Add(Me.cmdView)
        Me.Panel1.Location = New System.Drawing.Point(12, 282)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(432, 50)
        Me.Panel1.TabIndex = 65
        '
        'btnExcel
        '
        Me.btnExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.Location = New System.Drawing.Point(283, 3)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(67, 44)
        Me.btnExcel.TabIndex = 44
        Me.btnExcel.Text = "&Export To" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Excel"
        Me.btnExcel.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'btnPrintReciept
        '
        Me.btnPrintReciept.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintReciept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintReciept.Location = New System.Drawing.Point(163, 3)
        Me.btnPrintReciept.Name = "btnPrintReciept"
        Me.btnPrintReciept.Size = New System.Drawing.Size(95, 44)
        Me.btnPrintReciept.TabIndex = 43
        Me.btnPrintReciept.Text = "&Print to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reciept printer"
        Me.btnPrintReciept.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnPrintReciept.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(82, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(61, 44)
        Me.btnPrint.TabIndex = 42
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Red
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.White
        Me.cmdExit.Location = New System.Drawing.Point(364, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(65, 44)
        Me.cmdExit.TabIndex = 41
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdView
        '
        Me.cmdView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdView.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdView.Location = New System.Drawing.Point(4, 3)
        Me.cmdView.Name = "cmdView"
        Me.cmdView.Size = New System.Drawing.Size(61, 44)
        Me.cmdView.TabIndex = 1
        Me.cmdView.Text = "&View"
        Me.cmdView.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdView.UseVisualStyleBackColor = True
        '
        'pnlDate
        '
        Me.pnlDate.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.pnlDate.Controls.Add(Me.Label10)
        Me.pnlDate.Controls.Add(Me.dtpFrom)
        Me.pnlDate.Controls.Add(Me.Label16)
        Me.pnlDate.Controls.Add(Me.dtpTo)
        Me.pnlDate.Location = New System.Drawing.Point(72, 10)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(372, 39)
        Me.pnlDate.TabIndex = 66
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(199, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 17)
        Me.Label10.TabIndex = 63
        Me.Label10.Text = "To Date"
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = ""
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(96, 10)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(97, 20)
        Me.dtpFrom.TabIndex = 60
        Me.dtpFrom.Value = New Date(2013, 11, 1, 12, 16, 5, 0)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(8, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 17)
        Me.Label16.TabIndex = 61
        Me.Label16.Text = "From Date"
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = ""
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(264, 10)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(97, 20)
        Me.dtpTo.TabIndex = 62
        Me.dtpTo.Value = New Date(2013, 11, 1, 12, 16, 5, 0)
        '
        'rbStock
        '
        Me.rbStock.AutoSize = True
        Me.rbStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbStock.ForeColor = System.Drawing.Color.White
        Me.rbStock.Location = New System.Drawing.Point(295, 135)
        Me.rbStock.Name = "rbStock"
        Me.rbStock.Size = New System.Drawing.Size(142, 21)
        Me.rbStock.TabIndex = 72
        Me.rbStock.TabStop = True
        Me.rbStock.Text = "Stock Vendor wise"
        Me.rbStock.UseVisualStyleBackColor = True
        '
        'frmReportPurchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1274, 572)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlDate)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.dgvReports)
        Me.Controls.Add(Me.chkToday)
        Me.Controls.Add(Me.pnlEntry)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmReportPurchase"
        Me.Text = "frmReportPurchase"
        Me.pnlEntry.ResumeLayout(False)
        Me.pnlEntry.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgvReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkToday As System.Windows.Forms.CheckBox
    Friend WithEvents pnlEntry As System.Windows.Forms.Panel
    Friend WithEvents cboTax As System.Windows.Forms.ComboBox
    Friend WithEvents rbTax As System.Windows.Forms.RadioButton
    Friend WithEvents cboBillNo As System.Windows.Forms.ComboBox
    Friend WithEvents rbBill As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboName As System.Windows.Forms.ComboBox
    Friend WithEvents dgvReports As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblV7 As System.Windows.Forms.Label
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents lblV6 As System.Windows.Forms.Label
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents lblV5 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents lblV4 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lblV3 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lblV2 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lblV1 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents btnPrintReciept As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdView As System.Windows.Forms.Button
    Friend WithEvents rbSale As System.Windows.Forms.RadioButton
    Friend WithEvents rbReturn As System.Windows.Forms.RadioButton
    Friend WithEvents rbPartPayment As System.Windows.Forms.RadioButton
    Friend WithEvents rbName As System.Windows.Forms.RadioButton
    Friend WithEvents rbSaleItem As System.Windows.Forms.RadioButton
    Friend WithEvents pnlDate As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbStock As System.Windows.Forms.RadioButton
End Class
