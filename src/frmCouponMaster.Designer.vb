<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCouponMaster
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
        Me.txtCAmount = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlFilter = New System.Windows.Forms.Panel()
        Me.cboSName = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboSType = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlEntry = New System.Windows.Forms.Panel()
        Me.pnlInd = New System.Windows.Forms.Panel()
        Me.lblPhoneNo = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkSaleDiscount = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtProdPoint = New System.Windows.Forms.TextBox()
        Me.cboBrand = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cboDescription = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboMainCat = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtMultiPoint = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtMultiple = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtPoints = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.txtScan = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.rbSingle = New System.Windows.Forms.RadioButton()
        Me.rbGrouped = New System.Windows.Forms.RadioButton()
        Me.txtPercentage = New System.Windows.Forms.TextBox()
        Me.txtExtraAmount = New System.Windows.Forms.TextBox()
        Me.rbPoints = New System.Windows.Forms.RadioButton()
        Me.rbProduct = New System.Windows.Forms.RadioButton()
        Me.rbPercentage = New System.Windows.Forms.RadioButton()
        Me.rbAmountwise = New System.Windows.Forms.RadioButton()
        Me.lblCNo = New System.Windows.Forms.Label()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btclose = New System.Windows.Forms.Button()
        Me.lstProduct = New System.Windows.Forms.ListView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlFilterDate = New System.Windows.Forms.Panel()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudValid = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.rbAll = New System.Windows.Forms.RadioButton()
        Me.rbInd = New System.Windows.Forms.RadioButton()
        Me.btnCreate = New System.Windows.Forms.Button()
        Me.txtCouponNo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlFilter.SuspendLayout()
        Me.pnlEntry.SuspendLayout()
        Me.pnlInd.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        Me.pnlFilterDate.SuspendLayout()
        CType(Me.nudValid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtCAmount
        '
        Me.txtCAmount.Location = New System.Drawing.Point(98, 237)
        Me.txtCAmount.Name = "txtCAmount"
        Me.txtCAmount.Size = New System.Drawing.Size(100, 20)
        Me.txtCAmount.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(11, 231)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 34)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Coupon" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Amount"
        '
        'pnlFilter
        '
        Me.pnlFilter.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlFilter.Controls.Add(Me.cboSName)
        Me.pnlFilter.Controls.Add(Me.Label1)
        Me.pnlFilter.Controls.Add(Me.cboSType)
        Me.pnlFilter.Controls.Add(Me.Label6)
        Me.pnlFilter.Location = New System.Drawing.Point(7, 420)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(272, 61)
        Me.pnlFilter.TabIndex = 47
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
        'pnlEntry
        '
        Me.pnlEntry.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.pnlEntry.Controls.Add(Me.rbAll)
        Me.pnlEntry.Controls.Add(Me.rbInd)
        Me.pnlEntry.Controls.Add(Me.Label20)
        Me.pnlEntry.Controls.Add(Me.nudValid)
        Me.pnlEntry.Controls.Add(Me.Label10)
        Me.pnlEntry.Controls.Add(Me.pnlInd)
        Me.pnlEntry.Controls.Add(Me.chkSaleDiscount)
        Me.pnlEntry.Controls.Add(Me.Panel1)
        Me.pnlEntry.Controls.Add(Me.lblCNo)
        Me.pnlEntry.Controls.Add(Me.txtCAmount)
        Me.pnlEntry.Controls.Add(Me.Label5)
        Me.pnlEntry.Controls.Add(Me.dtpFromDate)
        Me.pnlEntry.Controls.Add(Me.Label16)
        Me.pnlEntry.Controls.Add(Me.Label3)
        Me.pnlEntry.Location = New System.Drawing.Point(18, 12)
        Me.pnlEntry.Name = "pnlEntry"
        Me.pnlEntry.Size = New System.Drawing.Size(901, 401)
        Me.pnlEntry.TabIndex = 45
        Me.pnlEntry.Visible = False
        '
        'pnlInd
        '
        Me.pnlInd.BackColor = System.Drawing.Color.CornflowerBlue
        Me.pnlInd.Controls.Add(Me.btnCreate)
        Me.pnlInd.Controls.Add(Me.txtCouponNo)
        Me.pnlInd.Controls.Add(Me.Label7)
        Me.pnlInd.Controls.Add(Me.lblPhoneNo)
        Me.pnlInd.Controls.Add(Me.txtName)
        Me.pnlInd.Controls.Add(Me.Label14)
        Me.pnlInd.Controls.Add(Me.Label4)
        Me.pnlInd.Location = New System.Drawing.Point(13, 141)
        Me.pnlInd.Name = "pnlInd"
        Me.pnlInd.Size = New System.Drawing.Size(350, 90)
        Me.pnlInd.TabIndex = 57
        '
        'lblPhoneNo
        '
        Me.lblPhoneNo.AutoSize = True
        Me.lblPhoneNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhoneNo.ForeColor = System.Drawing.Color.White
        Me.lblPhoneNo.Location = New System.Drawing.Point(91, 37)
        Me.lblPhoneNo.Name = "lblPhoneNo"
        Me.lblPhoneNo.Size = New System.Drawing.Size(81, 17)
        Me.lblPhoneNo.TabIndex = 54
        Me.lblPhoneNo.Text = "91-000 000"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(94, 7)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(253, 20)
        Me.txtName.TabIndex = 53
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(7, 37)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 17)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "Phone No"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(6, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 17)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Name"
        '
        'chkSaleDiscount
        '
        Me.chkSaleDiscount.AutoSize = True
        Me.chkSaleDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSaleDiscount.ForeColor = System.Drawing.Color.White
        Me.chkSaleDiscount.Location = New System.Drawing.Point(13, 269)
        Me.chkSaleDiscount.Name = "chkSaleDiscount"
        Me.chkSaleDiscount.Size = New System.Drawing.Size(254, 21)
        Me.chkSaleDiscount.TabIndex = 56
        Me.chkSaleDiscount.Tag = ""
        Me.chkSaleDiscount.Text = "Also Give other Discount While Sale"
        Me.chkSaleDiscount.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.txtPercentage)
        Me.Panel1.Controls.Add(Me.txtExtraAmount)
        Me.Panel1.Controls.Add(Me.rbPoints)
        Me.Panel1.Controls.Add(Me.rbProduct)
        Me.Panel1.Controls.Add(Me.rbPercentage)
        Me.Panel1.Controls.Add(Me.rbAmountwise)
        Me.Panel1.Location = New System.Drawing.Point(391, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(384, 375)
        Me.Panel1.TabIndex = 53
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.txtProdPoint)
        Me.Panel3.Controls.Add(Me.cboBrand)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.cboDescription)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.cboMainCat)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.cboCategory)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.txtMultiPoint)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.txtMultiple)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.txtPoints)
        Me.Panel3.Location = New System.Drawing.Point(67, 57)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(310, 203)
        Me.Panel3.TabIndex = 62
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(12, 178)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 17)
        Me.Label19.TabIndex = 77
        Me.Label19.Text = "then points ="
        '
        'txtProdPoint
        '
        Me.txtProdPoint.Location = New System.Drawing.Point(105, 177)
        Me.txtProdPoint.Name = "txtProdPoint"
        Me.txtProdPoint.Size = New System.Drawing.Size(32, 20)
        Me.txtProdPoint.TabIndex = 76
        Me.txtProdPoint.Text = "0"
        '
        'cboBrand
        '
        Me.cboBrand.FormattingEnabled = True
        Me.cboBrand.Location = New System.Drawing.Point(105, 129)
        Me.cboBrand.Name = "cboBrand"
        Me.cboBrand.Size = New System.Drawing.Size(168, 21)
        Me.cboBrand.TabIndex = 75
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(12, 130)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 13)
        Me.Label17.TabIndex = 74
        Me.Label17.Text = "Brand"
        '
        'cboDescription
        '
        Me.cboDescription.FormattingEnabled = True
        Me.cboDescription.Location = New System.Drawing.Point(105, 153)
        Me.cboDescription.Name = "cboDescription"
        Me.cboDescription.Size = New System.Drawing.Size(168, 21)
        Me.cboDescription.TabIndex = 73
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(12, 156)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 13)
        Me.Label18.TabIndex = 72
        Me.Label18.Text = "Description"
        '
        'cboMainCat
        '
        Me.cboMainCat.FormattingEnabled = True
        Me.cboMainCat.Location = New System.Drawing.Point(105, 81)
        Me.cboMainCat.Name = "cboMainCat"
        Me.cboMainCat.Size = New System.Drawing.Size(168, 21)
        Me.cboMainCat.TabIndex = 71
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(12, 82)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 13)
        Me.Label13.TabIndex = 70
        Me.Label13.Text = "Main Category"
        '
        'cboCategory
        '
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(105, 105)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(168, 21)
        Me.cboCategory.TabIndex = 69
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(12, 108)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 13)
        Me.Label15.TabIndex = 68
        Me.Label15.Text = "Category"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(7, 61)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(126, 17)
        Me.Label12.TabIndex = 67
        Me.Label12.Text = "If Product as follow"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(143, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 17)
        Me.Label11.TabIndex = 66
        Me.Label11.Text = "then points ="
        '
        'txtMultiPoint
        '
        Me.txtMultiPoint.Location = New System.Drawing.Point(241, 32)
        Me.txtMultiPoint.Name = "txtMultiPoint"
        Me.txtMultiPoint.Size = New System.Drawing.Size(32, 20)
        Me.txtMultiPoint.TabIndex = 65
        Me.txtMultiPoint.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(7, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 17)
        Me.Label9.TabIndex = 64
        Me.Label9.Text = "If Multiple of"
        '
        'txtMultiple
        '
        Me.txtMultiple.Location = New System.Drawing.Point(105, 32)
        Me.txtMultiple.Name = "txtMultiple"
        Me.txtMultiple.Size = New System.Drawing.Size(32, 20)
        Me.txtMultiple.TabIndex = 63
        Me.txtMultiple.Text = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(7, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 17)
        Me.Label22.TabIndex = 62
        Me.Label22.Text = "Set Initial"
        '
        'txtPoints
        '
        Me.txtPoints.Location = New System.Drawing.Point(105, 9)
        Me.txtPoints.Name = "txtPoints"
        Me.txtPoints.Size = New System.Drawing.Size(32, 20)
        Me.txtPoints.TabIndex = 61
        Me.txtPoints.Text = "0"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblProduct)
        Me.Panel2.Controls.Add(Me.txtScan)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.rbSingle)
        Me.Panel2.Controls.Add(Me.rbGrouped)
        Me.Panel2.Location = New System.Drawing.Point(37, 284)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(340, 86)
        Me.Panel2.TabIndex = 61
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
        Me.txtScan.Location = New System.Drawing.Point(148, 4)
        Me.txtScan.Name = "txtScan"
        Me.txtScan.Size = New System.Drawing.Size(159, 20)
        Me.txtScan.TabIndex = 59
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
        'rbGrouped
        '
        Me.rbGrouped.AutoSize = True
        Me.rbGrouped.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbGrouped.ForeColor = System.Drawing.Color.White
        Me.rbGrouped.Location = New System.Drawing.Point(3, 47)
        Me.rbGrouped.Name = "rbGrouped"
        Me.rbGrouped.Size = New System.Drawing.Size(307, 38)
        Me.rbGrouped.TabIndex = 57
        Me.rbGrouped.Tag = ""
        Me.rbGrouped.Text = "Grouped" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "* For All Products Cateorywise,Brandwise etc"
        Me.rbGrouped.UseVisualStyleBackColor = True
        '
        'txtPercentage
        '
        Me.txtPercentage.Location = New System.Drawing.Point(144, 30)
        Me.txtPercentage.Name = "txtPercentage"
        Me.txtPercentage.Size = New System.Drawing.Size(100, 20)
        Me.txtPercentage.TabIndex = 58
        '
        'txtExtraAmount
        '
        Me.txtExtraAmount.Location = New System.Drawing.Point(144, 4)
        Me.txtExtraAmount.Name = "txtExtraAmount"
        Me.txtExtraAmount.Size = New System.Drawing.Size(100, 20)
        Me.txtExtraAmount.TabIndex = 57
        '
        'rbPoints
        '
        Me.rbPoints.AutoSize = True
        Me.rbPoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPoints.ForeColor = System.Drawing.Color.White
        Me.rbPoints.Location = New System.Drawing.Point(6, 55)
        Me.rbPoints.Name = "rbPoints"
        Me.rbPoints.Size = New System.Drawing.Size(65, 21)
        Me.rbPoints.TabIndex = 56
        Me.rbPoints.Text = "Points"
        Me.rbPoints.UseVisualStyleBackColor = True
        '
        'rbProduct
        '
        Me.rbProduct.AutoSize = True
        Me.rbProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbProduct.ForeColor = System.Drawing.Color.White
        Me.rbProduct.Location = New System.Drawing.Point(3, 258)
        Me.rbProduct.Name = "rbProduct"
        Me.rbProduct.Size = New System.Drawing.Size(106, 21)
        Me.rbProduct.TabIndex = 55
        Me.rbProduct.Tag = ""
        Me.rbProduct.Text = "Product wise"
        Me.rbProduct.UseVisualStyleBackColor = True
        '
        'rbPercentage
        '
        Me.rbPercentage.AutoSize = True
        Me.rbPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPercentage.ForeColor = System.Drawing.Color.White
        Me.rbPercentage.Location = New System.Drawing.Point(6, 30)
        Me.rbPercentage.Name = "rbPercentage"
        Me.rbPercentage.Size = New System.Drawing.Size(120, 21)
        Me.rbPercentage.TabIndex = 54
        Me.rbPercentage.Tag = ""
        Me.rbPercentage.Text = "Fix Percentage"
        Me.rbPercentage.UseVisualStyleBackColor = True
        '
        'rbAmountwise
        '
        Me.rbAmountwise.AutoSize = True
        Me.rbAmountwise.Checked = True
        Me.rbAmountwise.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAmountwise.ForeColor = System.Drawing.Color.White
        Me.rbAmountwise.Location = New System.Drawing.Point(6, 3)
        Me.rbAmountwise.Name = "rbAmountwise"
        Me.rbAmountwise.Size = New System.Drawing.Size(105, 21)
        Me.rbAmountwise.TabIndex = 53
        Me.rbAmountwise.TabStop = True
        Me.rbAmountwise.Text = "Amount wise"
        Me.rbAmountwise.UseVisualStyleBackColor = True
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
        Me.pnlButton.Location = New System.Drawing.Point(759, 419)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(245, 62)
        Me.pnlButton.TabIndex = 44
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
        Me.lstProduct.Location = New System.Drawing.Point(7, 8)
        Me.lstProduct.MultiSelect = False
        Me.lstProduct.Name = "lstProduct"
        Me.lstProduct.Size = New System.Drawing.Size(997, 406)
        Me.lstProduct.TabIndex = 43
        Me.lstProduct.UseCompatibleStateImageBehavior = False
        Me.lstProduct.View = System.Windows.Forms.View.List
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
        'pnlFilterDate
        '
        Me.pnlFilterDate.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlFilterDate.Controls.Add(Me.dtpTo)
        Me.pnlFilterDate.Controls.Add(Me.dtpFrom)
        Me.pnlFilterDate.Controls.Add(Me.Label2)
        Me.pnlFilterDate.Controls.Add(Me.Label8)
        Me.pnlFilterDate.Location = New System.Drawing.Point(428, 419)
        Me.pnlFilterDate.Name = "pnlFilterDate"
        Me.pnlFilterDate.Size = New System.Drawing.Size(200, 62)
        Me.pnlFilterDate.TabIndex = 46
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
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(200, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 17)
        Me.Label10.TabIndex = 58
        Me.Label10.Text = "Valid For"
        '
        'nudValid
        '
        Me.nudValid.Location = New System.Drawing.Point(275, 23)
        Me.nudValid.Name = "nudValid"
        Me.nudValid.Size = New System.Drawing.Size(47, 20)
        Me.nudValid.TabIndex = 59
        Me.nudValid.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(321, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(47, 17)
        Me.Label20.TabIndex = 60
        Me.Label20.Text = "Month"
        '
        'rbAll
        '
        Me.rbAll.AutoSize = True
        Me.rbAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAll.ForeColor = System.Drawing.Color.White
        Me.rbAll.Location = New System.Drawing.Point(13, 107)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(91, 21)
        Me.rbAll.TabIndex = 62
        Me.rbAll.Tag = ""
        Me.rbAll.Text = "Set For All"
        Me.rbAll.UseVisualStyleBackColor = True
        '
        'rbInd
        '
        Me.rbInd.AutoSize = True
        Me.rbInd.Checked = True
        Me.rbInd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbInd.ForeColor = System.Drawing.Color.White
        Me.rbInd.Location = New System.Drawing.Point(13, 80)
        Me.rbInd.Name = "rbInd"
        Me.rbInd.Size = New System.Drawing.Size(139, 21)
        Me.rbInd.TabIndex = 61
        Me.rbInd.TabStop = True
        Me.rbInd.Text = "For Single Person"
        Me.rbInd.UseVisualStyleBackColor = True
        '
        'btnCreate
        '
        Me.btnCreate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreate.Location = New System.Drawing.Point(282, 65)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(65, 23)
        Me.btnCreate.TabIndex = 58
        Me.btnCreate.Text = "&Create"
        Me.btnCreate.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnCreate.UseVisualStyleBackColor = True
        '
        'txtCouponNo
        '
        Me.txtCouponNo.Location = New System.Drawing.Point(176, 67)
        Me.txtCouponNo.Name = "txtCouponNo"
        Me.txtCouponNo.Size = New System.Drawing.Size(100, 20)
        Me.txtCouponNo.TabIndex = 56
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(6, 67)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 17)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "Membership/Coupon No"
        '
        'frmCouponMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(1016, 486)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlFilter)
        Me.Controls.Add(Me.pnlEntry)
        Me.Controls.Add(Me.pnlButton)
        Me.Controls.Add(Me.lstProduct)
        Me.Controls.Add(Me.pnlFilterDate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCouponMaster"
        Me.Text = "CouponMaster"
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlFilter.PerformLayout()
        Me.pnlEntry.ResumeLayout(False)
        Me.pnlEntry.PerformLayout()
        Me.pnlInd.ResumeLayout(False)
        Me.pnlInd.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlButton.ResumeLayout(False)
        Me.pnlFilterDate.ResumeLayout(False)
        Me.pnlFilterDate.PerformLayout()
        CType(Me.nudValid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtCAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlFilter As System.Windows.Forms.Panel
    Friend WithEvents cboSName As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboSType As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlEntry As System.Windows.Forms.Panel
    Friend WithEvents lblCNo As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents btclose As System.Windows.Forms.Button
    Friend WithEvents lstProduct As System.Windows.Forms.ListView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlFilterDate As System.Windows.Forms.Panel
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbProduct As System.Windows.Forms.RadioButton
    Friend WithEvents rbPercentage As System.Windows.Forms.RadioButton
    Friend WithEvents rbAmountwise As System.Windows.Forms.RadioButton
    Friend WithEvents rbPoints As System.Windows.Forms.RadioButton
    Friend WithEvents txtExtraAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtPercentage As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbSingle As System.Windows.Forms.RadioButton
    Friend WithEvents rbGrouped As System.Windows.Forms.RadioButton
    Friend WithEvents txtScan As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents chkSaleDiscount As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtPoints As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtMultiPoint As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMultiple As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboMainCat As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboBrand As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboDescription As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtProdPoint As System.Windows.Forms.TextBox
    Friend WithEvents pnlInd As System.Windows.Forms.Panel
    Friend WithEvents lblPhoneNo As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudValid As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents rbInd As System.Windows.Forms.RadioButton
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents txtCouponNo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
