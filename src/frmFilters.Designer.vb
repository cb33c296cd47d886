<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFilters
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
        Me.pnlProductFilter = New System.Windows.Forms.Panel()
        Me.chkShopSale = New System.Windows.Forms.CheckBox()
        Me.cboShop = New System.Windows.Forms.ComboBox()
        Me.lblGrpNotif = New System.Windows.Forms.Label()
        Me.chkBrand = New System.Windows.Forms.CheckBox()
        Me.chkSize = New System.Windows.Forms.CheckBox()
        Me.chkColor = New System.Windows.Forms.CheckBox()
        Me.chkStyleCode = New System.Windows.Forms.CheckBox()
        Me.chkDescription = New System.Windows.Forms.CheckBox()
        Me.chkCategory = New System.Windows.Forms.CheckBox()
        Me.chkMainCat = New System.Windows.Forms.CheckBox()
        Me.cboMainCat = New System.Windows.Forms.ComboBox()
        Me.cboSize = New System.Windows.Forms.ComboBox()
        Me.cboColor = New System.Windows.Forms.ComboBox()
        Me.cboStyleCode = New System.Windows.Forms.ComboBox()
        Me.cboDescription = New System.Windows.Forms.ComboBox()
        Me.cboBrand = New System.Windows.Forms.ComboBox()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.lstProduct = New System.Windows.Forms.ListView()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.txtProduct = New System.Windows.Forms.TextBox()
        Me.pnlProductFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlProductFilter
        '
        Me.pnlProductFilter.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlProductFilter.Controls.Add(Me.chkShopSale)
        Me.pnlProductFilter.Controls.Add(Me.cboShop)
        Me.pnlProductFilter.Controls.Add(Me.lblGrpNotif)
        Me.pnlProductFilter.Controls.Add(Me.chkBrand)
        Me.pnlProductFilter.Controls.Add(Me.chkSize)
        Me.pnlProductFilter.Controls.Add(Me.chkColor)
        Me.pnlProductFilter.Controls.Add(Me.chkStyleCode)
        Me.pnlProductFilter.Controls.Add(Me.chkDescription)
        Me.pnlProductFilter.Controls.Add(Me.chkCategory)
        Me.pnlProductFilter.Controls.Add(Me.chkMainCat)
        Me.pnlProductFilter.Controls.Add(Me.cboMainCat)
        Me.pnlProductFilter.Controls.Add(Me.cboSize)
        Me.pnlProductFilter.Controls.Add(Me.cboColor)
        Me.pnlProductFilter.Controls.Add(Me.cboStyleCode)
        Me.pnlProductFilter.Controls.Add(Me.cboDescription)
        Me.pnlProductFilter.Controls.Add(Me.cboBrand)
        Me.pnlProductFilter.Controls.Add(Me.cboCategory)
        Me.pnlProductFilter.Location = New System.Drawing.Point(12, 12)
        Me.pnlProductFilter.Name = "pnlProductFilter"
        Me.pnlProductFilter.Size = New System.Drawing.Size(525, 116)
        Me.pnlProductFilter.TabIndex = 55
        '
        'chkShopSale
        '
        Me.chkShopSale.AutoSize = True
        Me.chkShopSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShopSale.ForeColor = System.Drawing.Color.White
        Me.chkShopSale.Location = New System.Drawing.Point(303, 73)
        Me.chkShopSale.Name = "chkShopSale"
        Me.chkShopSale.Size = New System.Drawing.Size(88, 21)
        Me.chkShopSale.TabIndex = 30
        Me.chkShopSale.Tag = "ShopSale"
        Me.chkShopSale.Text = "ShopSale"
        Me.chkShopSale.UseVisualStyleBackColor = True
        '
        'cboShop
        '
        Me.cboShop.FormattingEnabled = True
        Me.cboShop.Location = New System.Drawing.Point(400, 74)
        Me.cboShop.Name = "cboShop"
        Me.cboShop.Size = New System.Drawing.Size(118, 21)
        Me.cboShop.TabIndex = 29
        Me.cboShop.Tag = "7"
        '
        'lblGrpNotif
        '
        Me.lblGrpNotif.AutoSize = True
        Me.lblGrpNotif.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrpNotif.ForeColor = System.Drawing.Color.DarkRed
        Me.lblGrpNotif.Location = New System.Drawing.Point(154, 97)
        Me.lblGrpNotif.Name = "lblGrpNotif"
        Me.lblGrpNotif.Size = New System.Drawing.Size(166, 17)
        Me.lblGrpNotif.TabIndex = 28
        Me.lblGrpNotif.Text = "Click Grouped to activate"
        '
        'chkBrand
        '
        Me.chkBrand.AutoSize = True
        Me.chkBrand.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBrand.ForeColor = System.Drawing.Color.White
        Me.chkBrand.Location = New System.Drawing.Point(6, 74)
        Me.chkBrand.Name = "chkBrand"
        Me.chkBrand.Size = New System.Drawing.Size(65, 21)
        Me.chkBrand.TabIndex = 27
        Me.chkBrand.Tag = "Brand"
        Me.chkBrand.Text = "Brand"
        Me.chkBrand.UseVisualStyleBackColor = True
        '
        'chkSize
        '
        Me.chkSize.AutoSize = True
        Me.chkSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSize.ForeColor = System.Drawing.Color.White
        Me.chkSize.Location = New System.Drawing.Point(303, 7)
        Me.chkSize.Name = "chkSize"
        Me.chkSize.Size = New System.Drawing.Size(54, 21)
        Me.chkSize.TabIndex = 26
        Me.chkSize.Tag = "sSize"
        Me.chkSize.Text = "Size"
        Me.chkSize.UseVisualStyleBackColor = True
        '
        'chkColor
        '
        Me.chkColor.AutoSize = True
        Me.chkColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkColor.ForeColor = System.Drawing.Color.White
        Me.chkColor.Location = New System.Drawing.Point(303, 51)
        Me.chkColor.Name = "chkColor"
        Me.chkColor.Size = New System.Drawing.Size(60, 21)
        Me.chkColor.TabIndex = 25
        Me.chkColor.Tag = "Color"
        Me.chkColor.Text = "Color"
        Me.chkColor.UseVisualStyleBackColor = True
        '
        'chkStyleCode
        '
        Me.chkStyleCode.AutoSize = True
        Me.chkStyleCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStyleCode.ForeColor = System.Drawing.Color.White
        Me.chkStyleCode.Location = New System.Drawing.Point(303, 32)
        Me.chkStyleCode.Name = "chkStyleCode"
        Me.chkStyleCode.Size = New System.Drawing.Size(91, 21)
        Me.chkStyleCode.TabIndex = 24
        Me.chkStyleCode.Tag = "StyleCode"
        Me.chkStyleCode.Text = "StyleCode"
        Me.chkStyleCode.UseVisualStyleBackColor = True
        '
        'chkDescription
        '
        Me.chkDescription.AutoSize = True
        Me.chkDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDescription.ForeColor = System.Drawing.Color.White
        Me.chkDescription.Location = New System.Drawing.Point(6, 50)
        Me.chkDescription.Name = "chkDescription"
        Me.chkDescription.Size = New System.Drawing.Size(98, 21)
        Me.chkDescription.TabIndex = 23
        Me.chkDescription.Tag = "Description"
        Me.chkDescription.Text = "Description"
        Me.chkDescription.UseVisualStyleBackColor = True
        '
        'chkCategory
        '
        Me.chkCategory.AutoSize = True
        Me.chkCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCategory.ForeColor = System.Drawing.Color.White
        Me.chkCategory.Location = New System.Drawing.Point(6, 30)
        Me.chkCategory.Name = "chkCategory"
        Me.chkCategory.Size = New System.Drawing.Size(84, 21)
        Me.chkCategory.TabIndex = 22
        Me.chkCategory.Tag = "Category"
        Me.chkCategory.Text = "Category"
        Me.chkCategory.UseVisualStyleBackColor = True
        '
        'chkMainCat
        '
        Me.chkMainCat.AutoSize = True
        Me.chkMainCat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMainCat.ForeColor = System.Drawing.Color.White
        Me.chkMainCat.Location = New System.Drawing.Point(6, 8)
        Me.chkMainCat.Name = "chkMainCat"
        Me.chkMainCat.Size = New System.Drawing.Size(78, 21)
        Me.chkMainCat.TabIndex = 21
        Me.chkMainCat.Tag = "MainCategory"
        Me.chkMainCat.Text = "MainCat"
        Me.chkMainCat.UseVisualStyleBackColor = True
        '
        'cboMainCat
        '
        Me.cboMainCat.FormattingEnabled = True
        Me.cboMainCat.Location = New System.Drawing.Point(111, 8)
        Me.cboMainCat.Name = "cboMainCat"
        Me.cboMainCat.Size = New System.Drawing.Size(159, 21)
        Me.cboMainCat.TabIndex = 17
        Me.cboMainCat.Tag = "0"
        '
        'cboSize
        '
        Me.cboSize.FormattingEnabled = True
        Me.cboSize.Location = New System.Drawing.Point(400, 8)
        Me.cboSize.Name = "cboSize"
        Me.cboSize.Size = New System.Drawing.Size(118, 21)
        Me.cboSize.TabIndex = 15
        Me.cboSize.Tag = "4"
        '
        'cboColor
        '
        Me.cboColor.FormattingEnabled = True
        Me.cboColor.Location = New System.Drawing.Point(400, 52)
        Me.cboColor.Name = "cboColor"
        Me.cboColor.Size = New System.Drawing.Size(118, 21)
        Me.cboColor.TabIndex = 13
        Me.cboColor.Tag = "6"
        '
        'cboStyleCode
        '
        Me.cboStyleCode.FormattingEnabled = True
        Me.cboStyleCode.Location = New System.Drawing.Point(400, 30)
        Me.cboStyleCode.Name = "cboStyleCode"
        Me.cboStyleCode.Size = New System.Drawing.Size(118, 21)
        Me.cboStyleCode.TabIndex = 11
        Me.cboStyleCode.Tag = "5"
        '
        'cboDescription
        '
        Me.cboDescription.FormattingEnabled = True
        Me.cboDescription.Location = New System.Drawing.Point(111, 52)
        Me.cboDescription.Name = "cboDescription"
        Me.cboDescription.Size = New System.Drawing.Size(159, 21)
        Me.cboDescription.TabIndex = 9
        Me.cboDescription.Tag = "2"
        '
        'cboBrand
        '
        Me.cboBrand.FormattingEnabled = True
        Me.cboBrand.Location = New System.Drawing.Point(111, 74)
        Me.cboBrand.Name = "cboBrand"
        Me.cboBrand.Size = New System.Drawing.Size(159, 21)
        Me.cboBrand.TabIndex = 7
        Me.cboBrand.Tag = "3"
        '
        'cboCategory
        '
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(111, 30)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(159, 21)
        Me.cboCategory.TabIndex = 5
        Me.cboCategory.Tag = "1"
        '
        'lstProduct
        '
        Me.lstProduct.Location = New System.Drawing.Point(12, 161)
        Me.lstProduct.Name = "lstProduct"
        Me.lstProduct.Size = New System.Drawing.Size(526, 235)
        Me.lstProduct.TabIndex = 56
        Me.lstProduct.UseCompatibleStateImageBehavior = False
        '
        'lblProduct
        '
        Me.lblProduct.BackColor = System.Drawing.Color.Maroon
        Me.lblProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.lblProduct.Location = New System.Drawing.Point(365, 399)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(172, 13)
        Me.lblProduct.TabIndex = 57
        '
        'txtProduct
        '
        Me.txtProduct.Location = New System.Drawing.Point(12, 135)
        Me.txtProduct.Name = "txtProduct"
        Me.txtProduct.Size = New System.Drawing.Size(526, 20)
        Me.txtProduct.TabIndex = 58
        '
        'frmFilters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(550, 421)
        Me.Controls.Add(Me.txtProduct)
        Me.Controls.Add(Me.lstProduct)
        Me.Controls.Add(Me.lblProduct)
        Me.Controls.Add(Me.pnlProductFilter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmFilters"
        Me.Text = "Filters"
        Me.pnlProductFilter.ResumeLayout(False)
        Me.pnlProductFilter.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlProductFilter As System.Windows.Forms.Panel
    Friend WithEvents lblGrpNotif As System.Windows.Forms.Label
    Friend WithEvents chkBrand As System.Windows.Forms.CheckBox
    Friend WithEvents chkSize As System.Windows.Forms.CheckBox
    Friend WithEvents chkColor As System.Windows.Forms.CheckBox
    Friend WithEvents chkStyleCode As System.Windows.Forms.CheckBox
    Friend WithEvents chkDescription As System.Windows.Forms.CheckBox
    Friend WithEvents chkCategory As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainCat As System.Windows.Forms.CheckBox
    Friend WithEvents cboMainCat As System.Windows.Forms.ComboBox
    Friend WithEvents cboSize As System.Windows.Forms.ComboBox
    Friend WithEvents cboColor As System.Windows.Forms.ComboBox
    Friend WithEvents cboStyleCode As System.Windows.Forms.ComboBox
    Friend WithEvents cboDescription As System.Windows.Forms.ComboBox
    Friend WithEvents cboBrand As System.Windows.Forms.ComboBox
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents lstProduct As System.Windows.Forms.ListView
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents chkShopSale As System.Windows.Forms.CheckBox
    Friend WithEvents cboShop As System.Windows.Forms.ComboBox
    Friend WithEvents txtProduct As System.Windows.Forms.TextBox
End Class
