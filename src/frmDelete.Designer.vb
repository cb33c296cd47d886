<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDelete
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
        Me.pnlDate = New System.Windows.Forms.Panel()
        Me.rbSale = New System.Windows.Forms.RadioButton()
        Me.rbPurchase = New System.Windows.Forms.RadioButton()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdView = New System.Windows.Forms.Button()
        Me.dgvReports = New System.Windows.Forms.DataGridView()
        Me.gCheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.gSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gBillNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gTax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gGrandtotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.rbHide = New System.Windows.Forms.RadioButton()
        Me.rbWrong = New System.Windows.Forms.RadioButton()
        Me.pnlDate.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDate
        '
        Me.pnlDate.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.pnlDate.Controls.Add(Me.FlowLayoutPanel1)
        Me.pnlDate.Controls.Add(Me.Panel2)
        Me.pnlDate.Controls.Add(Me.chkSelectAll)
        Me.pnlDate.Controls.Add(Me.Label10)
        Me.pnlDate.Controls.Add(Me.dtpFrom)
        Me.pnlDate.Controls.Add(Me.Label16)
        Me.pnlDate.Controls.Add(Me.dtpTo)
        Me.pnlDate.Location = New System.Drawing.Point(7, 12)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(439, 50)
        Me.pnlDate.TabIndex = 67
        '
        'rbSale
        '
        Me.rbSale.AutoSize = True
        Me.rbSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSale.ForeColor = System.Drawing.Color.White
        Me.rbSale.Location = New System.Drawing.Point(108, -1)
        Me.rbSale.Name = "rbSale"
        Me.rbSale.Size = New System.Drawing.Size(54, 21)
        Me.rbSale.TabIndex = 66
        Me.rbSale.TabStop = True
        Me.rbSale.Text = "Sale"
        Me.rbSale.UseVisualStyleBackColor = True
        '
        'rbPurchase
        '
        Me.rbPurchase.AutoSize = True
        Me.rbPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPurchase.ForeColor = System.Drawing.Color.White
        Me.rbPurchase.Location = New System.Drawing.Point(3, -1)
        Me.rbPurchase.Name = "rbPurchase"
        Me.rbPurchase.Size = New System.Drawing.Size(86, 21)
        Me.rbPurchase.TabIndex = 65
        Me.rbPurchase.TabStop = True
        Me.rbPurchase.Text = "Purchase"
        Me.rbPurchase.UseVisualStyleBackColor = True
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectAll.ForeColor = System.Drawing.Color.White
        Me.chkSelectAll.Location = New System.Drawing.Point(11, 30)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(85, 21)
        Me.chkSelectAll.TabIndex = 64
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(274, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 17)
        Me.Label10.TabIndex = 63
        Me.Label10.Text = "To Date"
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = ""
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(96, 3)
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
        Me.Label16.Location = New System.Drawing.Point(8, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 17)
        Me.Label16.TabIndex = 61
        Me.Label16.Text = "From Date"
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = ""
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(339, 3)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(97, 20)
        Me.dtpTo.TabIndex = 62
        Me.dtpTo.Value = New Date(2013, 11, 1, 12, 16, 5, 0)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Controls.Add(Me.cmdView)
        Me.Panel1.Location = New System.Drawing.Point(452, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(227, 50)
        Me.Panel1.TabIndex = 68
        '
        'btnOk
        '
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(82, 3)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(61, 44)
        Me.btnOk.TabIndex = 42
        Me.btnOk.Text = "&Ok"
        Me.btnOk.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Red
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.White
        Me.cmdExit.Location = New System.Drawing.Point(160, 3)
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
        'dgvReports
        '
        Me.dgvReports.AllowUserToOrderColumns = True
        Me.dgvReports.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvReports.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gCheck, Me.gSrNo, Me.gBillNo, Me.gName, Me.gTax, Me.gDate, Me.gGrandtotal})
        Me.dgvReports.Location = New System.Drawing.Point(7, 68)
        Me.dgvReports.Name = "dgvReports"
        Me.dgvReports.Size = New System.Drawing.Size(672, 442)
        Me.dgvReports.TabIndex = 69
        '
        'gCheck
        '
        Me.gCheck.HeaderText = "Select"
        Me.gCheck.Name = "gCheck"
        Me.gCheck.Width = 50
        '
        'gSrNo
        '
        Me.gSrNo.HeaderText = "SrNo"
        Me.gSrNo.Name = "gSrNo"
        Me.gSrNo.ReadOnly = True
        Me.gSrNo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gSrNo.Width = 40
        '
        'gBillNo
        '
        Me.gBillNo.HeaderText = "BillNo"
        Me.gBillNo.Name = "gBillNo"
        Me.gBillNo.ReadOnly = True
        Me.gBillNo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gBillNo.Width = 50
        '
        'gName
        '
        Me.gName.HeaderText = "Name"
        Me.gName.Name = "gName"
        Me.gName.ReadOnly = True
        Me.gName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gName.Width = 150
        '
        'gTax
        '
        Me.gTax.HeaderText = "Tax"
        Me.gTax.Name = "gTax"
        Me.gTax.ReadOnly = True
        Me.gTax.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'gDate
        '
        Me.gDate.HeaderText = "Date"
        Me.gDate.Name = "gDate"
        Me.gDate.ReadOnly = True
        Me.gDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'gGrandtotal
        '
        Me.gGrandtotal.HeaderText = "Grandtotal"
        Me.gGrandtotal.Name = "gGrandtotal"
        Me.gGrandtotal.ReadOnly = True
        Me.gGrandtotal.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbPurchase)
        Me.Panel2.Controls.Add(Me.rbSale)
        Me.Panel2.Location = New System.Drawing.Point(277, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(161, 21)
        Me.Panel2.TabIndex = 67
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.rbHide)
        Me.FlowLayoutPanel1.Controls.Add(Me.rbWrong)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(102, 26)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(144, 19)
        Me.FlowLayoutPanel1.TabIndex = 70
        '
        'rbHide
        '
        Me.rbHide.AutoSize = True
        Me.rbHide.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbHide.ForeColor = System.Drawing.Color.White
        Me.rbHide.Location = New System.Drawing.Point(3, 3)
        Me.rbHide.Name = "rbHide"
        Me.rbHide.Size = New System.Drawing.Size(55, 21)
        Me.rbHide.TabIndex = 67
        Me.rbHide.TabStop = True
        Me.rbHide.Text = "Hide"
        Me.rbHide.UseVisualStyleBackColor = True
        '
        'rbWrong
        '
        Me.rbWrong.AutoSize = True
        Me.rbWrong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbWrong.ForeColor = System.Drawing.Color.White
        Me.rbWrong.Location = New System.Drawing.Point(64, 3)
        Me.rbWrong.Name = "rbWrong"
        Me.rbWrong.Size = New System.Drawing.Size(68, 21)
        Me.rbWrong.TabIndex = 68
        Me.rbWrong.TabStop = True
        Me.rbWrong.Text = "Wrong"
        Me.rbWrong.UseVisualStyleBackColor = True
        '
        'frmDelete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 517)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgvReports)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlDate)
        Me.Name = "frmDelete"
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgvReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlDate As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdView As System.Windows.Forms.Button
    Friend WithEvents dgvReports As System.Windows.Forms.DataGridView
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents gCheck As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents gSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gBillNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gTax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gGrandtotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rbSale As System.Windows.Forms.RadioButton
    Friend WithEvents rbPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents rbHide As System.Windows.Forms.RadioButton
    Friend WithEvents rbWrong As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
