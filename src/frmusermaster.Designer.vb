<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmusermaster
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
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.pnlEntry = New System.Windows.Forms.Panel()
        Me.chkChangeDateSale = New System.Windows.Forms.CheckBox()
        Me.chkDECD = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkToday = New System.Windows.Forms.CheckedListBox()
        Me.lblUID = New System.Windows.Forms.Label()
        Me.rbLimited = New System.Windows.Forms.RadioButton()
        Me.rbAuthorized = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chklstStock = New System.Windows.Forms.CheckedListBox()
        Me.txtSaleComm = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chklstFile = New System.Windows.Forms.CheckedListBox()
        Me.chkUnpaidSale = New System.Windows.Forms.CheckBox()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkEPurAll = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPEDays = New System.Windows.Forms.TextBox()
        Me.chkDPurAll = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPDDays = New System.Windows.Forms.TextBox()
        Me.chkESaleAll = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSEDays = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkDSaleAll = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDSDays = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chklstProgram = New System.Windows.Forms.CheckedListBox()
        Me.chklstTrans = New System.Windows.Forms.CheckedListBox()
        Me.chklstReport = New System.Windows.Forms.CheckedListBox()
        Me.chklstOS = New System.Windows.Forms.CheckedListBox()
        Me.chklstMaster = New System.Windows.Forms.CheckedListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtDOB = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lstProduct = New System.Windows.Forms.ListView()
        Me.pnlButton.SuspendLayout()
        Me.pnlEntry.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(128, 8)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(57, 40)
        Me.btnDelete.TabIndex = 24
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'pnlButton
        '
        Me.pnlButton.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlButton.Controls.Add(Me.cmdExit)
        Me.pnlButton.Controls.Add(Me.btnDelete)
        Me.pnlButton.Controls.Add(Me.cmdSave)
        Me.pnlButton.Controls.Add(Me.cmdAdd)
        Me.pnlButton.Location = New System.Drawing.Point(768, 237)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(249, 55)
        Me.pnlButton.TabIndex = 38
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Red
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.White
        Me.cmdExit.Location = New System.Drawing.Point(187, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(57, 40)
        Me.cmdExit.TabIndex = 41
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(69, 8)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(57, 40)
        Me.cmdSave.TabIndex = 23
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(10, 8)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(57, 40)
        Me.cmdAdd.TabIndex = 22
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'pnlEntry
        '
        Me.pnlEntry.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.pnlEntry.Controls.Add(Me.chkChangeDateSale)
        Me.pnlEntry.Controls.Add(Me.chkDECD)
        Me.pnlEntry.Controls.Add(Me.Label17)
        Me.pnlEntry.Controls.Add(Me.chkToday)
        Me.pnlEntry.Controls.Add(Me.lblUID)
        Me.pnlEntry.Controls.Add(Me.rbLimited)
        Me.pnlEntry.Controls.Add(Me.rbAuthorized)
        Me.pnlEntry.Controls.Add(Me.Panel2)
        Me.pnlEntry.Controls.Add(Me.Panel1)
        Me.pnlEntry.Location = New System.Drawing.Point(12, 12)
        Me.pnlEntry.Name = "pnlEntry"
        Me.pnlEntry.Size = New System.Drawing.Size(747, 427)
        Me.pnlEntry.TabIndex = 39
        '
        'chkChangeDateSale
        '
        Me.chkChangeDateSale.AutoSize = True
        Me.chkChangeDateSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChangeDateSale.ForeColor = System.Drawing.Color.Transparent
        Me.chkChangeDateSale.Location = New System.Drawing.Point(397, 406)
        Me.chkChangeDateSale.Name = "chkChangeDateSale"
        Me.chkChangeDateSale.Size = New System.Drawing.Size(194, 21)
        Me.chkChangeDateSale.TabIndex = 62
        Me.chkChangeDateSale.Text = "Can Change Date in Sale?"
        Me.chkChangeDateSale.UseVisualStyleBackColor = True
        '
        'chkDECD
        '
        Me.chkDECD.AutoSize = True
        Me.chkDECD.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDECD.ForeColor = System.Drawing.Color.Transparent
        Me.chkDECD.Location = New System.Drawing.Point(397, 381)
        Me.chkDECD.Name = "chkDECD"
        Me.chkDECD.Size = New System.Drawing.Size(269, 21)
        Me.chkDECD.TabIndex = 61
        Me.chkDECD.Text = "Only data entry in cash drawer window"
        Me.chkDECD.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(12, 378)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(163, 17)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "Only Today's Report For"
        '
        'chkToday
        '
        Me.chkToday.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.chkToday.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToday.ForeColor = System.Drawing.Color.White
        Me.chkToday.FormattingEnabled = True
        Me.chkToday.Items.AddRange(New Object() {"Sale", "Purchase", "Stock"})
        Me.chkToday.Location = New System.Drawing.Point(14, 402)
        Me.chkToday.MultiColumn = True
        Me.chkToday.Name = "chkToday"
        Me.chkToday.Size = New System.Drawing.Size(372, 22)
        Me.chkToday.TabIndex = 59
        '
        'lblUID
        '
        Me.lblUID.AutoSize = True
        Me.lblUID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUID.ForeColor = System.Drawing.Color.White
        Me.lblUID.Location = New System.Drawing.Point(0, 0)
        Me.lblUID.Name = "lblUID"
        Me.lblUID.Size = New System.Drawing.Size(16, 17)
        Me.lblUID.TabIndex = 58
        Me.lblUID.Text = "0"
        '
        'rbLimited
        '
        Me.rbLimited.AutoSize = True
        Me.rbLimited.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLimited.ForeColor = System.Drawing.Color.White
        Me.rbLimited.Location = New System.Drawing.Point(585, 41)
        Me.rbLimited.Name = "rbLimited"
        Me.rbLimited.Size = New System.Drawing.Size(71, 21)
        Me.rbLimited.TabIndex = 6
        Me.rbLimited.TabStop = True
        Me.rbLimited.Text = "Limited"
        Me.rbLimited.UseVisualStyleBackColor = True
        '
        'rbAuthorized
        '
        Me.rbAuthorized.AutoSize = True
        Me.rbAuthorized.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAuthorized.ForeColor = System.Drawing.Color.White
        Me.rbAuthorized.Location = New System.Drawing.Point(585, 9)
        Me.rbAuthorized.Name = "rbAuthorized"
        Me.rbAuthorized.Size = New System.Drawing.Size(94, 21)
        Me.rbAuthorized.TabIndex = 5
        Me.rbAuthorized.TabStop = True
        Me.rbAuthorized.Text = "Authorized"
        Me.rbAuthorized.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.chklstStock)
        Me.Panel2.Controls.Add(Me.txtSaleComm)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.chklstFile)
        Me.Panel2.Controls.Add(Me.chkUnpaidSale)
        Me.Panel2.Controls.Add(Me.txtDiscount)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.chklstProgram)
        Me.Panel2.Controls.Add(Me.chklstTrans)
        Me.Panel2.Controls.Add(Me.chklstReport)
        Me.Panel2.Controls.Add(Me.chklstOS)
        Me.Panel2.Controls.Add(Me.chklstMaster)
        Me.Panel2.Location = New System.Drawing.Point(3, 73)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(739, 302)
        Me.Panel2.TabIndex = 55
        '
        'chklstStock
        '
        Me.chklstStock.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.chklstStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklstStock.ForeColor = System.Drawing.Color.White
        Me.chklstStock.FormattingEnabled = True
        Me.chklstStock.Items.AddRange(New Object() {"Stock (All)", "ProductMaster", "Scrap", "PriceList", "ChangeMRP", "StockVerification"})
        Me.chklstStock.Location = New System.Drawing.Point(153, 3)
        Me.chklstStock.Name = "chklstStock"
        Me.chklstStock.Size = New System.Drawing.Size(130, 112)
        Me.chklstStock.TabIndex = 59
        '
        'txtSaleComm
        '
        Me.txtSaleComm.Location = New System.Drawing.Point(393, 272)
        Me.txtSaleComm.Name = "txtSaleComm"
        Me.txtSaleComm.Size = New System.Drawing.Size(56, 20)
        Me.txtSaleComm.TabIndex = 57
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(255, 273)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(127, 17)
        Me.Label16.TabIndex = 58
        Me.Label16.Text = "Sale Commission%"
        '
        'chklstFile
        '
        Me.chklstFile.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.chklstFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklstFile.ForeColor = System.Drawing.Color.White
        Me.chklstFile.FormattingEnabled = True
        Me.chklstFile.Items.AddRange(New Object() {"File", "Company", "WindowsTheme", "Database Design", "Dashboard"})
        Me.chklstFile.Location = New System.Drawing.Point(3, 3)
        Me.chklstFile.Name = "chklstFile"
        Me.chklstFile.Size = New System.Drawing.Size(144, 112)
        Me.chklstFile.TabIndex = 11
        '
        'chkUnpaidSale
        '
        Me.chkUnpaidSale.AutoSize = True
        Me.chkUnpaidSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUnpaidSale.ForeColor = System.Drawing.Color.Transparent
        Me.chkUnpaidSale.Location = New System.Drawing.Point(474, 273)
        Me.chkUnpaidSale.Name = "chkUnpaidSale"
        Me.chkUnpaidSale.Size = New System.Drawing.Size(223, 21)
        Me.chkUnpaidSale.TabIndex = 21
        Me.chkUnpaidSale.Text = "Unpaid Sale Bill Entry Authority"
        Me.chkUnpaidSale.UseVisualStyleBackColor = True
        '
        'txtDiscount
        '
        Me.txtDiscount.Location = New System.Drawing.Point(193, 273)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(56, 20)
        Me.txtDiscount.TabIndex = 20
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(8, 273)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(173, 17)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "Maximum Sale Discount of"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.chkEPurAll)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.txtPEDays)
        Me.Panel3.Controls.Add(Me.chkDPurAll)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.txtPDDays)
        Me.Panel3.Controls.Add(Me.chkESaleAll)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.txtSEDays)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.chkDSaleAll)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.txtDSDays)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Location = New System.Drawing.Point(4, 203)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(697, 64)
        Me.Panel3.TabIndex = 55
        '
        'chkEPurAll
        '
        Me.chkEPurAll.AutoSize = True
        Me.chkEPurAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEPurAll.ForeColor = System.Drawing.Color.Transparent
        Me.chkEPurAll.Location = New System.Drawing.Point(650, 35)
        Me.chkEPurAll.Name = "chkEPurAll"
        Me.chkEPurAll.Size = New System.Drawing.Size(42, 21)
        Me.chkEPurAll.TabIndex = 19
        Me.chkEPurAll.Text = "All"
        Me.chkEPurAll.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(571, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 17)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "Days  OR "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(419, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 17)
        Me.Label12.TabIndex = 58
        Me.Label12.Text = "Purchase of"
        '
        'txtPEDays
        '
        Me.txtPEDays.Location = New System.Drawing.Point(509, 35)
        Me.txtPEDays.Name = "txtPEDays"
        Me.txtPEDays.Size = New System.Drawing.Size(56, 20)
        Me.txtPEDays.TabIndex = 18
        '
        'chkDPurAll
        '
        Me.chkDPurAll.AutoSize = True
        Me.chkDPurAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDPurAll.ForeColor = System.Drawing.Color.Transparent
        Me.chkDPurAll.Location = New System.Drawing.Point(650, 6)
        Me.chkDPurAll.Name = "chkDPurAll"
        Me.chkDPurAll.Size = New System.Drawing.Size(42, 21)
        Me.chkDPurAll.TabIndex = 15
        Me.chkDPurAll.Text = "All"
        Me.chkDPurAll.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(571, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 17)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "Days  OR "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(419, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 17)
        Me.Label10.TabIndex = 54
        Me.Label10.Text = "Purchase of"
        '
        'txtPDDays
        '
        Me.txtPDDays.Location = New System.Drawing.Point(509, 6)
        Me.txtPDDays.Name = "txtPDDays"
        Me.txtPDDays.Size = New System.Drawing.Size(56, 20)
        Me.txtPDDays.TabIndex = 14
        '
        'chkESaleAll
        '
        Me.chkESaleAll.AutoSize = True
        Me.chkESaleAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkESaleAll.ForeColor = System.Drawing.Color.Transparent
        Me.chkESaleAll.Location = New System.Drawing.Point(329, 35)
        Me.chkESaleAll.Name = "chkESaleAll"
        Me.chkESaleAll.Size = New System.Drawing.Size(42, 21)
        Me.chkESaleAll.TabIndex = 17
        Me.chkESaleAll.Text = "All"
        Me.chkESaleAll.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(250, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 17)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "Days  OR "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(130, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 17)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "Sale of"
        '
        'txtSEDays
        '
        Me.txtSEDays.Location = New System.Drawing.Point(188, 35)
        Me.txtSEDays.Name = "txtSEDays"
        Me.txtSEDays.Size = New System.Drawing.Size(56, 20)
        Me.txtSEDays.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(3, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 17)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "Edit Authority"
        '
        'chkDSaleAll
        '
        Me.chkDSaleAll.AutoSize = True
        Me.chkDSaleAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDSaleAll.ForeColor = System.Drawing.Color.Transparent
        Me.chkDSaleAll.Location = New System.Drawing.Point(329, 6)
        Me.chkDSaleAll.Name = "chkDSaleAll"
        Me.chkDSaleAll.Size = New System.Drawing.Size(42, 21)
        Me.chkDSaleAll.TabIndex = 13
        Me.chkDSaleAll.Text = "All"
        Me.chkDSaleAll.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(250, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 17)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "Days  OR "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(130, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 17)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Sale of"
        '
        'txtDSDays
        '
        Me.txtDSDays.Location = New System.Drawing.Point(188, 6)
        Me.txtDSDays.Name = "txtDSDays"
        Me.txtDSDays.Size = New System.Drawing.Size(56, 20)
        Me.txtDSDays.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Delete Authority"
        '
        'chklstProgram
        '
        Me.chklstProgram.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.chklstProgram.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklstProgram.ForeColor = System.Drawing.Color.White
        Me.chklstProgram.FormattingEnabled = True
        Me.chklstProgram.Items.AddRange(New Object() {"Programme", "Purchase", "Sale", "Purchase Return", "Sale Return", "Cash Book", "Sales Order", "Purchase Order", "Job Card", "Packing"})
        Me.chklstProgram.Location = New System.Drawing.Point(449, 3)
        Me.chklstProgram.Name = "chklstProgram"
        Me.chklstProgram.Size = New System.Drawing.Size(136, 184)
        Me.chklstProgram.TabIndex = 8
        '
        'chklstTrans
        '
        Me.chklstTrans.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.chklstTrans.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklstTrans.ForeColor = System.Drawing.Color.White
        Me.chklstTrans.FormattingEnabled = True
        Me.chklstTrans.Items.AddRange(New Object() {"Transcation", "Cash Account", "Bank Entry", "Expenses"})
        Me.chklstTrans.Location = New System.Drawing.Point(4, 121)
        Me.chklstTrans.Name = "chklstTrans"
        Me.chklstTrans.Size = New System.Drawing.Size(143, 76)
        Me.chklstTrans.TabIndex = 9
        '
        'chklstReport
        '
        Me.chklstReport.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.chklstReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklstReport.ForeColor = System.Drawing.Color.White
        Me.chklstReport.FormattingEnabled = True
        Me.chklstReport.Items.AddRange(New Object() {"Reports", "Purchase", "Sale", "Stock", "Stock Transcation", "Bank", "Balance Sheet"})
        Me.chklstReport.Location = New System.Drawing.Point(591, 3)
        Me.chklstReport.Name = "chklstReport"
        Me.chklstReport.Size = New System.Drawing.Size(144, 184)
        Me.chklstReport.TabIndex = 5
        '
        'chklstOS
        '
        Me.chklstOS.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.chklstOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklstOS.ForeColor = System.Drawing.Color.White
        Me.chklstOS.FormattingEnabled = True
        Me.chklstOS.Items.AddRange(New Object() {"Outstanding", "Client", "Vendor"})
        Me.chklstOS.Location = New System.Drawing.Point(153, 121)
        Me.chklstOS.Name = "chklstOS"
        Me.chklstOS.Size = New System.Drawing.Size(130, 76)
        Me.chklstOS.TabIndex = 10
        '
        'chklstMaster
        '
        Me.chklstMaster.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.chklstMaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklstMaster.ForeColor = System.Drawing.Color.White
        Me.chklstMaster.FormattingEnabled = True
        Me.chklstMaster.Items.AddRange(New Object() {"Master", "Size Master", "User Master", "Tax Master", "Telephone Directory", "Bank Master", "Discount Master", "Cut Off Master", "Email", "Coupon"})
        Me.chklstMaster.Location = New System.Drawing.Point(289, 3)
        Me.chklstMaster.Name = "chklstMaster"
        Me.chklstMaster.Size = New System.Drawing.Size(154, 184)
        Me.chklstMaster.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtDOB)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.txtName)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.txtPassword)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtUser)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(492, 64)
        Me.Panel1.TabIndex = 54
        '
        'txtDOB
        '
        Me.txtDOB.Location = New System.Drawing.Point(101, 35)
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(101, 20)
        Me.txtDOB.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(18, 38)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 17)
        Me.Label14.TabIndex = 48
        Me.Label14.Text = "DateOfBirth"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(101, 6)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(195, 20)
        Me.txtName.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(18, 7)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 17)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "Name"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(385, 35)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(101, 20)
        Me.txtPassword.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(302, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 17)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "Password"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(385, 6)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(101, 20)
        Me.txtUser.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(302, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "User"
        '
        'lstProduct
        '
        Me.lstProduct.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lstProduct.HideSelection = False
        Me.lstProduct.Location = New System.Drawing.Point(768, 12)
        Me.lstProduct.MultiSelect = False
        Me.lstProduct.Name = "lstProduct"
        Me.lstProduct.Size = New System.Drawing.Size(249, 219)
        Me.lstProduct.TabIndex = 40
        Me.lstProduct.UseCompatibleStateImageBehavior = False
        Me.lstProduct.View = System.Windows.Forms.View.List
        '
        'frmusermaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1026, 451)
        Me.ControlBox = False
        Me.Controls.Add(Me.lstProduct)
        Me.Controls.Add(Me.pnlButton)
        Me.Controls.Add(Me.pnlEntry)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmusermaster"
        Me.Text = "Company Master"
        Me.pnlButton.ResumeLayout(False)
        Me.pnlEntry.ResumeLayout(False)
        Me.pnlEntry.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents pnlEntry As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chklstMaster As System.Windows.Forms.CheckedListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lstProduct As System.Windows.Forms.ListView
    Friend WithEvents chklstProgram As System.Windows.Forms.CheckedListBox
    Friend WithEvents chklstOS As System.Windows.Forms.CheckedListBox
    Friend WithEvents chklstReport As System.Windows.Forms.CheckedListBox
    Friend WithEvents chklstTrans As System.Windows.Forms.CheckedListBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chkDSaleAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDSDays As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkESaleAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSEDays As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkDPurAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPDDays As System.Windows.Forms.TextBox
    Friend WithEvents chkEPurAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPEDays As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkUnpaidSale As System.Windows.Forms.CheckBox
    Friend WithEvents chklstFile As System.Windows.Forms.CheckedListBox
    Friend WithEvents rbAuthorized As System.Windows.Forms.RadioButton
    Friend WithEvents rbLimited As System.Windows.Forms.RadioButton
    Friend WithEvents lblUID As System.Windows.Forms.Label
    Friend WithEvents txtDOB As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtSaleComm As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents chklstStock As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkToday As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents chkDECD As System.Windows.Forms.CheckBox
    Friend WithEvents chkChangeDateSale As System.Windows.Forms.CheckBox
End Class
