<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportStock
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.dgvReports = New System.Windows.Forms.DataGridView()
        Me.pnlDate = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.btnPrintReciept = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdView = New System.Windows.Forms.Button()
        Me.pnlProductFilter = New System.Windows.Forms.Panel()
        Me.rbQty0 = New System.Windows.Forms.RadioButton()
        Me.rbSizewise = New System.Windows.Forms.RadioButton()
        Me.rbCurrent = New System.Windows.Forms.RadioButton()
        Me.cboBrand = New System.Windows.Forms.ComboBox()
        Me.rbFastMoving = New System.Windows.Forms.RadioButton()
        Me.chkColor = New System.Windows.Forms.CheckBox()
        Me.chkStyle = New System.Windows.Forms.CheckBox()
        Me.chkSize = New System.Windows.Forms.CheckBox()
        Me.chkDesc = New System.Windows.Forms.CheckBox()
        Me.chkBrand = New System.Windows.Forms.CheckBox()
        Me.chkCategory = New System.Windows.Forms.CheckBox()
        Me.chkMain = New System.Windows.Forms.CheckBox()
        Me.rbBoth = New System.Windows.Forms.RadioButton()
        Me.rbPurchase = New System.Windows.Forms.RadioButton()
        Me.rbSale = New System.Windows.Forms.RadioButton()
        Me.cboColor = New System.Windows.Forms.ComboBox()
        Me.cboStyleCode = New System.Windows.Forms.ComboBox()
        Me.cboDescription = New System.Windows.Forms.ComboBox()
        Me.cboMainCat = New System.Windows.Forms.ComboBox()
        Me.cboSize = New System.Windows.Forms.ComboBox()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.chkToday = New System.Windows.Forms.CheckBox()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDate.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlProductFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(159, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 17)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "To Date"
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = ""
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFrom.Location = New System.Drawing.Point(75, 12)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(81, 20)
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
        Me.Panel3.Location = New System.Drawing.Point(12, 363)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(364, 200)
        Me.Panel3.TabIndex = 63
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
        'dtpTo
        '
        Me.dtpTo.CustomFormat = ""
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpTo.Location = New System.Drawing.Point(217, 12)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(80, 20)
        Me.dtpTo.TabIndex = 58
        Me.dtpTo.Value = New Date(2017, 6, 25, 0, 0, 0, 0)
        '
        'dgvReports
        '
        Me.dgvReports.AllowUserToOrderColumns = True
        Me.dgvReports.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvReports.Location = New System.Drawing.Point(384, 12)
        Me.dgvReports.Name = "dgvReports"
        Me.dgvReports.Size = New System.Drawing.Size(882, 553)
        Me.dgvReports.TabIndex = 64
        '
        'pnlDate
        '
        Me.pnlDate.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlDate.Controls.Add(Me.dtpTo)
        Me.pnlDate.Controls.Add(Me.Label10)
        Me.pnlDate.Controls.Add(Me.dtpFrom)
        Me.pnlDate.Controls.Add(Me.Label16)
        Me.pnlDate.Location = New System.Drawing.Point(75, 12)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(301, 42)
        Me.pnlDate.TabIndex = 62
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel1.Controls.Add(Me.btnExcel)
        Me.Panel1.Controls.Add(Me.btnPrintReciept)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Controls.Add(Me.cmdView)
        Me.Panel1.Location = New System.Drawing.Point(12, 307)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(364, 50)
        Me.Panel1.TabIndex = 60
        '
        'btnExcel
        '
        Me.btnExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.Location = New System.Drawing.Point(227, 3)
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
        Me.btnPrintReciept.Location = New System.Drawing.Point(130, 3)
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
        Me.btnPrint.Location = New System.Drawing.Point(67, 3)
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
        Me.cmdExit.Location = New System.Drawing.Point(296, 3)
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
        'pnlProductFilter
        '
        Me.pnlProductFilter.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlProductFilter.Controls.Add(Me.rbQty0)
        Me.pnlProductFilter.Controls.Add(Me.rbSizewise)
        Me.pnlProductFilter.Controls.Add(Me.rbCurrent)
        Me.pnlProductFilter.Controls.Add(Me.cboBrand)
        Me.pnlProductFilter.Controls.Add(Me.rbFastMoving)
        Me.pnlProductFilter.Controls.Add(Me.chkColor)
        Me.pnlProductFilter.Controls.Add(Me.chkStyle)
        Me.pnlProductFilter.Controls.Add(Me.chkSize)
        Me.pnlProductFilter.Controls.Add(Me.chkDesc)
        Me.pnlProductFilter.Controls.Add(Me.chkBrand)
        Me.pnlProductFilter.Controls.Add(Me.chkCategory)
        Me.pnlProductFilter.Controls.Add(Me.chkMain)
        Me.pnlProductFilter.Controls.Add(Me.rbBoth)
        Me.pnlProductFilter.Controls.Add(Me.rbPurchase)
        Me.pnlProductFilter.Controls.Add(Me.rbSale)
        Me.pnlProductFilter.Controls.Add(Me.cboColor)
        Me.pnlProductFilter.Controls.Add(Me.cboStyleCode)
        Me.pnlProductFilter.Controls.Add(Me.cboDescription)
        Me.pnlProductFilter.Controls.Add(Me.cboMainCat)
        Me.pnlProductFilter.Controls.Add(Me.cboSize)
        Me.pnlProductFilter.Controls.Add(Me.cboCategory)
        Me.pnlProductFilter.Location = New System.Drawing.Point(12, 59)
        Me.pnlProductFilter.Name = "pnlProductFilter"
        Me.pnlProductFilter.Size = New System.Drawing.Size(364, 242)
        Me.pnlProductFilter.TabIndex = 65
        '
        'rbQty0
        '
        Me.rbQty0.AutoSize = True
        Me.rbQty0.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbQty0.ForeColor = System.Drawing.Color.White
        Me.rbQty0.Location = New System.Drawing.Point(6, 218)
        Me.rbQty0.Name = "rbQty0"
        Me.rbQty0.Size = New System.Drawing.Size(176, 21)
        Me.rbQty0.TabIndex = 88
        Me.rbQty0.Text = "Filtered stock with 0 Qty"
        Me.rbQty0.UseVisualStyleBackColor = True
        '
        'rbSizewise
        '
        Me.rbSizewise.AutoSize = True
        Me.rbSizewise.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSizewise.ForeColor = System.Drawing.Color.White
        Me.rbSizewise.Location = New System.Drawing.Point(279, 197)
        Me.rbSizewise.Name = "rbSizewise"
        Me.rbSizewise.Size = New System.Drawing.Size(84, 21)
        Me.rbSizewise.TabIndex = 87
        Me.rbSizewise.Text = "Size wise"
        Me.rbSizewise.UseVisualStyleBackColor = True
        '
        'rbCurrent
        '
        Me.rbCurrent.AutoSize = True
        Me.rbCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCurrent.ForeColor = System.Drawing.Color.White
        Me.rbCurrent.Location = New System.Drawing.Point(130, 167)
        Me.rbCurrent.Name = "rbCurrent"
        Me.rbCurrent.Size = New System.Drawing.Size(200, 21)
        Me.rbCurrent.TabIndex = 86
        Me.rbCurrent.Text = "Current Stock (Select Filter)"
        Me.rbCurrent.UseVisualStyleBackColor = True
        '
        'cboBrand
        '
        Me.cboBrand.FormattingEnabled = True
        Me.cboBrand.Location = New System.Drawing.Point(130, 52)
        Me.cboBrand.Name = "cboBrand"
        Me.cboBrand.Size = New System.Drawing.Size(197, 21)
        Me.cboBrand.TabIndex = 85
        Me.cboBrand.Tag = "2"
        '
        'rbFastMoving
        '
        Me.rbFastMoving.AutoSize = True
        Me.rbFastMoving.Checked = True
        Me.rbFastMoving.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFastMoving.ForeColor = System.Drawing.Color.White
        Me.rbFastMoving.Location = New System.Drawing.Point(6, 166)
        Me.rbFastMoving.Name = "rbFastMoving"
        Me.rbFastMoving.Size = New System.Drawing.Size(102, 21)
        Me.rbFastMoving.TabIndex = 84
        Me.rbFastMoving.TabStop = True
        Me.rbFastMoving.Text = "Fast Moving"
        Me.rbFastMoving.UseVisualStyleBackColor = True
        '
        'chkColor
        '
        Me.chkColor.AutoSize = True
        Me.chkColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkColor.ForeColor = System.Drawing.Color.White
        Me.chkColor.Location = New System.Drawing.Point(6, 140)
        Me.chkColor.Name = "chkColor"
        Me.chkColor.Size = New System.Drawing.Size(60, 21)
        Me.chkColor.TabIndex = 83
        Me.chkColor.Text = "Color"
        Me.chkColor.UseVisualStyleBackColor = True
        '
        'chkStyle
        '
        Me.chkStyle.AutoSize = True
        Me.chkStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStyle.ForeColor = System.Drawing.Color.White
        Me.chkStyle.Location = New System.Drawing.Point(6, 118)
        Me.chkStyle.Name = "chkStyle"
        Me.chkStyle.Size = New System.Drawing.Size(95, 21)
        Me.chkStyle.TabIndex = 82
        Me.chkStyle.Text = "Style Code"
        Me.chkStyle.UseVisualStyleBackColor = True
        '
        'chkSize
        '
        Me.chkSize.AutoSize = True
        Me.chkSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSize.ForeColor = System.Drawing.Color.White
        Me.chkSize.Location = New System.Drawing.Point(6, 96)
        Me.chkSize.Name = "chkSize"
        Me.chkSize.Size = New System.Drawing.Size(54, 21)
        Me.chkSize.TabIndex = 81
        Me.chkSize.Text = "Size"
        Me.chkSize.UseVisualStyleBackColor = True
        '
        'chkDesc
        '
        Me.chkDesc.AutoSize = True
        Me.chkDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDesc.ForeColor = System.Drawing.Color.White
        Me.chkDesc.Location = New System.Drawing.Point(6, 74)
        Me.chkDesc.Name = "chkDesc"
        Me.chkDesc.Size = New System.Drawing.Size(98, 21)
        Me.chkDesc.TabIndex = 80
        Me.chkDesc.Text = "Description"
        Me.chkDesc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDesc.UseVisualStyleBackColor = True
        '
        'chkBrand
        '
        Me.chkBrand.AutoSize = True
        Me.chkBrand.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBrand.ForeColor = System.Drawing.Color.White
        Me.chkBrand.Location = New System.Drawing.Point(6, 52)
        Me.chkBrand.Name = "chkBrand"
        Me.chkBrand.Size = New System.Drawing.Size(65, 21)
        Me.chkBrand.TabIndex = 79
        Me.chkBrand.Text = "Brand"
        Me.chkBrand.UseVisualStyleBackColor = True
        '
        'chkCategory
        '
        Me.chkCategory.AutoSize = True
        Me.chkCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCategory.ForeColor = System.Drawing.Color.White
        Me.chkCategory.Location = New System.Drawing.Point(6, 30)
        Me.chkCategory.Name = "chkCategory"
        Me.chkCategory.Size = New System.Drawing.Size(84, 21)
        Me.chkCategory.TabIndex = 78
        Me.chkCategory.Text = "Category"
        Me.chkCategory.UseVisualStyleBackColor = True
        '
        'chkMain
        '
        Me.chkMain.AutoSize = True
        Me.chkMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMain.ForeColor = System.Drawing.Color.White
        Me.chkMain.Location = New System.Drawing.Point(6, 8)
        Me.chkMain.Name = "chkMain"
        Me.chkMain.Size = New System.Drawing.Size(119, 21)
        Me.chkMain.TabIndex = 77
        Me.chkMain.Text = "Main-Category"
        Me.chkMain.UseVisualStyleBackColor = True
        '
        'rbBoth
        '
        Me.rbBoth.AutoSize = True
        Me.rbBoth.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBoth.ForeColor = System.Drawing.Color.White
        Me.rbBoth.Location = New System.Drawing.Point(164, 198)
        Me.rbBoth.Name = "rbBoth"
        Me.rbBoth.Size = New System.Drawing.Size(55, 21)
        Me.rbBoth.TabIndex = 69
        Me.rbBoth.Text = "Both"
        Me.rbBoth.UseVisualStyleBackColor = True
        '
        'rbPurchase
        '
        Me.rbPurchase.AutoSize = True
        Me.rbPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPurchase.ForeColor = System.Drawing.Color.White
        Me.rbPurchase.Location = New System.Drawing.Point(69, 197)
        Me.rbPurchase.Name = "rbPurchase"
        Me.rbPurchase.Size = New System.Drawing.Size(86, 21)
        Me.rbPurchase.TabIndex = 68
        Me.rbPurchase.Text = "Purchase"
        Me.rbPurchase.UseVisualStyleBackColor = True
        '
        'rbSale
        '
        Me.rbSale.AutoSize = True
        Me.rbSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSale.ForeColor = System.Drawing.Color.White
        Me.rbSale.Location = New System.Drawing.Point(6, 197)
        Me.rbSale.Name = "rbSale"
        Me.rbSale.Size = New System.Drawing.Size(54, 21)
        Me.rbSale.TabIndex = 67
        Me.rbSale.Text = "Sale"
        Me.rbSale.UseVisualStyleBackColor = True
        '
        'cboColor
        '
        Me.cboColor.FormattingEnabled = True
        Me.cboColor.Location = New System.Drawing.Point(130, 140)
        Me.cboColor.Name = "cboColor"
        Me.cboColor.Size = New System.Drawing.Size(197, 21)
        Me.cboColor.TabIndex = 13
        Me.cboColor.Tag = "6"
        '
        'cboStyleCode
        '
        Me.cboStyleCode.FormattingEnabled = True
        Me.cboStyleCode.Location = New System.Drawing.Point(130, 118)
        Me.cboStyleCode.Name = "cboStyleCode"
        Me.cboStyleCode.Size = New System.Drawing.Size(197, 21)
        Me.cboStyleCode.TabIndex = 11
        Me.cboStyleCode.Tag = "5"
        '
        'cboDescription
        '
        Me.cboDescription.FormattingEnabled = True
        Me.cboDescription.Location = New System.Drawing.Point(130, 74)
        Me.cboDescription.Name = "cboDescription"
        Me.cboDescription.Size = New System.Drawing.Size(197, 21)
        Me.cboDescription.TabIndex = 9
        Me.cboDescription.Tag = "3"
        '
        'cboMainCat
        '
        Me.cboMainCat.FormattingEnabled = True
        Me.cboMainCat.Location = New System.Drawing.Point(130, 8)
        Me.cboMainCat.Name = "cboMainCat"
        Me.cboMainCat.Size = New System.Drawing.Size(197, 21)
        Me.cboMainCat.TabIndex = 17
        Me.cboMainCat.Tag = "0"
        '
        'cboSize
        '
        Me.cboSize.FormattingEnabled = True
        Me.cboSize.Location = New System.Drawing.Point(130, 96)
        Me.cboSize.Name = "cboSize"
        Me.cboSize.Size = New System.Drawing.Size(197, 21)
        Me.cboSize.TabIndex = 15
        Me.cboSize.Tag = "4"
        '
        'cboCategory
        '
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(130, 30)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(197, 21)
        Me.cboCategory.TabIndex = 5
        Me.cboCategory.Tag = "1"
        '
        'chkToday
        '
        Me.chkToday.AutoSize = True
        Me.chkToday.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToday.ForeColor = System.Drawing.Color.Black
        Me.chkToday.Location = New System.Drawing.Point(7, 22)
        Me.chkToday.Name = "chkToday"
        Me.chkToday.Size = New System.Drawing.Size(67, 21)
        Me.chkToday.TabIndex = 66
        Me.chkToday.Text = "Today"
        Me.chkToday.UseVisualStyleBackColor = True
        '
        'frmReportStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1278, 575)
        Me.Controls.Add(Me.chkToday)
        Me.Controls.Add(Me.pnlProductFilter)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.dgvReports)
        Me.Controls.Add(Me.pnlDate)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmReportStock"
        Me.Text = "Report Stock"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgvReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.pnlProductFilter.ResumeLayout(False)
        Me.pnlProductFilter.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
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
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgvReports As System.Windows.Forms.DataGridView
    Friend WithEvents pnlDate As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents btnPrintReciept As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdView As System.Windows.Forms.Button
    Friend WithEvents pnlProductFilter As System.Windows.Forms.Panel
    Friend WithEvents cboMainCat As System.Windows.Forms.ComboBox
    Friend WithEvents cboSize As System.Windows.Forms.ComboBox
    Friend WithEvents cboColor As System.Windows.Forms.ComboBox
    Friend WithEvents cboStyleCode As System.Windows.Forms.ComboBox
    Friend WithEvents cboDescription As System.Windows.Forms.ComboBox
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents rbPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents rbSale As System.Windows.Forms.RadioButton
    Friend WithEvents rbBoth As System.Windows.Forms.RadioButton
    Friend WithEvents chkMain As System.Windows.Forms.CheckBox
    Friend WithEvents chkCategory As System.Windows.Forms.CheckBox
    Friend WithEvents chkDesc As System.Windows.Forms.CheckBox
    Friend WithEvents chkBrand As System.Windows.Forms.CheckBox
    Friend WithEvents chkColor As System.Windows.Forms.CheckBox
    Friend WithEvents chkStyle As System.Windows.Forms.CheckBox
    Friend WithEvents chkSize As System.Windows.Forms.CheckBox
    Friend WithEvents rbFastMoving As System.Windows.Forms.RadioButton
    Friend WithEvents cboBrand As System.Windows.Forms.ComboBox
    Friend WithEvents chkToday As System.Windows.Forms.CheckBox
    Friend WithEvents rbCurrent As System.Windows.Forms.RadioButton
    Friend WithEvents rbSizewise As System.Windows.Forms.RadioButton
    Friend WithEvents rbQty0 As System.Windows.Forms.RadioButton
End Class
