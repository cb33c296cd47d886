<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSale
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
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.btnPrintReciept = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdView = New System.Windows.Forms.Button()
        Me.pnlEntry = New System.Windows.Forms.Panel()
        Me.chkItemwise = New System.Windows.Forms.CheckBox()
        Me.llSDSA = New System.Windows.Forms.LinkLabel()
        Me.rbSummary = New System.Windows.Forms.RadioButton()
        Me.rbCardSwap = New System.Windows.Forms.RadioButton()
        Me.cboApproval = New System.Windows.Forms.ComboBox()
        Me.rbApproval = New System.Windows.Forms.RadioButton()
        Me.rbCashTransaction = New System.Windows.Forms.RadioButton()
        Me.rbReturn = New System.Windows.Forms.RadioButton()
        Me.rbDate = New System.Windows.Forms.RadioButton()
        Me.cboSeller = New System.Windows.Forms.ComboBox()
        Me.rbSeller = New System.Windows.Forms.RadioButton()
        Me.cboTax = New System.Windows.Forms.ComboBox()
        Me.rbTax = New System.Windows.Forms.RadioButton()
        Me.cboInvoice = New System.Windows.Forms.ComboBox()
        Me.rbInvoice = New System.Windows.Forms.RadioButton()
        Me.cboName = New System.Windows.Forms.ComboBox()
        Me.rbName = New System.Windows.Forms.RadioButton()
        Me.pnlDate = New System.Windows.Forms.Panel()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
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
        Me.dgvReports = New System.Windows.Forms.DataGridView()
        Me.pnlHelp = New System.Windows.Forms.Panel()
        Me.btnHelpExit = New System.Windows.Forms.Button()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.chkToday = New System.Windows.Forms.CheckBox()
        Me.chkItemInvoice = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.pnlEntry.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel1.Controls.Add(Me.btnExcel)
        Me.Panel1.Controls.Add(Me.btnPrintReciept)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Controls.Add(Me.cmdView)
        Me.Panel1.Location = New System.Drawing.Point(12, 287)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(388, 50)
        Me.Panel1.TabIndex = 53
        '
        'btnExcel
        '
        Me.btnExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.Location = New System.Drawing.Point(245, 3)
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
        Me.btnPrintReciept.Location = New System.Drawing.Point(141, 3)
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
        Me.btnPrint.Location = New System.Drawing.Point(71, 3)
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
        Me.cmdExit.Location = New System.Drawing.Point(320, 3)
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
        'pnlEntry
        '
        Me.pnlEntry.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.pnlEntry.Controls.Add(Me.chkItemInvoice)
        Me.pnlEntry.Controls.Add(Me.chkItemwise)
        Me.pnlEntry.Controls.Add(Me.llSDSA)
        Me.pnlEntry.Controls.Add(Me.rbSummary)
        Me.pnlEntry.Controls.Add(Me.rbCardSwap)
        Me.pnlEntry.Controls.Add(Me.cboApproval)
        Me.pnlEntry.Controls.Add(Me.rbApproval)
        Me.pnlEntry.Controls.Add(Me.rbCashTransaction)
        Me.pnlEntry.Controls.Add(Me.rbReturn)
        Me.pnlEntry.Controls.Add(Me.rbDate)
        Me.pnlEntry.Controls.Add(Me.cboSeller)
        Me.pnlEntry.Controls.Add(Me.rbSeller)
        Me.pnlEntry.Controls.Add(Me.cboTax)
        Me.pnlEntry.Controls.Add(Me.rbTax)
        Me.pnlEntry.Controls.Add(Me.cboInvoice)
        Me.pnlEntry.Controls.Add(Me.rbInvoice)
        Me.pnlEntry.Controls.Add(Me.cboName)
        Me.pnlEntry.Controls.Add(Me.rbName)
        Me.pnlEntry.Location = New System.Drawing.Point(12, 59)
        Me.pnlEntry.Name = "pnlEntry"
        Me.pnlEntry.Size = New System.Drawing.Size(388, 222)
        Me.pnlEntry.TabIndex = 54
        '
        'chkItemwise
        '
        Me.chkItemwise.AutoSize = True
        Me.chkItemwise.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkItemwise.ForeColor = System.Drawing.Color.White
        Me.chkItemwise.Location = New System.Drawing.Point(299, 90)
        Me.chkItemwise.Name = "chkItemwise"
        Me.chkItemwise.Size = New System.Drawing.Size(80, 21)
        Me.chkItemwise.TabIndex = 71
        Me.chkItemwise.Text = "Itemwise"
        Me.chkItemwise.UseVisualStyleBackColor = True
        '
        'llSDSA
        '
        Me.llSDSA.AutoSize = True
        Me.llSDSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llSDSA.ForeColor = System.Drawing.Color.White
        Me.llSDSA.LinkColor = System.Drawing.Color.Crimson
        Me.llSDSA.Location = New System.Drawing.Point(195, 172)
        Me.llSDSA.Name = "llSDSA"
        Me.llSDSA.Size = New System.Drawing.Size(19, 20)
        Me.llSDSA.TabIndex = 70
        Me.llSDSA.TabStop = True
        Me.llSDSA.Text = "?"
        '
        'rbSummary
        '
        Me.rbSummary.AutoSize = True
        Me.rbSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSummary.ForeColor = System.Drawing.Color.White
        Me.rbSummary.Location = New System.Drawing.Point(12, 171)
        Me.rbSummary.Name = "rbSummary"
        Me.rbSummary.Size = New System.Drawing.Size(183, 21)
        Me.rbSummary.TabIndex = 69
        Me.rbSummary.TabStop = True
        Me.rbSummary.Text = "Single Date Sale Amount"
        Me.rbSummary.UseVisualStyleBackColor = True
        '
        'rbCardSwap
        '
        Me.rbCardSwap.AutoSize = True
        Me.rbCardSwap.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCardSwap.ForeColor = System.Drawing.Color.White
        Me.rbCardSwap.Location = New System.Drawing.Point(240, 145)
        Me.rbCardSwap.Name = "rbCardSwap"
        Me.rbCardSwap.Size = New System.Drawing.Size(115, 21)
        Me.rbCardSwap.TabIndex = 68
        Me.rbCardSwap.TabStop = True
        Me.rbCardSwap.Text = "Card Payment"
        Me.rbCardSwap.UseVisualStyleBackColor = True
        '
        'cboApproval
        '
        Me.cboApproval.FormattingEnabled = True
        Me.cboApproval.Location = New System.Drawing.Point(104, 118)
        Me.cboApproval.Name = "cboApproval"
        Me.cboApproval.Size = New System.Drawing.Size(250, 21)
        Me.cboApproval.TabIndex = 67
        '
        'rbApproval
        '
        Me.rbApproval.AutoSize = True
        Me.rbApproval.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbApproval.ForeColor = System.Drawing.Color.White
        Me.rbApproval.Location = New System.Drawing.Point(12, 116)
        Me.rbApproval.Name = "rbApproval"
        Me.rbApproval.Size = New System.Drawing.Size(82, 21)
        Me.rbApproval.TabIndex = 66
        Me.rbApproval.TabStop = True
        Me.rbApproval.Text = "Approval"
        Me.rbApproval.UseVisualStyleBackColor = True
        '
        'rbCashTransaction
        '
        Me.rbCashTransaction.AutoSize = True
        Me.rbCashTransaction.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCashTransaction.ForeColor = System.Drawing.Color.White
        Me.rbCashTransaction.Location = New System.Drawing.Point(12, 198)
        Me.rbCashTransaction.Name = "rbCashTransaction"
        Me.rbCashTransaction.Size = New System.Drawing.Size(137, 21)
        Me.rbCashTransaction.TabIndex = 65
        Me.rbCashTransaction.TabStop = True
        Me.rbCashTransaction.Text = "Cash Transaction"
        Me.rbCashTransaction.UseVisualStyleBackColor = True
        '
        'rbReturn
        '
        Me.rbReturn.AutoSize = True
        Me.rbReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReturn.ForeColor = System.Drawing.Color.White
        Me.rbReturn.Location = New System.Drawing.Point(240, 172)
        Me.rbReturn.Name = "rbReturn"
        Me.rbReturn.Size = New System.Drawing.Size(76, 21)
        Me.rbReturn.TabIndex = 64
        Me.rbReturn.TabStop = True
        Me.rbReturn.Text = "Returns"
        Me.rbReturn.UseVisualStyleBackColor = True
        '
        'rbDate
        '
        Me.rbDate.AutoSize = True
        Me.rbDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDate.ForeColor = System.Drawing.Color.White
        Me.rbDate.Location = New System.Drawing.Point(12, 145)
        Me.rbDate.Name = "rbDate"
        Me.rbDate.Size = New System.Drawing.Size(152, 21)
        Me.rbDate.TabIndex = 63
        Me.rbDate.TabStop = True
        Me.rbDate.Text = "Sale between Dates"
        Me.rbDate.UseVisualStyleBackColor = True
        '
        'cboSeller
        '
        Me.cboSeller.FormattingEnabled = True
        Me.cboSeller.Location = New System.Drawing.Point(105, 91)
        Me.cboSeller.Name = "cboSeller"
        Me.cboSeller.Size = New System.Drawing.Size(191, 21)
        Me.cboSeller.TabIndex = 62
        '
        'rbSeller
        '
        Me.rbSeller.AutoSize = True
        Me.rbSeller.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSeller.ForeColor = System.Drawing.Color.White
        Me.rbSeller.Location = New System.Drawing.Point(12, 89)
        Me.rbSeller.Name = "rbSeller"
        Me.rbSeller.Size = New System.Drawing.Size(62, 21)
        Me.rbSeller.TabIndex = 61
        Me.rbSeller.TabStop = True
        Me.rbSeller.Text = "Seller"
        Me.rbSeller.UseVisualStyleBackColor = True
        '
        'cboTax
        '
        Me.cboTax.FormattingEnabled = True
        Me.cboTax.Location = New System.Drawing.Point(105, 64)
        Me.cboTax.Name = "cboTax"
        Me.cboTax.Size = New System.Drawing.Size(250, 21)
        Me.cboTax.TabIndex = 60
        '
        'rbTax
        '
        Me.rbTax.AutoSize = True
        Me.rbTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTax.ForeColor = System.Drawing.Color.White
        Me.rbTax.Location = New System.Drawing.Point(12, 63)
        Me.rbTax.Name = "rbTax"
        Me.rbTax.Size = New System.Drawing.Size(49, 21)
        Me.rbTax.TabIndex = 59
        Me.rbTax.TabStop = True
        Me.rbTax.Text = "Tax"
        Me.rbTax.UseVisualStyleBackColor = True
        '
        'cboInvoice
        '
        Me.cboInvoice.FormattingEnabled = True
        Me.cboInvoice.Location = New System.Drawing.Point(105, 37)
        Me.cboInvoice.Name = "cboInvoice"
        Me.cboInvoice.Size = New System.Drawing.Size(191, 21)
        Me.cboInvoice.TabIndex = 56
        '
        'rbInvoice
        '
        Me.rbInvoice.AutoSize = True
        Me.rbInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbInvoice.ForeColor = System.Drawing.Color.White
        Me.rbInvoice.Location = New System.Drawing.Point(12, 36)
        Me.rbInvoice.Name = "rbInvoice"
        Me.rbInvoice.Size = New System.Drawing.Size(77, 21)
        Me.rbInvoice.TabIndex = 55
        Me.rbInvoice.TabStop = True
        Me.rbInvoice.Text = "Invoices"
        Me.rbInvoice.UseVisualStyleBackColor = True
        '
        'cboName
        '
        Me.cboName.FormattingEnabled = True
        Me.cboName.Location = New System.Drawing.Point(104, 11)
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(250, 21)
        Me.cboName.TabIndex = 54
        '
        'rbName
        '
        Me.rbName.AutoSize = True
        Me.rbName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbName.ForeColor = System.Drawing.Color.White
        Me.rbName.Location = New System.Drawing.Point(12, 9)
        Me.rbName.Name = "rbName"
        Me.rbName.Size = New System.Drawing.Size(63, 21)
        Me.rbName.TabIndex = 53
        Me.rbName.TabStop = True
        Me.rbName.Text = "Name"
        Me.rbName.UseVisualStyleBackColor = True
        '
        'pnlDate
        '
        Me.pnlDate.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlDate.Controls.Add(Me.dtpTo)
        Me.pnlDate.Controls.Add(Me.Label10)
        Me.pnlDate.Controls.Add(Me.dtpFrom)
        Me.pnlDate.Controls.Add(Me.Label16)
        Me.pnlDate.Location = New System.Drawing.Point(81, 12)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(319, 42)
        Me.pnlDate.TabIndex = 57
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = ""
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(224, 12)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(91, 20)
        Me.dtpTo.TabIndex = 58
        Me.dtpTo.Value = New Date(2013, 11, 1, 12, 16, 5, 0)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(168, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 17)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "To Date"
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = ""
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(75, 12)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(91, 20)
        Me.dtpFrom.TabIndex = 56
        Me.dtpFrom.Value = New Date(2013, 11, 1, 12, 16, 5, 0)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(3, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 17)
        Me.Label16.TabIndex = 57
        Me.Label16.Text = "From Date"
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
        Me.Panel3.Location = New System.Drawing.Point(12, 343)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(388, 222)
        Me.Panel3.TabIndex = 58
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
        'dgvReports
        '
        Me.dgvReports.AllowUserToOrderColumns = True
        Me.dgvReports.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvReports.Location = New System.Drawing.Point(406, 12)
        Me.dgvReports.Name = "dgvReports"
        Me.dgvReports.Size = New System.Drawing.Size(797, 553)
        Me.dgvReports.TabIndex = 59
        '
        'pnlHelp
        '
        Me.pnlHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlHelp.Controls.Add(Me.btnHelpExit)
        Me.pnlHelp.Controls.Add(Me.lblHelp)
        Me.pnlHelp.Location = New System.Drawing.Point(406, 122)
        Me.pnlHelp.Name = "pnlHelp"
        Me.pnlHelp.Size = New System.Drawing.Size(343, 212)
        Me.pnlHelp.TabIndex = 60
        Me.pnlHelp.Visible = False
        '
        'btnHelpExit
        '
        Me.btnHelpExit.BackColor = System.Drawing.Color.Red
        Me.btnHelpExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelpExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpExit.ForeColor = System.Drawing.Color.White
        Me.btnHelpExit.Location = New System.Drawing.Point(315, 5)
        Me.btnHelpExit.Name = "btnHelpExit"
        Me.btnHelpExit.Size = New System.Drawing.Size(25, 25)
        Me.btnHelpExit.TabIndex = 59
        Me.btnHelpExit.Text = "X"
        Me.btnHelpExit.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnHelpExit.UseVisualStyleBackColor = False
        '
        'lblHelp
        '
        Me.lblHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.ForeColor = System.Drawing.Color.Black
        Me.lblHelp.Location = New System.Drawing.Point(3, 5)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(311, 207)
        Me.lblHelp.TabIndex = 58
        Me.lblHelp.Text = "Help"
        '
        'chkToday
        '
        Me.chkToday.AutoSize = True
        Me.chkToday.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToday.ForeColor = System.Drawing.Color.Black
        Me.chkToday.Location = New System.Drawing.Point(12, 23)
        Me.chkToday.Name = "chkToday"
        Me.chkToday.Size = New System.Drawing.Size(67, 21)
        Me.chkToday.TabIndex = 61
        Me.chkToday.Text = "Today"
        Me.chkToday.UseVisualStyleBackColor = True
        '
        'chkItemInvoice
        '
        Me.chkItemInvoice.AutoSize = True
        Me.chkItemInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkItemInvoice.ForeColor = System.Drawing.Color.White
        Me.chkItemInvoice.Location = New System.Drawing.Point(299, 37)
        Me.chkItemInvoice.Name = "chkItemInvoice"
        Me.chkItemInvoice.Size = New System.Drawing.Size(80, 21)
        Me.chkItemInvoice.TabIndex = 72
        Me.chkItemInvoice.Text = "Itemwise"
        Me.chkItemInvoice.UseVisualStyleBackColor = True
        '
        'frmReportSale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1215, 577)
        Me.Controls.Add(Me.chkToday)
        Me.Controls.Add(Me.pnlHelp)
        Me.Controls.Add(Me.dgvReports)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.pnlDate)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlEntry)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmReportSale"
        Me.Text = "Report Sale"
        Me.Panel1.ResumeLayout(False)
        Me.pnlEntry.ResumeLayout(False)
        Me.pnlEntry.PerformLayout()
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgvReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHelp.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdView As System.Windows.Forms.Button
    Friend WithEvents pnlEntry As System.Windows.Forms.Panel
    Friend WithEvents cboName As System.Windows.Forms.ComboBox
    Friend WithEvents rbName As System.Windows.Forms.RadioButton
    Friend WithEvents cboInvoice As System.Windows.Forms.ComboBox
    Friend WithEvents rbInvoice As System.Windows.Forms.RadioButton
    Friend WithEvents cboTax As System.Windows.Forms.ComboBox
    Friend WithEvents rbTax As System.Windows.Forms.RadioButton
    Friend WithEvents cboSeller As System.Windows.Forms.ComboBox
    Friend WithEvents rbSeller As System.Windows.Forms.RadioButton
    Friend WithEvents rbReturn As System.Windows.Forms.RadioButton
    Friend WithEvents rbDate As System.Windows.Forms.RadioButton
    Friend WithEvents rbCashTransaction As System.Windows.Forms.RadioButton
    Friend WithEvents cboApproval As System.Windows.Forms.ComboBox
    Friend WithEvents rbApproval As System.Windows.Forms.RadioButton
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnPrintReciept As System.Windows.Forms.Button
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents pnlDate As System.Windows.Forms.Panel
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbl1 As System.Windows.Forms.Label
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
    Friend WithEvents dgvReports As System.Windows.Forms.DataGridView
    Friend WithEvents rbCardSwap As System.Windows.Forms.RadioButton
    Friend WithEvents rbSummary As System.Windows.Forms.RadioButton
    Friend WithEvents llSDSA As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlHelp As System.Windows.Forms.Panel
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents btnHelpExit As System.Windows.Forms.Button
    Friend WithEvents chkToday As System.Windows.Forms.CheckBox
    Friend WithEvents chkItemwise As System.Windows.Forms.CheckBox
    Friend WithEvents chkItemInvoice As System.Windows.Forms.CheckBox
End Class
