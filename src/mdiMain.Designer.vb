Partial Class mdiMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mdiMain))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.PBLoad = New System.Windows.Forms.ToolStripProgressBar
        Me.lblCount = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.tbMenus = New System.Windows.Forms.TabControl
        Me.tbFile = New System.Windows.Forms.TabPage
        Me.lblDatabaseDesign = New System.Windows.Forms.Label
        Me.lblDatabaseUpdate = New System.Windows.Forms.Label
        Me.lblCompanySetup = New System.Windows.Forms.Label
        Me.lblImportOldData = New System.Windows.Forms.Label
        Me.lblUser = New System.Windows.Forms.Label
        Me.lblCompany = New System.Windows.Forms.Label
        Me.tbStock = New System.Windows.Forms.TabPage
        Me.lblBIM = New System.Windows.Forms.Label
        Me.lblLangConvert = New System.Windows.Forms.Label
        Me.lblStockVerification = New System.Windows.Forms.Label
        Me.lblPriceChange = New System.Windows.Forms.Label
        Me.lblScrap = New System.Windows.Forms.Label
        Me.lblProductPriceList = New System.Windows.Forms.Label
        Me.lblStock = New System.Windows.Forms.Label
        Me.tbMasters = New System.Windows.Forms.TabPage
        Me.lblDiscount = New System.Windows.Forms.Label
        Me.lblCouponMaster = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.lblContactBook = New System.Windows.Forms.Label
        Me.lblTax = New System.Windows.Forms.Label
        Me.lblSizes = New System.Windows.Forms.Label
        Me.tbPurchase = New System.Windows.Forms.TabPage
        Me.lblPurchaseStockwise = New System.Windows.Forms.Label
        Me.lblPurchaseReturn = New System.Windows.Forms.Label
        Me.lblPurchaseOrder = New System.Windows.Forms.Label
        Me.lblPurchase = New System.Windows.Forms.Label
        Me.lblPurchaseSize = New System.Windows.Forms.Label
        Me.tbPrograms = New System.Windows.Forms.TabPage
        Me.lblHotel = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.lblPacking = New System.Windows.Forms.Label
        Me.lblJobCard = New System.Windows.Forms.Label
        Me.lblBarcodeProblem = New System.Windows.Forms.Label
        Me.lblSale = New System.Windows.Forms.Label
        Me.lblCashVoucher = New System.Windows.Forms.Label
        Me.tbReports = New System.Windows.Forms.TabPage
        Me.lblGraph = New System.Windows.Forms.Label
        Me.lblReportStock = New System.Windows.Forms.Label
        Me.lblReportPurchase = New System.Windows.Forms.Label
        Me.lblReportSale = New System.Windows.Forms.Label
        Me.Outstanding = New System.Windows.Forms.TabPage
        Me.lblClientOS = New System.Windows.Forms.Label
        Me.lblVendorOS = New System.Windows.Forms.Label
        Me.tbUtility = New System.Windows.Forms.TabPage
        Me.lblNotification = New System.Windows.Forms.Label
        Me.lblPrintBarcode = New System.Windows.Forms.Label
        Me.lblDesignLabel = New System.Windows.Forms.Label
        Me.lblRepair = New System.Windows.Forms.Label
        Me.tbHelp = New System.Windows.Forms.TabPage
        Me.lblUpdateDB = New System.Windows.Forms.Label
        Me.picUpdateDB = New System.Windows.Forms.PictureBox
        Me.lblSoftwareUpdate = New System.Windows.Forms.Label
        Me.pbQuery = New System.Windows.Forms.PictureBox
        Me.lblHelp = New System.Windows.Forms.Label
        Me.pbHelp = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pBar = New System.Windows.Forms.ProgressBar
        Me.pnlInfo = New System.Windows.Forms.Panel
        Me.pnlSale = New System.Windows.Forms.Panel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.lblNameBal = New System.Windows.Forms.Label
        Me.lblNameGT = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblSTopUser = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblTransaction = New System.Windows.Forms.Label
        Me.lblFastMovingM = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblFastMovingT = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.pnlPurchase = New System.Windows.Forms.Panel
        Me.lblPGRRep = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lblPBillNo = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.lblMSI = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.lblMPI = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblPGRAmt = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblPTBalance = New System.Windows.Forms.Label
        Me.lblPPOPending = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lvPO = New System.Windows.Forms.ListView
        Me.lblLoginName = New System.Windows.Forms.Label
        Me.lblWelcome = New System.Windows.Forms.Label
        Me.pnlLogin = New System.Windows.Forms.Panel
        Me.lblLogin = New System.Windows.Forms.Label
        Me.lblNewUpdation = New System.Windows.Forms.Label
        Me.bwDB = New System.ComponentModel.BackgroundWorker
        Me.pnlDB = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.pnlReminders = New System.Windows.Forms.Panel
        Me.dgvDetails = New System.Windows.Forms.DataGridView
        Me.gDetails = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblBarcodeProb = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lblPurD = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblPIR = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lblPurE = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblSD = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblSIR = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblSBE = New System.Windows.Forms.Label
        Me.lblSE = New System.Windows.Forms.Label
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnService = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.btnUDSale = New System.Windows.Forms.Button
        Me.btnSApproval = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblCutOff = New System.Windows.Forms.Label
        Me.btnCashBook = New System.Windows.Forms.Button
        Me.lblDC = New System.Windows.Forms.Label
        Me.gpSale = New System.Windows.Forms.GroupBox
        Me.btnSaleReturn = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnSaleQty = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnSaleApproval = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnSaleLoose = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.gpPurchase = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnPurchase = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnNP = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.DatabaseDataSet1 = New sRetailor.DatabaseDataSet
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.pnlHelp = New System.Windows.Forms.Panel
        Me.txtHelp = New System.Windows.Forms.TextBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip.SuspendLayout()
        Me.tbMenus.SuspendLayout()
        Me.tbFile.SuspendLayout()
        Me.tbStock.SuspendLayout()
        Me.tbMasters.SuspendLayout()
        Me.tbPurchase.SuspendLayout()
        Me.tbPrograms.SuspendLayout()
        Me.tbReports.SuspendLayout()
        Me.Outstanding.SuspendLayout()
        Me.tbUtility.SuspendLayout()
        Me.tbHelp.SuspendLayout()
        CType(Me.picUpdateDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbQuery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInfo.SuspendLayout()
        Me.pnlSale.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlPurchase.SuspendLayout()
        Me.pnlLogin.SuspendLayout()
        Me.pnlDB.SuspendLayout()
        Me.pnlReminders.SuspendLayout()
        CType(Me.dgvDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gpSale.SuspendLayout()
        Me.gpPurchase.SuspendLayout()
        CType(Me.DatabaseDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlHelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.ToolStripStatusLabel1, Me.PBLoad, Me.lblCount})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 678)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1316, 26)
        Me.StatusStrip.TabIndex = 7
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(39, 21)
        Me.ToolStripStatusLabel.Text = "Status"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Brown
        Me.ToolStripStatusLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(1147, 21)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PBLoad
        '
        Me.PBLoad.AutoSize = False
        Me.PBLoad.Name = "PBLoad"
        Me.PBLoad.Size = New System.Drawing.Size(100, 20)
        Me.PBLoad.Step = 1
        '
        'lblCount
        '
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(13, 21)
        Me.lblCount.Text = "0"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'tbMenus
        '
        Me.tbMenus.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tbMenus.Controls.Add(Me.tbFile)
        Me.tbMenus.Controls.Add(Me.tbStock)
        Me.tbMenus.Controls.Add(Me.tbMasters)
        Me.tbMenus.Controls.Add(Me.tbPurchase)
        Me.tbMenus.Controls.Add(Me.tbPrograms)
        Me.tbMenus.Controls.Add(Me.tbReports)
        Me.tbMenus.Controls.Add(Me.Outstanding)
        Me.tbMenus.Controls.Add(Me.tbUtility)
        Me.tbMenus.Controls.Add(Me.tbHelp)
        Me.tbMenus.Location = New System.Drawing.Point(3, 3)
        Me.tbMenus.Multiline = True
        Me.tbMenus.Name = "tbMenus"
        Me.tbMenus.SelectedIndex = 0
        Me.tbMenus.Size = New System.Drawing.Size(1111, 90)
        Me.tbMenus.TabIndex = 3
        '
        'tbFile
        '
        Me.tbFile.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tbFile.Controls.Add(Me.lblDatabaseDesign)
        Me.tbFile.Controls.Add(Me.lblDatabaseUpdate)
        Me.tbFile.Controls.Add(Me.lblCompanySetup)
        Me.tbFile.Controls.Add(Me.lblImportOldData)
        Me.tbFile.Controls.Add(Me.lblUser)
        Me.tbFile.Controls.Add(Me.lblCompany)
        Me.tbFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFile.Location = New System.Drawing.Point(4, 25)
        Me.tbFile.Name = "tbFile"
        Me.tbFile.Padding = New System.Windows.Forms.Padding(3)
        Me.tbFile.Size = New System.Drawing.Size(1103, 61)
        Me.tbFile.TabIndex = 3
        Me.tbFile.Text = "File"
        Me.tbFile.UseVisualStyleBackColor = True
        '
        'lblDatabaseDesign
        '
        Me.lblDatabaseDesign.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDatabaseDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabaseDesign.ForeColor = System.Drawing.Color.White
        Me.lblDatabaseDesign.Image = CType(resources.GetObject("lblDatabaseDesign.Image"), System.Drawing.Image)
        Me.lblDatabaseDesign.Location = New System.Drawing.Point(538, 5)
        Me.lblDatabaseDesign.Name = "lblDatabaseDesign"
        Me.lblDatabaseDesign.Size = New System.Drawing.Size(100, 51)
        Me.lblDatabaseDesign.TabIndex = 18
        Me.lblDatabaseDesign.Text = "Database Design"
        Me.lblDatabaseDesign.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDatabaseUpdate
        '
        Me.lblDatabaseUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDatabaseUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabaseUpdate.ForeColor = System.Drawing.Color.White
        Me.lblDatabaseUpdate.Image = CType(resources.GetObject("lblDatabaseUpdate.Image"), System.Drawing.Image)
        Me.lblDatabaseUpdate.Location = New System.Drawing.Point(432, 5)
        Me.lblDatabaseUpdate.Name = "lblDatabaseUpdate"
        Me.lblDatabaseUpdate.Size = New System.Drawing.Size(100, 51)
        Me.lblDatabaseUpdate.TabIndex = 17
        Me.lblDatabaseUpdate.Text = "Database Update"
        Me.lblDatabaseUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCompanySetup
        '
        Me.lblCompanySetup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCompanySetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanySetup.ForeColor = System.Drawing.Color.White
        Me.lblCompanySetup.Image = CType(resources.GetObject("lblCompanySetup.Image"), System.Drawing.Image)
        Me.lblCompanySetup.Location = New System.Drawing.Point(114, 5)
        Me.lblCompanySetup.Name = "lblCompanySetup"
        Me.lblCompanySetup.Size = New System.Drawing.Size(100, 51)
        Me.lblCompanySetup.TabIndex = 16
        Me.lblCompanySetup.Text = "Company Setup"
        Me.lblCompanySetup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblImportOldData
        '
        Me.lblImportOldData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblImportOldData.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImportOldData.ForeColor = System.Drawing.Color.White
        Me.lblImportOldData.Image = CType(resources.GetObject("lblImportOldData.Image"), System.Drawing.Image)
        Me.lblImportOldData.Location = New System.Drawing.Point(326, 5)
        Me.lblImportOldData.Name = "lblImportOldData"
        Me.lblImportOldData.Size = New System.Drawing.Size(100, 51)
        Me.lblImportOldData.TabIndex = 15
        Me.lblImportOldData.Text = "Import" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OldData"
        Me.lblImportOldData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUser
        '
        Me.lblUser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser.ForeColor = System.Drawing.Color.White
        Me.lblUser.Image = CType(resources.GetObject("lblUser.Image"), System.Drawing.Image)
        Me.lblUser.Location = New System.Drawing.Point(220, 5)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(100, 51)
        Me.lblUser.TabIndex = 13
        Me.lblUser.Text = "User"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblUser.Visible = False
        '
        'lblCompany
        '
        Me.lblCompany.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.ForeColor = System.Drawing.Color.White
        Me.lblCompany.Image = CType(resources.GetObject("lblCompany.Image"), System.Drawing.Image)
        Me.lblCompany.Location = New System.Drawing.Point(8, 5)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(100, 51)
        Me.lblCompany.TabIndex = 11
        Me.lblCompany.Text = "Company Details"
        Me.lblCompany.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCompany.Visible = False
        '
        'tbStock
        '
        Me.tbStock.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tbStock.Controls.Add(Me.lblLangConvert)
        Me.tbStock.Controls.Add(Me.lblBIM)
        Me.tbStock.Controls.Add(Me.lblStockVerification)
        Me.tbStock.Controls.Add(Me.lblPriceChange)
        Me.tbStock.Controls.Add(Me.lblScrap)
        Me.tbStock.Controls.Add(Me.lblProductPriceList)
        Me.tbStock.Controls.Add(Me.lblStock)
        Me.tbStock.Location = New System.Drawing.Point(4, 25)
        Me.tbStock.Name = "tbStock"
        Me.tbStock.Padding = New System.Windows.Forms.Padding(3)
        Me.tbStock.Size = New System.Drawing.Size(1103, 61)
        Me.tbStock.TabIndex = 7
        Me.tbStock.Text = "Stock"
        '
        'lblBIM
        '
        Me.lblBIM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBIM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBIM.ForeColor = System.Drawing.Color.White
        Me.lblBIM.Image = CType(resources.GetObject("lblBIM.Image"), System.Drawing.Image)
        Me.lblBIM.Location = New System.Drawing.Point(538, 3)
        Me.lblBIM.Name = "lblBIM"
        Me.lblBIM.Size = New System.Drawing.Size(100, 56)
        Me.lblBIM.TabIndex = 73
        Me.lblBIM.Text = "Brand's Item Master"
        Me.lblBIM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLangConvert
        '
        Me.lblLangConvert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblLangConvert.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLangConvert.ForeColor = System.Drawing.Color.White
        Me.lblLangConvert.Location = New System.Drawing.Point(644, 3)
        Me.lblLangConvert.Name = "lblLangConvert"
        Me.lblLangConvert.Size = New System.Drawing.Size(100, 56)
        Me.lblLangConvert.TabIndex = 74
        Me.lblLangConvert.Text = "Marathi Names"
        Me.lblLangConvert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStockVerification
        '
        Me.lblStockVerification.BackColor = System.Drawing.Color.OliveDrab
        Me.lblStockVerification.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblStockVerification.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStockVerification.ForeColor = System.Drawing.Color.White
        Me.lblStockVerification.Image = CType(resources.GetObject("lblStockVerification.Image"), System.Drawing.Image)
        Me.lblStockVerification.Location = New System.Drawing.Point(432, 3)
        Me.lblStockVerification.Name = "lblStockVerification"
        Me.lblStockVerification.Size = New System.Drawing.Size(100, 56)
        Me.lblStockVerification.TabIndex = 72
        Me.lblStockVerification.Text = "Stock Verification"
        Me.lblStockVerification.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStockVerification.Visible = False
        '
        'lblPriceChange
        '
        Me.lblPriceChange.BackColor = System.Drawing.Color.OliveDrab
        Me.lblPriceChange.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPriceChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriceChange.ForeColor = System.Drawing.Color.White
        Me.lblPriceChange.Image = CType(resources.GetObject("lblPriceChange.Image"), System.Drawing.Image)
        Me.lblPriceChange.Location = New System.Drawing.Point(325, 3)
        Me.lblPriceChange.Name = "lblPriceChange"
        Me.lblPriceChange.Size = New System.Drawing.Size(100, 56)
        Me.lblPriceChange.TabIndex = 71
        Me.lblPriceChange.Text = "Change In MRP"
        Me.lblPriceChange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPriceChange.Visible = False
        '
        'lblScrap
        '
        Me.lblScrap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblScrap.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScrap.ForeColor = System.Drawing.Color.White
        Me.lblScrap.Image = CType(resources.GetObject("lblScrap.Image"), System.Drawing.Image)
        Me.lblScrap.Location = New System.Drawing.Point(113, 3)
        Me.lblScrap.Name = "lblScrap"
        Me.lblScrap.Size = New System.Drawing.Size(100, 56)
        Me.lblScrap.TabIndex = 70
        Me.lblScrap.Text = "Scrap"
        Me.lblScrap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblScrap.Visible = False
        '
        'lblProductPriceList
        '
        Me.lblProductPriceList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblProductPriceList.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductPriceList.ForeColor = System.Drawing.Color.White
        Me.lblProductPriceList.Image = CType(resources.GetObject("lblProductPriceList.Image"), System.Drawing.Image)
        Me.lblProductPriceList.Location = New System.Drawing.Point(219, 3)
        Me.lblProductPriceList.Name = "lblProductPriceList"
        Me.lblProductPriceList.Size = New System.Drawing.Size(100, 56)
        Me.lblProductPriceList.TabIndex = 69
        Me.lblProductPriceList.Text = "Price List"
        Me.lblProductPriceList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblProductPriceList.Visible = False
        '
        'lblStock
        '
        Me.lblStock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStock.ForeColor = System.Drawing.Color.White
        Me.lblStock.Image = CType(resources.GetObject("lblStock.Image"), System.Drawing.Image)
        Me.lblStock.Location = New System.Drawing.Point(7, 3)
        Me.lblStock.Name = "lblStock"
        Me.lblStock.Size = New System.Drawing.Size(100, 56)
        Me.lblStock.TabIndex = 68
        Me.lblStock.Text = "Stock"
        Me.lblStock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStock.Visible = False
        '
        'tbMasters
        '
        Me.tbMasters.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tbMasters.Controls.Add(Me.lblDiscount)
        Me.tbMasters.Controls.Add(Me.lblCouponMaster)
        Me.tbMasters.Controls.Add(Me.lblEmail)
        Me.tbMasters.Controls.Add(Me.lblContactBook)
        Me.tbMasters.Controls.Add(Me.lblTax)
        Me.tbMasters.Controls.Add(Me.lblSizes)
        Me.tbMasters.Location = New System.Drawing.Point(4, 25)
        Me.tbMasters.Name = "tbMasters"
        Me.tbMasters.Size = New System.Drawing.Size(1103, 61)
        Me.tbMasters.TabIndex = 4
        Me.tbMasters.Text = "Masters"
        '
        'lblDiscount
        '
        Me.lblDiscount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscount.ForeColor = System.Drawing.Color.White
        Me.lblDiscount.Image = CType(resources.GetObject("lblDiscount.Image"), System.Drawing.Image)
        Me.lblDiscount.Location = New System.Drawing.Point(532, 4)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(100, 56)
        Me.lblDiscount.TabIndex = 21
        Me.lblDiscount.Text = "Discount"
        Me.lblDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDiscount.Visible = False
        '
        'lblCouponMaster
        '
        Me.lblCouponMaster.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCouponMaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCouponMaster.ForeColor = System.Drawing.Color.White
        Me.lblCouponMaster.Image = CType(resources.GetObject("lblCouponMaster.Image"), System.Drawing.Image)
        Me.lblCouponMaster.Location = New System.Drawing.Point(427, 4)
        Me.lblCouponMaster.Name = "lblCouponMaster"
        Me.lblCouponMaster.Size = New System.Drawing.Size(100, 56)
        Me.lblCouponMaster.TabIndex = 19
        Me.lblCouponMaster.Text = "Coupon/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Membership"
        Me.lblCouponMaster.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCouponMaster.Visible = False
        '
        'lblEmail
        '
        Me.lblEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.Color.White
        Me.lblEmail.Image = CType(resources.GetObject("lblEmail.Image"), System.Drawing.Image)
        Me.lblEmail.Location = New System.Drawing.Point(322, 4)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(100, 56)
        Me.lblEmail.TabIndex = 17
        Me.lblEmail.Text = "Email/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SMS/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mobile"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEmail.Visible = False
        '
        'lblContactBook
        '
        Me.lblContactBook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblContactBook.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactBook.ForeColor = System.Drawing.Color.White
        Me.lblContactBook.Image = CType(resources.GetObject("lblContactBook.Image"), System.Drawing.Image)
        Me.lblContactBook.Location = New System.Drawing.Point(217, 4)
        Me.lblContactBook.Name = "lblContactBook"
        Me.lblContactBook.Size = New System.Drawing.Size(100, 56)
        Me.lblContactBook.TabIndex = 15
        Me.lblContactBook.Text = "Contact Book"
        Me.lblContactBook.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblContactBook.Visible = False
        '
        'lblTax
        '
        Me.lblTax.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax.ForeColor = System.Drawing.Color.White
        Me.lblTax.Image = CType(resources.GetObject("lblTax.Image"), System.Drawing.Image)
        Me.lblTax.Location = New System.Drawing.Point(112, 5)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(100, 56)
        Me.lblTax.TabIndex = 13
        Me.lblTax.Text = "Tax Master"
        Me.lblTax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTax.Visible = False
        '
        'lblSizes
        '
        Me.lblSizes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSizes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSizes.ForeColor = System.Drawing.Color.White
        Me.lblSizes.Image = CType(resources.GetObject("lblSizes.Image"), System.Drawing.Image)
        Me.lblSizes.Location = New System.Drawing.Point(7, 5)
        Me.lblSizes.Name = "lblSizes"
        Me.lblSizes.Size = New System.Drawing.Size(100, 56)
        Me.lblSizes.TabIndex = 11
        Me.lblSizes.Text = "Sizes"
        Me.lblSizes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSizes.Visible = False
        '
        'tbPurchase
        '
        Me.tbPurchase.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tbPurchase.Controls.Add(Me.lblPurchaseStockwise)
        Me.tbPurchase.Controls.Add(Me.lblPurchaseReturn)
        Me.tbPurchase.Controls.Add(Me.lblPurchaseOrder)
        Me.tbPurchase.Controls.Add(Me.lblPurchase)
        Me.tbPurchase.Controls.Add(Me.lblPurchaseSize)
        Me.tbPurchase.Location = New System.Drawing.Point(4, 25)
        Me.tbPurchase.Name = "tbPurchase"
        Me.tbPurchase.Size = New System.Drawing.Size(1103, 61)
        Me.tbPurchase.TabIndex = 8
        Me.tbPurchase.Text = "Purchase"
        '
        'lblPurchaseStockwise
        '
        Me.lblPurchaseStockwise.BackColor = System.Drawing.Color.OliveDrab
        Me.lblPurchaseStockwise.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPurchaseStockwise.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaseStockwise.ForeColor = System.Drawing.Color.White
        Me.lblPurchaseStockwise.Image = CType(resources.GetObject("lblPurchaseStockwise.Image"), System.Drawing.Image)
        Me.lblPurchaseStockwise.Location = New System.Drawing.Point(6, 2)
        Me.lblPurchaseStockwise.Name = "lblPurchaseStockwise"
        Me.lblPurchaseStockwise.Size = New System.Drawing.Size(100, 56)
        Me.lblPurchaseStockwise.TabIndex = 67
        Me.lblPurchaseStockwise.Text = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "From Stock"
        Me.lblPurchaseStockwise.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPurchaseReturn
        '
        Me.lblPurchaseReturn.BackColor = System.Drawing.Color.OliveDrab
        Me.lblPurchaseReturn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPurchaseReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaseReturn.ForeColor = System.Drawing.Color.White
        Me.lblPurchaseReturn.Image = CType(resources.GetObject("lblPurchaseReturn.Image"), System.Drawing.Image)
        Me.lblPurchaseReturn.Location = New System.Drawing.Point(430, 2)
        Me.lblPurchaseReturn.Name = "lblPurchaseReturn"
        Me.lblPurchaseReturn.Size = New System.Drawing.Size(100, 56)
        Me.lblPurchaseReturn.TabIndex = 66
        Me.lblPurchaseReturn.Text = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Return"
        Me.lblPurchaseReturn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPurchaseReturn.Visible = False
        '
        'lblPurchaseOrder
        '
        Me.lblPurchaseOrder.BackColor = System.Drawing.Color.OliveDrab
        Me.lblPurchaseOrder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPurchaseOrder.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaseOrder.ForeColor = System.Drawing.Color.White
        Me.lblPurchaseOrder.Image = My.Resources.Resources.blueba
        Me.lblPurchaseOrder.Location = New System.Drawing.Point(324, 2)
        Me.lblPurchaseOrder.Name = "lblPurchaseOrder"
        Me.lblPurchaseOrder.Size = New System.Drawing.Size(100, 56)
        Me.lblPurchaseOrder.TabIndex = 65
        Me.lblPurchaseOrder.Text = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Order"
        Me.lblPurchaseOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPurchaseOrder.Visible = False
        '
        'lblPurchase
        '
        Me.lblPurchase.BackColor = System.Drawing.Color.OliveDrab
        Me.lblPurchase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchase.ForeColor = System.Drawing.Color.White
        Me.lblPurchase.Image = CType(resources.GetObject("lblPurchase.Image"), System.Drawing.Image)
        Me.lblPurchase.Location = New System.Drawing.Point(218, 2)
        Me.lblPurchase.Name = "lblPurchase"
        Me.lblPurchase.Size = New System.Drawing.Size(100, 56)
        Me.lblPurchase.TabIndex = 64
        Me.lblPurchase.Text = "Purchase"
        Me.lblPurchase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPurchase.Visible = False
        '
        'lblPurchaseSize
        '
        Me.lblPurchaseSize.BackColor = System.Drawing.Color.OliveDrab
        Me.lblPurchaseSize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPurchaseSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaseSize.ForeColor = System.Drawing.Color.White
        Me.lblPurchaseSize.Image = CType(resources.GetObject("lblPurchaseSize.Image"), System.Drawing.Image)
        Me.lblPurchaseSize.Location = New System.Drawing.Point(112, 2)
        Me.lblPurchaseSize.Name = "lblPurchaseSize"
        Me.lblPurchaseSize.Size = New System.Drawing.Size(100, 56)
        Me.lblPurchaseSize.TabIndex = 63
        Me.lblPurchaseSize.Text = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sizewise"
        Me.lblPurchaseSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPurchaseSize.Visible = False
        '
        'tbPrograms
        '
        Me.tbPrograms.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tbPrograms.Controls.Add(Me.lblHotel)
        Me.tbPrograms.Controls.Add(Me.Label34)
        Me.tbPrograms.Controls.Add(Me.lblPacking)
        Me.tbPrograms.Controls.Add(Me.lblJobCard)
        Me.tbPrograms.Controls.Add(Me.lblBarcodeProblem)
        Me.tbPrograms.Controls.Add(Me.lblSale)
        Me.tbPrograms.Controls.Add(Me.lblCashVoucher)
        Me.tbPrograms.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.tbPrograms.Location = New System.Drawing.Point(4, 25)
        Me.tbPrograms.Name = "tbPrograms"
        Me.tbPrograms.Padding = New System.Windows.Forms.Padding(3)
        Me.tbPrograms.Size = New System.Drawing.Size(1103, 61)
        Me.tbPrograms.TabIndex = 0
        Me.tbPrograms.Text = "Programs"
        '
        'lblHotel
        '
        Me.lblHotel.BackColor = System.Drawing.Color.OliveDrab
        Me.lblHotel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblHotel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHotel.ForeColor = System.Drawing.Color.White
        Me.lblHotel.Image = CType(resources.GetObject("lblHotel.Image"), System.Drawing.Image)
        Me.lblHotel.Location = New System.Drawing.Point(649, 2)
        Me.lblHotel.Name = "lblHotel"
        Me.lblHotel.Size = New System.Drawing.Size(100, 56)
        Me.lblHotel.TabIndex = 68
        Me.lblHotel.Text = "Counter Sale"
        Me.lblHotel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.OliveDrab
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Image = CType(resources.GetObject("Label34.Image"), System.Drawing.Image)
        Me.Label34.Location = New System.Drawing.Point(543, 2)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(100, 56)
        Me.Label34.TabIndex = 67
        Me.Label34.Text = "Packing"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label34.Visible = False
        '
        'lblPacking
        '
        Me.lblPacking.BackColor = System.Drawing.Color.OliveDrab
        Me.lblPacking.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPacking.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPacking.ForeColor = System.Drawing.Color.White
        Me.lblPacking.Image = CType(resources.GetObject("lblPacking.Image"), System.Drawing.Image)
        Me.lblPacking.Location = New System.Drawing.Point(437, 3)
        Me.lblPacking.Name = "lblPacking"
        Me.lblPacking.Size = New System.Drawing.Size(100, 56)
        Me.lblPacking.TabIndex = 66
        Me.lblPacking.Text = "Packing"
        Me.lblPacking.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPacking.Visible = False
        '
        'lblJobCard
        '
        Me.lblJobCard.BackColor = System.Drawing.Color.OliveDrab
        Me.lblJobCard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblJobCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJobCard.ForeColor = System.Drawing.Color.White
        Me.lblJobCard.Image = CType(resources.GetObject("lblJobCard.Image"), System.Drawing.Image)
        Me.lblJobCard.Location = New System.Drawing.Point(331, 2)
        Me.lblJobCard.Name = "lblJobCard"
        Me.lblJobCard.Size = New System.Drawing.Size(100, 56)
        Me.lblJobCard.TabIndex = 65
        Me.lblJobCard.Text = "Job Card"
        Me.lblJobCard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblJobCard.Visible = False
        '
        'lblBarcodeProblem
        '
        Me.lblBarcodeProblem.BackColor = System.Drawing.Color.OliveDrab
        Me.lblBarcodeProblem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBarcodeProblem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBarcodeProblem.ForeColor = System.Drawing.Color.White
        Me.lblBarcodeProblem.Image = CType(resources.GetObject("lblBarcodeProblem.Image"), System.Drawing.Image)
        Me.lblBarcodeProblem.Location = New System.Drawing.Point(225, 2)
        Me.lblBarcodeProblem.Name = "lblBarcodeProblem"
        Me.lblBarcodeProblem.Size = New System.Drawing.Size(100, 56)
        Me.lblBarcodeProblem.TabIndex = 63
        Me.lblBarcodeProblem.Text = "Barcode with" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Problem"
        Me.lblBarcodeProblem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSale
        '
        Me.lblSale.BackColor = System.Drawing.Color.OliveDrab
        Me.lblSale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSale.ForeColor = System.Drawing.Color.White
        Me.lblSale.Image = CType(resources.GetObject("lblSale.Image"), System.Drawing.Image)
        Me.lblSale.Location = New System.Drawing.Point(7, 2)
        Me.lblSale.Name = "lblSale"
        Me.lblSale.Size = New System.Drawing.Size(100, 56)
        Me.lblSale.TabIndex = 58
        Me.lblSale.Text = "Sale"
        Me.lblSale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSale.Visible = False
        '
        'lblCashVoucher
        '
        Me.lblCashVoucher.BackColor = System.Drawing.Color.OliveDrab
        Me.lblCashVoucher.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCashVoucher.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCashVoucher.ForeColor = System.Drawing.Color.White
        Me.lblCashVoucher.Image = CType(resources.GetObject("lblCashVoucher.Image"), System.Drawing.Image)
        Me.lblCashVoucher.Location = New System.Drawing.Point(113, 2)
        Me.lblCashVoucher.Name = "lblCashVoucher"
        Me.lblCashVoucher.Size = New System.Drawing.Size(106, 56)
        Me.lblCashVoucher.TabIndex = 6
        Me.lblCashVoucher.Text = "Cash" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Drawer"
        Me.lblCashVoucher.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCashVoucher.Visible = False
        '
        'tbReports
        '
        Me.tbReports.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tbReports.Controls.Add(Me.lblGraph)
        Me.tbReports.Controls.Add(Me.lblReportStock)
        Me.tbReports.Controls.Add(Me.lblReportPurchase)
        Me.tbReports.Controls.Add(Me.lblReportSale)
        Me.tbReports.Location = New System.Drawing.Point(4, 25)
        Me.tbReports.Name = "tbReports"
        Me.tbReports.Padding = New System.Windows.Forms.Padding(3)
        Me.tbReports.Size = New System.Drawing.Size(1103, 61)
        Me.tbReports.TabIndex = 5
        Me.tbReports.Text = "Reports"
        '
        'lblGraph
        '
        Me.lblGraph.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblGraph.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGraph.ForeColor = System.Drawing.Color.White
        Me.lblGraph.Image = My.Resources.Resources.blueba
        Me.lblGraph.Location = New System.Drawing.Point(326, 4)
        Me.lblGraph.Name = "lblGraph"
        Me.lblGraph.Size = New System.Drawing.Size(100, 56)
        Me.lblGraph.TabIndex = 28
        Me.lblGraph.Text = "Graph"
        Me.lblGraph.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReportStock
        '
        Me.lblReportStock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblReportStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportStock.ForeColor = System.Drawing.Color.White
        Me.lblReportStock.Image = My.Resources.Resources.blueba
        Me.lblReportStock.Location = New System.Drawing.Point(220, 4)
        Me.lblReportStock.Name = "lblReportStock"
        Me.lblReportStock.Size = New System.Drawing.Size(100, 56)
        Me.lblReportStock.TabIndex = 27
        Me.lblReportStock.Text = "Stock" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Report"
        Me.lblReportStock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblReportStock.Visible = False
        '
        'lblReportPurchase
        '
        Me.lblReportPurchase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblReportPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportPurchase.ForeColor = System.Drawing.Color.White
        Me.lblReportPurchase.Image = My.Resources.Resources.blueba
        Me.lblReportPurchase.Location = New System.Drawing.Point(114, 4)
        Me.lblReportPurchase.Name = "lblReportPurchase"
        Me.lblReportPurchase.Size = New System.Drawing.Size(100, 56)
        Me.lblReportPurchase.TabIndex = 26
        Me.lblReportPurchase.Text = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Report"
        Me.lblReportPurchase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblReportPurchase.Visible = False
        '
        'lblReportSale
        '
        Me.lblReportSale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblReportSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportSale.ForeColor = System.Drawing.Color.White
        Me.lblReportSale.Image = My.Resources.Resources.blueba
        Me.lblReportSale.Location = New System.Drawing.Point(8, 4)
        Me.lblReportSale.Name = "lblReportSale"
        Me.lblReportSale.Size = New System.Drawing.Size(100, 56)
        Me.lblReportSale.TabIndex = 25
        Me.lblReportSale.Text = "Sale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Report"
        Me.lblReportSale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblReportSale.Visible = False
        '
        'Outstanding
        '
        Me.Outstanding.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Outstanding.Controls.Add(Me.lblClientOS)
        Me.Outstanding.Controls.Add(Me.lblVendorOS)
        Me.Outstanding.Location = New System.Drawing.Point(4, 25)
        Me.Outstanding.Name = "Outstanding"
        Me.Outstanding.Padding = New System.Windows.Forms.Padding(3)
        Me.Outstanding.Size = New System.Drawing.Size(1103, 61)
        Me.Outstanding.TabIndex = 6
        Me.Outstanding.Text = "Outstanding"
        '
        'lblClientOS
        '
        Me.lblClientOS.BackColor = System.Drawing.Color.OliveDrab
        Me.lblClientOS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblClientOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientOS.ForeColor = System.Drawing.Color.White
        Me.lblClientOS.Image = My.Resources.Resources.blueba
        Me.lblClientOS.Location = New System.Drawing.Point(113, 4)
        Me.lblClientOS.Name = "lblClientOS"
        Me.lblClientOS.Size = New System.Drawing.Size(100, 56)
        Me.lblClientOS.TabIndex = 19
        Me.lblClientOS.Text = "Client OS"
        Me.lblClientOS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblClientOS.Visible = False
        '
        'lblVendorOS
        '
        Me.lblVendorOS.BackColor = System.Drawing.Color.OliveDrab
        Me.lblVendorOS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblVendorOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVendorOS.ForeColor = System.Drawing.Color.White
        Me.lblVendorOS.Image = CType(resources.GetObject("lblVendorOS.Image"), System.Drawing.Image)
        Me.lblVendorOS.Location = New System.Drawing.Point(7, 4)
        Me.lblVendorOS.Name = "lblVendorOS"
        Me.lblVendorOS.Size = New System.Drawing.Size(100, 56)
        Me.lblVendorOS.TabIndex = 17
        Me.lblVendorOS.Text = "Vendor OS"
        Me.lblVendorOS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVendorOS.Visible = False
        '
        'tbUtility
        '
        Me.tbUtility.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tbUtility.Controls.Add(Me.lblNotification)
        Me.tbUtility.Controls.Add(Me.lblPrintBarcode)
        Me.tbUtility.Controls.Add(Me.lblDesignLabel)
        Me.tbUtility.Controls.Add(Me.lblRepair)
        Me.tbUtility.Location = New System.Drawing.Point(4, 25)
        Me.tbUtility.Name = "tbUtility"
        Me.tbUtility.Padding = New System.Windows.Forms.Padding(3)
        Me.tbUtility.Size = New System.Drawing.Size(1103, 61)
        Me.tbUtility.TabIndex = 1
        Me.tbUtility.Text = "Utility"
        '
        'lblNotification
        '
        Me.lblNotification.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNotification.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotification.ForeColor = System.Drawing.Color.White
        Me.lblNotification.Image = CType(resources.GetObject("lblNotification.Image"), System.Drawing.Image)
        Me.lblNotification.Location = New System.Drawing.Point(325, 5)
        Me.lblNotification.Name = "lblNotification"
        Me.lblNotification.Size = New System.Drawing.Size(100, 56)
        Me.lblNotification.TabIndex = 12
        Me.lblNotification.Text = "Notification"
        Me.lblNotification.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPrintBarcode
        '
        Me.lblPrintBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPrintBarcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrintBarcode.ForeColor = System.Drawing.Color.White
        Me.lblPrintBarcode.Image = CType(resources.GetObject("lblPrintBarcode.Image"), System.Drawing.Image)
        Me.lblPrintBarcode.Location = New System.Drawing.Point(7, 5)
        Me.lblPrintBarcode.Name = "lblPrintBarcode"
        Me.lblPrintBarcode.Size = New System.Drawing.Size(100, 56)
        Me.lblPrintBarcode.TabIndex = 11
        Me.lblPrintBarcode.Text = "Print Barcode"
        Me.lblPrintBarcode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesignLabel
        '
        Me.lblDesignLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDesignLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignLabel.ForeColor = System.Drawing.Color.White
        Me.lblDesignLabel.Image = CType(resources.GetObject("lblDesignLabel.Image"), System.Drawing.Image)
        Me.lblDesignLabel.Location = New System.Drawing.Point(219, 5)
        Me.lblDesignLabel.Name = "lblDesignLabel"
        Me.lblDesignLabel.Size = New System.Drawing.Size(100, 56)
        Me.lblDesignLabel.TabIndex = 9
        Me.lblDesignLabel.Text = "Design Label"
        Me.lblDesignLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRepair
        '
        Me.lblRepair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRepair.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepair.ForeColor = System.Drawing.Color.White
        Me.lblRepair.Image = CType(resources.GetObject("lblRepair.Image"), System.Drawing.Image)
        Me.lblRepair.Location = New System.Drawing.Point(113, 5)
        Me.lblRepair.Name = "lblRepair"
        Me.lblRepair.Size = New System.Drawing.Size(100, 56)
        Me.lblRepair.TabIndex = 7
        Me.lblRepair.Text = "Repair"
        Me.lblRepair.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbHelp
        '
        Me.tbHelp.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tbHelp.Controls.Add(Me.lblUpdateDB)
        Me.tbHelp.Controls.Add(Me.picUpdateDB)
        Me.tbHelp.Controls.Add(Me.lblSoftwareUpdate)
        Me.tbHelp.Controls.Add(Me.pbQuery)
        Me.tbHelp.Controls.Add(Me.lblHelp)
        Me.tbHelp.Controls.Add(Me.pbHelp)
        Me.tbHelp.Location = New System.Drawing.Point(4, 25)
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Padding = New System.Windows.Forms.Padding(3)
        Me.tbHelp.Size = New System.Drawing.Size(1103, 61)
        Me.tbHelp.TabIndex = 2
        Me.tbHelp.Text = "Help"
        '
        'lblUpdateDB
        '
        Me.lblUpdateDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateDB.ForeColor = System.Drawing.Color.White
        Me.lblUpdateDB.Image = CType(resources.GetObject("lblUpdateDB.Image"), System.Drawing.Image)
        Me.lblUpdateDB.Location = New System.Drawing.Point(218, 5)
        Me.lblUpdateDB.Name = "lblUpdateDB"
        Me.lblUpdateDB.Size = New System.Drawing.Size(100, 56)
        Me.lblUpdateDB.TabIndex = 34
        Me.lblUpdateDB.Text = "Update Database"
        Me.lblUpdateDB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picUpdateDB
        '
        Me.picUpdateDB.Image = CType(resources.GetObject("picUpdateDB.Image"), System.Drawing.Image)
        Me.picUpdateDB.Location = New System.Drawing.Point(221, 6)
        Me.picUpdateDB.Name = "picUpdateDB"
        Me.picUpdateDB.Size = New System.Drawing.Size(97, 38)
        Me.picUpdateDB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picUpdateDB.TabIndex = 33
        Me.picUpdateDB.TabStop = False
        '
        'lblSoftwareUpdate
        '
        Me.lblSoftwareUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoftwareUpdate.ForeColor = System.Drawing.Color.White
        Me.lblSoftwareUpdate.Image = CType(resources.GetObject("lblSoftwareUpdate.Image"), System.Drawing.Image)
        Me.lblSoftwareUpdate.Location = New System.Drawing.Point(6, 5)
        Me.lblSoftwareUpdate.Name = "lblSoftwareUpdate"
        Me.lblSoftwareUpdate.Size = New System.Drawing.Size(100, 56)
        Me.lblSoftwareUpdate.TabIndex = 32
        Me.lblSoftwareUpdate.Text = "Software Updates"
        Me.lblSoftwareUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbQuery
        '
        Me.pbQuery.Image = CType(resources.GetObject("pbQuery.Image"), System.Drawing.Image)
        Me.pbQuery.Location = New System.Drawing.Point(6, 6)
        Me.pbQuery.Name = "pbQuery"
        Me.pbQuery.Size = New System.Drawing.Size(100, 38)
        Me.pbQuery.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbQuery.TabIndex = 31
        Me.pbQuery.TabStop = False
        '
        'lblHelp
        '
        Me.lblHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.ForeColor = System.Drawing.Color.White
        Me.lblHelp.Image = CType(resources.GetObject("lblHelp.Image"), System.Drawing.Image)
        Me.lblHelp.Location = New System.Drawing.Point(112, 5)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(100, 56)
        Me.lblHelp.TabIndex = 30
        Me.lblHelp.Text = "Online"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbHelp
        '
        Me.pbHelp.Image = CType(resources.GetObject("pbHelp.Image"), System.Drawing.Image)
        Me.pbHelp.Location = New System.Drawing.Point(117, 6)
        Me.pbHelp.Name = "pbHelp"
        Me.pbHelp.Size = New System.Drawing.Size(91, 38)
        Me.pbHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbHelp.TabIndex = 29
        Me.pbHelp.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1400
        '
        'pBar
        '
        Me.pBar.Location = New System.Drawing.Point(397, 76)
        Me.pBar.Maximum = 1400
        Me.pBar.Name = "pBar"
        Me.pBar.Size = New System.Drawing.Size(100, 23)
        Me.pBar.Step = 100
        Me.pBar.TabIndex = 9
        Me.pBar.Visible = False
        '
        'pnlInfo
        '
        Me.pnlInfo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnlInfo.Controls.Add(Me.pnlSale)
        Me.pnlInfo.Controls.Add(Me.pnlPurchase)
        Me.pnlInfo.Controls.Add(Me.lblLoginName)
        Me.pnlInfo.Controls.Add(Me.lblWelcome)
        Me.pnlInfo.Controls.Add(Me.pnlLogin)
        Me.pnlInfo.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlInfo.Location = New System.Drawing.Point(988, 93)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(328, 585)
        Me.pnlInfo.TabIndex = 11
        '
        'pnlSale
        '
        Me.pnlSale.Controls.Add(Me.LinkLabel1)
        Me.pnlSale.Controls.Add(Me.lblNameBal)
        Me.pnlSale.Controls.Add(Me.lblNameGT)
        Me.pnlSale.Controls.Add(Me.Label24)
        Me.pnlSale.Controls.Add(Me.Label20)
        Me.pnlSale.Controls.Add(Me.lblSTopUser)
        Me.pnlSale.Controls.Add(Me.Label21)
        Me.pnlSale.Controls.Add(Me.Label19)
        Me.pnlSale.Controls.Add(Me.lblTransaction)
        Me.pnlSale.Controls.Add(Me.lblFastMovingM)
        Me.pnlSale.Controls.Add(Me.Label17)
        Me.pnlSale.Controls.Add(Me.lblFastMovingT)
        Me.pnlSale.Controls.Add(Me.Label15)
        Me.pnlSale.Controls.Add(Me.Panel1)
        Me.pnlSale.Location = New System.Drawing.Point(6, 135)
        Me.pnlSale.Name = "pnlSale"
        Me.pnlSale.Size = New System.Drawing.Size(318, 447)
        Me.pnlSale.TabIndex = 65
        Me.pnlSale.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(137, 7)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(180, 17)
        Me.LinkLabel1.TabIndex = 70
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "I need Updation in software"
        '
        'lblNameBal
        '
        Me.lblNameBal.AutoSize = True
        Me.lblNameBal.BackColor = System.Drawing.Color.SteelBlue
        Me.lblNameBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameBal.ForeColor = System.Drawing.Color.White
        Me.lblNameBal.Location = New System.Drawing.Point(103, 201)
        Me.lblNameBal.Name = "lblNameBal"
        Me.lblNameBal.Size = New System.Drawing.Size(66, 17)
        Me.lblNameBal.TabIndex = 68
        Me.lblNameBal.Text = "Balance"
        '
        'lblNameGT
        '
        Me.lblNameGT.AutoSize = True
        Me.lblNameGT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblNameGT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameGT.ForeColor = System.Drawing.Color.White
        Me.lblNameGT.Location = New System.Drawing.Point(103, 176)
        Me.lblNameGT.Name = "lblNameGT"
        Me.lblNameGT.Size = New System.Drawing.Size(90, 17)
        Me.lblNameGT.TabIndex = 67
        Me.lblNameGT.Text = "Grand total"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Maroon
        Me.Label24.Location = New System.Drawing.Point(5, 201)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(59, 17)
        Me.Label24.TabIndex = 66
        Me.Label24.Text = "Balance"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Maroon
        Me.Label20.Location = New System.Drawing.Point(5, 176)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 17)
        Me.Label20.TabIndex = 65
        Me.Label20.Text = "Grand total"
        '
        'lblSTopUser
        '
        Me.lblSTopUser.BackColor = System.Drawing.Color.SteelBlue
        Me.lblSTopUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTopUser.ForeColor = System.Drawing.Color.White
        Me.lblSTopUser.Location = New System.Drawing.Point(5, 415)
        Me.lblSTopUser.Name = "lblSTopUser"
        Me.lblSTopUser.Size = New System.Drawing.Size(286, 22)
        Me.lblSTopUser.TabIndex = 64
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Maroon
        Me.Label21.Location = New System.Drawing.Point(3, 395)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 17)
        Me.Label21.TabIndex = 63
        Me.Label21.Text = "Best User Seller"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Maroon
        Me.Label19.Location = New System.Drawing.Point(5, 66)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(161, 17)
        Me.Label19.TabIndex = 62
        Me.Label19.Text = "Last Transaction Details"
        '
        'lblTransaction
        '
        Me.lblTransaction.BackColor = System.Drawing.Color.SteelBlue
        Me.lblTransaction.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransaction.ForeColor = System.Drawing.Color.White
        Me.lblTransaction.Location = New System.Drawing.Point(3, 88)
        Me.lblTransaction.Name = "lblTransaction"
        Me.lblTransaction.Size = New System.Drawing.Size(290, 76)
        Me.lblTransaction.TabIndex = 61
        Me.lblTransaction.Text = "." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "."
        '
        'lblFastMovingM
        '
        Me.lblFastMovingM.BackColor = System.Drawing.Color.SteelBlue
        Me.lblFastMovingM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFastMovingM.ForeColor = System.Drawing.Color.White
        Me.lblFastMovingM.Location = New System.Drawing.Point(5, 351)
        Me.lblFastMovingM.Name = "lblFastMovingM"
        Me.lblFastMovingM.Size = New System.Drawing.Size(286, 40)
        Me.lblFastMovingM.TabIndex = 60
        Me.lblFastMovingM.Text = "This Month's Fast Moving"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Maroon
        Me.Label17.Location = New System.Drawing.Point(5, 328)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(168, 17)
        Me.Label17.TabIndex = 59
        Me.Label17.Text = "This Month's Fast Moving"
        '
        'lblFastMovingT
        '
        Me.lblFastMovingT.BackColor = System.Drawing.Color.SteelBlue
        Me.lblFastMovingT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFastMovingT.ForeColor = System.Drawing.Color.White
        Me.lblFastMovingT.Location = New System.Drawing.Point(6, 283)
        Me.lblFastMovingT.Name = "lblFastMovingT"
        Me.lblFastMovingT.Size = New System.Drawing.Size(285, 40)
        Me.lblFastMovingT.TabIndex = 58
        Me.lblFastMovingT.Text = "Today's FastMoving"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Maroon
        Me.Label15.Location = New System.Drawing.Point(5, 263)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(138, 17)
        Me.Label15.TabIndex = 57
        Me.Label15.Text = "Today's Fast Moving"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SkyBlue
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(8, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(124, 50)
        Me.Panel1.TabIndex = 49
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(4, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 44)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "F4  -Save Bill" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F5  -Save & Print Bill" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F12-Select Product"
        '
        'pnlPurchase
        '
        Me.pnlPurchase.Controls.Add(Me.lblPGRRep)
        Me.pnlPurchase.Controls.Add(Me.Label22)
        Me.pnlPurchase.Controls.Add(Me.lblPBillNo)
        Me.pnlPurchase.Controls.Add(Me.Label27)
        Me.pnlPurchase.Controls.Add(Me.lblMSI)
        Me.pnlPurchase.Controls.Add(Me.Label25)
        Me.pnlPurchase.Controls.Add(Me.lblMPI)
        Me.pnlPurchase.Controls.Add(Me.Label23)
        Me.pnlPurchase.Controls.Add(Me.lblPGRAmt)
        Me.pnlPurchase.Controls.Add(Me.Label18)
        Me.pnlPurchase.Controls.Add(Me.lblPTBalance)
        Me.pnlPurchase.Controls.Add(Me.lblPPOPending)
        Me.pnlPurchase.Controls.Add(Me.Label16)
        Me.pnlPurchase.Controls.Add(Me.Label6)
        Me.pnlPurchase.Controls.Add(Me.Label5)
        Me.pnlPurchase.Controls.Add(Me.lvPO)
        Me.pnlPurchase.Location = New System.Drawing.Point(27, 135)
        Me.pnlPurchase.Name = "pnlPurchase"
        Me.pnlPurchase.Size = New System.Drawing.Size(299, 410)
        Me.pnlPurchase.TabIndex = 64
        '
        'lblPGRRep
        '
        Me.lblPGRRep.BackColor = System.Drawing.Color.SteelBlue
        Me.lblPGRRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPGRRep.ForeColor = System.Drawing.Color.White
        Me.lblPGRRep.Location = New System.Drawing.Point(133, 221)
        Me.lblPGRRep.Name = "lblPGRRep"
        Me.lblPGRRep.Size = New System.Drawing.Size(163, 19)
        Me.lblPGRRep.TabIndex = 70
        Me.lblPGRRep.Text = "0"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(0, 224)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(137, 16)
        Me.Label22.TabIndex = 69
        Me.Label22.Text = "Total GR Amount(Replace)"
        '
        'lblPBillNo
        '
        Me.lblPBillNo.BackColor = System.Drawing.Color.SteelBlue
        Me.lblPBillNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPBillNo.ForeColor = System.Drawing.Color.White
        Me.lblPBillNo.Location = New System.Drawing.Point(134, 352)
        Me.lblPBillNo.Name = "lblPBillNo"
        Me.lblPBillNo.Size = New System.Drawing.Size(163, 50)
        Me.lblPBillNo.TabIndex = 68
        Me.lblPBillNo.Text = "0"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(4, 352)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(137, 16)
        Me.Label27.TabIndex = 67
        Me.Label27.Text = "Last Bill Details"
        '
        'lblMSI
        '
        Me.lblMSI.BackColor = System.Drawing.Color.SteelBlue
        Me.lblMSI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSI.ForeColor = System.Drawing.Color.White
        Me.lblMSI.Location = New System.Drawing.Point(134, 298)
        Me.lblMSI.Name = "lblMSI"
        Me.lblMSI.Size = New System.Drawing.Size(163, 51)
        Me.lblMSI.TabIndex = 66
        Me.lblMSI.Text = "0"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(4, 301)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(137, 16)
        Me.Label25.TabIndex = 65
        Me.Label25.Text = "Most Sold Item"
        '
        'lblMPI
        '
        Me.lblMPI.BackColor = System.Drawing.Color.SteelBlue
        Me.lblMPI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMPI.ForeColor = System.Drawing.Color.White
        Me.lblMPI.Location = New System.Drawing.Point(134, 244)
        Me.lblMPI.Name = "lblMPI"
        Me.lblMPI.Size = New System.Drawing.Size(163, 51)
        Me.lblMPI.TabIndex = 64
        Me.lblMPI.Text = "0"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(4, 247)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(137, 16)
        Me.Label23.TabIndex = 63
        Me.Label23.Text = "Most Purchased Item"
        '
        'lblPGRAmt
        '
        Me.lblPGRAmt.BackColor = System.Drawing.Color.SteelBlue
        Me.lblPGRAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPGRAmt.ForeColor = System.Drawing.Color.White
        Me.lblPGRAmt.Location = New System.Drawing.Point(133, 198)
        Me.lblPGRAmt.Name = "lblPGRAmt"
        Me.lblPGRAmt.Size = New System.Drawing.Size(163, 19)
        Me.lblPGRAmt.TabIndex = 62
        Me.lblPGRAmt.Text = "0"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(0, 201)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(137, 16)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "Total GR Amount(Cr.Notes)"
        '
        'lblPTBalance
        '
        Me.lblPTBalance.BackColor = System.Drawing.Color.SteelBlue
        Me.lblPTBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTBalance.ForeColor = System.Drawing.Color.White
        Me.lblPTBalance.Location = New System.Drawing.Point(133, 176)
        Me.lblPTBalance.Name = "lblPTBalance"
        Me.lblPTBalance.Size = New System.Drawing.Size(163, 19)
        Me.lblPTBalance.TabIndex = 60
        Me.lblPTBalance.Text = "0"
        '
        'lblPPOPending
        '
        Me.lblPPOPending.BackColor = System.Drawing.Color.SteelBlue
        Me.lblPPOPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPOPending.ForeColor = System.Drawing.Color.White
        Me.lblPPOPending.Location = New System.Drawing.Point(133, 154)
        Me.lblPPOPending.Name = "lblPPOPending"
        Me.lblPPOPending.Size = New System.Drawing.Size(163, 19)
        Me.lblPPOPending.TabIndex = 59
        Me.lblPPOPending.Text = "0"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(0, 179)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(98, 16)
        Me.Label16.TabIndex = 57
        Me.Label16.Text = "Total Balance"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(1, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 16)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "Pending Purchase Orders"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(0, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 17)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "PurchaseOrder Detail"
        '
        'lvPO
        '
        Me.lvPO.Location = New System.Drawing.Point(3, 20)
        Me.lvPO.Name = "lvPO"
        Me.lvPO.Size = New System.Drawing.Size(293, 128)
        Me.lvPO.TabIndex = 0
        Me.lvPO.UseCompatibleStateImageBehavior = False
        '
        'lblLoginName
        '
        Me.lblLoginName.AutoSize = True
        Me.lblLoginName.BackColor = System.Drawing.Color.Transparent
        Me.lblLoginName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginName.ForeColor = System.Drawing.Color.Maroon
        Me.lblLoginName.Location = New System.Drawing.Point(61, 26)
        Me.lblLoginName.Name = "lblLoginName"
        Me.lblLoginName.Size = New System.Drawing.Size(42, 17)
        Me.lblLoginName.TabIndex = 53
        Me.lblLoginName.Text = "User"
        '
        'lblWelcome
        '
        Me.lblWelcome.AutoSize = True
        Me.lblWelcome.BackColor = System.Drawing.Color.Transparent
        Me.lblWelcome.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcome.ForeColor = System.Drawing.Color.Maroon
        Me.lblWelcome.Location = New System.Drawing.Point(3, 4)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(74, 17)
        Me.lblWelcome.TabIndex = 52
        Me.lblWelcome.Text = "Welcome, "
        '
        'pnlLogin
        '
        Me.pnlLogin.Controls.Add(Me.lblLogin)
        Me.pnlLogin.Location = New System.Drawing.Point(7, 46)
        Me.pnlLogin.Name = "pnlLogin"
        Me.pnlLogin.Size = New System.Drawing.Size(293, 83)
        Me.pnlLogin.TabIndex = 54
        '
        'lblLogin
        '
        Me.lblLogin.BackColor = System.Drawing.Color.Transparent
        Me.lblLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogin.ForeColor = System.Drawing.Color.Maroon
        Me.lblLogin.Location = New System.Drawing.Point(6, 5)
        Me.lblLogin.Name = "lblLogin"
        Me.lblLogin.Size = New System.Drawing.Size(279, 74)
        Me.lblLogin.TabIndex = 49
        '
        'lblNewUpdation
        '
        Me.lblNewUpdation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNewUpdation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewUpdation.ForeColor = System.Drawing.Color.White
        Me.lblNewUpdation.Location = New System.Drawing.Point(8, 7)
        Me.lblNewUpdation.Name = "lblNewUpdation"
        Me.lblNewUpdation.Size = New System.Drawing.Size(182, 74)
        Me.lblNewUpdation.TabIndex = 69
        Me.lblNewUpdation.Text = "New Updations"
        Me.lblNewUpdation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNewUpdation.Visible = False
        '
        'pnlDB
        '
        Me.pnlDB.BackgroundImage = My.Resources.Resources.icon3_0
        Me.pnlDB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlDB.Controls.Add(Me.Label35)
        Me.pnlDB.Controls.Add(Me.pnlReminders)
        Me.pnlDB.Controls.Add(Me.lblBarcodeProb)
        Me.pnlDB.Controls.Add(Me.Label33)
        Me.pnlDB.Controls.Add(Me.GroupBox5)
        Me.pnlDB.Controls.Add(Me.GroupBox4)
        Me.pnlDB.Controls.Add(Me.dtpDate)
        Me.pnlDB.Controls.Add(Me.pBar)
        Me.pnlDB.Controls.Add(Me.GroupBox3)
        Me.pnlDB.Controls.Add(Me.gpSale)
        Me.pnlDB.Controls.Add(Me.gpPurchase)
        Me.pnlDB.Location = New System.Drawing.Point(0, 96)
        Me.pnlDB.Name = "pnlDB"
        Me.pnlDB.Size = New System.Drawing.Size(877, 558)
        Me.pnlDB.TabIndex = 18
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Maroon
        Me.Label35.Location = New System.Drawing.Point(7, 23)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(662, 40)
        Me.Label35.TabIndex = 47
        Me.Label35.Text = "Customer Care: 555010 0199" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For free demo and and guidance please contact us on our customer " & _
            "care number."
        '
        'pnlReminders
        '
        Me.pnlReminders.Controls.Add(Me.dgvDetails)
        Me.pnlReminders.Location = New System.Drawing.Point(423, 116)
        Me.pnlReminders.Name = "pnlReminders"
        Me.pnlReminders.Size = New System.Drawing.Size(451, 201)
        Me.pnlReminders.TabIndex = 46
        '
        'dgvDetails
        '
        Me.dgvDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gDetails})
        Me.dgvDetails.Location = New System.Drawing.Point(3, 3)
        Me.dgvDetails.Name = "dgvDetails"
        Me.dgvDetails.Size = New System.Drawing.Size(448, 195)
        Me.dgvDetails.TabIndex = 0
        '
        'gDetails
        '
        Me.gDetails.HeaderText = "Details"
        Me.gDetails.Name = "gDetails"
        Me.gDetails.ReadOnly = True
        Me.gDetails.Width = 600
        '
        'lblBarcodeProb
        '
        Me.lblBarcodeProb.BackColor = System.Drawing.Color.DarkRed
        Me.lblBarcodeProb.Font = New System.Drawing.Font("Agency FB", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBarcodeProb.ForeColor = System.Drawing.Color.White
        Me.lblBarcodeProb.Location = New System.Drawing.Point(360, 89)
        Me.lblBarcodeProb.Name = "lblBarcodeProb"
        Me.lblBarcodeProb.Size = New System.Drawing.Size(57, 33)
        Me.lblBarcodeProb.TabIndex = 44
        Me.lblBarcodeProb.Text = "888"
        Me.lblBarcodeProb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(360, 122)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(57, 33)
        Me.Label33.TabIndex = 45
        Me.Label33.Text = "Barcodes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In Problem"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblPurD)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.lblPIR)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.lblPurE)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Location = New System.Drawing.Point(173, 73)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(172, 84)
        Me.GroupBox5.TabIndex = 43
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Purchase Entry Editing/Deleting"
        '
        'lblPurD
        '
        Me.lblPurD.BackColor = System.Drawing.Color.DarkRed
        Me.lblPurD.Font = New System.Drawing.Font("Agency FB", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurD.ForeColor = System.Drawing.Color.White
        Me.lblPurD.Location = New System.Drawing.Point(6, 16)
        Me.lblPurD.Name = "lblPurD"
        Me.lblPurD.Size = New System.Drawing.Size(43, 33)
        Me.lblPurD.TabIndex = 23
        Me.lblPurD.Text = "888"
        Me.lblPurD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 49)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 26)
        Me.Label26.TabIndex = 24
        Me.Label26.Text = "Bill" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Deleted"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPIR
        '
        Me.lblPIR.BackColor = System.Drawing.Color.DarkRed
        Me.lblPIR.Font = New System.Drawing.Font("Agency FB", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPIR.ForeColor = System.Drawing.Color.White
        Me.lblPIR.Location = New System.Drawing.Point(55, 16)
        Me.lblPIR.Name = "lblPIR"
        Me.lblPIR.Size = New System.Drawing.Size(43, 33)
        Me.lblPIR.TabIndex = 25
        Me.lblPIR.Text = "888"
        Me.lblPIR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(52, 49)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(49, 28)
        Me.Label29.TabIndex = 26
        Me.Label29.Text = "Items" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Removed"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPurE
        '
        Me.lblPurE.BackColor = System.Drawing.Color.DarkRed
        Me.lblPurE.Font = New System.Drawing.Font("Agency FB", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurE.ForeColor = System.Drawing.Color.White
        Me.lblPurE.Location = New System.Drawing.Point(104, 16)
        Me.lblPurE.Name = "lblPurE"
        Me.lblPurE.Size = New System.Drawing.Size(43, 33)
        Me.lblPurE.TabIndex = 27
        Me.lblPurE.Text = "888"
        Me.lblPurE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(100, 49)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(47, 26)
        Me.Label31.TabIndex = 28
        Me.Label31.Text = "Bill" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Edited"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblSD)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.lblSIR)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.lblSBE)
        Me.GroupBox4.Controls.Add(Me.lblSE)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 73)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(156, 84)
        Me.GroupBox4.TabIndex = 42
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sale Entry Editing/Deleting"
        '
        'lblSD
        '
        Me.lblSD.BackColor = System.Drawing.Color.DarkRed
        Me.lblSD.Font = New System.Drawing.Font("Agency FB", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSD.ForeColor = System.Drawing.Color.White
        Me.lblSD.Location = New System.Drawing.Point(6, 16)
        Me.lblSD.Name = "lblSD"
        Me.lblSD.Size = New System.Drawing.Size(43, 33)
        Me.lblSD.TabIndex = 23
        Me.lblSD.Text = "888"
        Me.lblSD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 49)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 26)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Invoice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Deleted"
        '
        'lblSIR
        '
        Me.lblSIR.BackColor = System.Drawing.Color.DarkRed
        Me.lblSIR.Font = New System.Drawing.Font("Agency FB", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSIR.ForeColor = System.Drawing.Color.White
        Me.lblSIR.Location = New System.Drawing.Point(55, 16)
        Me.lblSIR.Name = "lblSIR"
        Me.lblSIR.Size = New System.Drawing.Size(43, 33)
        Me.lblSIR.TabIndex = 25
        Me.lblSIR.Text = "888"
        Me.lblSIR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(52, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 28)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Items" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Removed"
        '
        'lblSBE
        '
        Me.lblSBE.BackColor = System.Drawing.Color.DarkRed
        Me.lblSBE.Font = New System.Drawing.Font("Agency FB", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSBE.ForeColor = System.Drawing.Color.White
        Me.lblSBE.Location = New System.Drawing.Point(104, 16)
        Me.lblSBE.Name = "lblSBE"
        Me.lblSBE.Size = New System.Drawing.Size(43, 33)
        Me.lblSBE.TabIndex = 27
        Me.lblSBE.Text = "888"
        Me.lblSBE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSE
        '
        Me.lblSE.Location = New System.Drawing.Point(100, 49)
        Me.lblSE.Name = "lblSE"
        Me.lblSE.Size = New System.Drawing.Size(47, 26)
        Me.lblSE.TabIndex = 28
        Me.lblSE.Text = "Invoice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Edited"
        '
        'dtpDate
        '
        Me.dtpDate.Location = New System.Drawing.Point(11, 3)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(114, 20)
        Me.dtpDate.TabIndex = 41
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.btnService)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.btnUDSale)
        Me.GroupBox3.Controls.Add(Me.btnSApproval)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.lblCutOff)
        Me.GroupBox3.Controls.Add(Me.btnCashBook)
        Me.GroupBox3.Controls.Add(Me.lblDC)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(11, 383)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(533, 164)
        Me.GroupBox3.TabIndex = 40
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "General Info"
        '
        'btnService
        '
        Me.btnService.AutoSize = True
        Me.btnService.BackColor = System.Drawing.Color.Olive
        Me.btnService.Font = New System.Drawing.Font("Agency FB", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnService.ForeColor = System.Drawing.Color.White
        Me.btnService.Location = New System.Drawing.Point(197, 21)
        Me.btnService.Name = "btnService"
        Me.btnService.Size = New System.Drawing.Size(138, 54)
        Me.btnService.TabIndex = 49
        Me.btnService.Text = "0"
        Me.btnService.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(212, 74)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(108, 16)
        Me.Label32.TabIndex = 48
        Me.Label32.Text = "PendingService"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(100, 149)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(103, 16)
        Me.Label30.TabIndex = 47
        Me.Label30.Text = "Undelivered Sale"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnUDSale
        '
        Me.btnUDSale.BackColor = System.Drawing.Color.OrangeRed
        Me.btnUDSale.Font = New System.Drawing.Font("Agency FB", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUDSale.ForeColor = System.Drawing.Color.White
        Me.btnUDSale.Location = New System.Drawing.Point(102, 94)
        Me.btnUDSale.Name = "btnUDSale"
        Me.btnUDSale.Size = New System.Drawing.Size(96, 56)
        Me.btnUDSale.TabIndex = 46
        Me.btnUDSale.Text = "0"
        Me.btnUDSale.UseVisualStyleBackColor = False
        '
        'btnSApproval
        '
        Me.btnSApproval.BackColor = System.Drawing.Color.OrangeRed
        Me.btnSApproval.Font = New System.Drawing.Font("Agency FB", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSApproval.ForeColor = System.Drawing.Color.White
        Me.btnSApproval.Location = New System.Drawing.Point(4, 93)
        Me.btnSApproval.Name = "btnSApproval"
        Me.btnSApproval.Size = New System.Drawing.Size(97, 56)
        Me.btnSApproval.TabIndex = 45
        Me.btnSApproval.Text = "0"
        Me.btnSApproval.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(8, 147)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 16)
        Me.Label28.TabIndex = 44
        Me.Label28.Text = "Still In Approval"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(2, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 17)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "Cut-Off"
        '
        'lblCutOff
        '
        Me.lblCutOff.BackColor = System.Drawing.Color.Red
        Me.lblCutOff.Font = New System.Drawing.Font("Agency FB", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCutOff.ForeColor = System.Drawing.Color.White
        Me.lblCutOff.Location = New System.Drawing.Point(6, 22)
        Me.lblCutOff.Name = "lblCutOff"
        Me.lblCutOff.Size = New System.Drawing.Size(43, 50)
        Me.lblCutOff.TabIndex = 42
        Me.lblCutOff.Text = "888"
        Me.lblCutOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCashBook
        '
        Me.btnCashBook.AutoSize = True
        Me.btnCashBook.BackColor = System.Drawing.Color.Olive
        Me.btnCashBook.Font = New System.Drawing.Font("Agency FB", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCashBook.ForeColor = System.Drawing.Color.White
        Me.btnCashBook.Location = New System.Drawing.Point(55, 21)
        Me.btnCashBook.Name = "btnCashBook"
        Me.btnCashBook.Size = New System.Drawing.Size(138, 54)
        Me.btnCashBook.TabIndex = 41
        Me.btnCashBook.Text = "0"
        Me.btnCashBook.UseVisualStyleBackColor = False
        '
        'lblDC
        '
        Me.lblDC.Location = New System.Drawing.Point(75, 75)
        Me.lblDC.Name = "lblDC"
        Me.lblDC.Size = New System.Drawing.Size(94, 16)
        Me.lblDC.TabIndex = 40
        Me.lblDC.Text = "Drawer Cash"
        Me.lblDC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'gpSale
        '
        Me.gpSale.BackColor = System.Drawing.Color.White
        Me.gpSale.Controls.Add(Me.btnSaleReturn)
        Me.gpSale.Controls.Add(Me.Label4)
        Me.gpSale.Controls.Add(Me.btnSaleQty)
        Me.gpSale.Controls.Add(Me.Label8)
        Me.gpSale.Controls.Add(Me.btnSaleApproval)
        Me.gpSale.Controls.Add(Me.Label10)
        Me.gpSale.Controls.Add(Me.btnSaleLoose)
        Me.gpSale.Controls.Add(Me.Label14)
        Me.gpSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpSale.Location = New System.Drawing.Point(11, 270)
        Me.gpSale.Name = "gpSale"
        Me.gpSale.Size = New System.Drawing.Size(406, 97)
        Me.gpSale.TabIndex = 39
        Me.gpSale.TabStop = False
        Me.gpSale.Text = "Sale Quantity Details (Todays)"
        '
        'btnSaleReturn
        '
        Me.btnSaleReturn.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSaleReturn.Font = New System.Drawing.Font("Agency FB", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaleReturn.ForeColor = System.Drawing.Color.White
        Me.btnSaleReturn.Location = New System.Drawing.Point(306, 22)
        Me.btnSaleReturn.Name = "btnSaleReturn"
        Me.btnSaleReturn.Size = New System.Drawing.Size(94, 56)
        Me.btnSaleReturn.TabIndex = 45
        Me.btnSaleReturn.Text = "0"
        Me.btnSaleReturn.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(305, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 17)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "Returned"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnSaleQty
        '
        Me.btnSaleQty.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSaleQty.Font = New System.Drawing.Font("Agency FB", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaleQty.ForeColor = System.Drawing.Color.White
        Me.btnSaleQty.Location = New System.Drawing.Point(206, 22)
        Me.btnSaleQty.Name = "btnSaleQty"
        Me.btnSaleQty.Size = New System.Drawing.Size(94, 56)
        Me.btnSaleQty.TabIndex = 43
        Me.btnSaleQty.Text = "0"
        Me.btnSaleQty.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(205, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 17)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Today's"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnSaleApproval
        '
        Me.btnSaleApproval.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSaleApproval.Font = New System.Drawing.Font("Agency FB", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaleApproval.ForeColor = System.Drawing.Color.White
        Me.btnSaleApproval.Location = New System.Drawing.Point(106, 22)
        Me.btnSaleApproval.Name = "btnSaleApproval"
        Me.btnSaleApproval.Size = New System.Drawing.Size(94, 56)
        Me.btnSaleApproval.TabIndex = 41
        Me.btnSaleApproval.Text = "0"
        Me.btnSaleApproval.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(106, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 16)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Approval"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnSaleLoose
        '
        Me.btnSaleLoose.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSaleLoose.Font = New System.Drawing.Font("Agency FB", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaleLoose.ForeColor = System.Drawing.Color.White
        Me.btnSaleLoose.Location = New System.Drawing.Point(6, 22)
        Me.btnSaleLoose.Name = "btnSaleLoose"
        Me.btnSaleLoose.Size = New System.Drawing.Size(94, 56)
        Me.btnSaleLoose.TabIndex = 39
        Me.btnSaleLoose.Text = "0"
        Me.btnSaleLoose.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(6, 77)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 16)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Loose Sale"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'gpPurchase
        '
        Me.gpPurchase.BackColor = System.Drawing.Color.White
        Me.gpPurchase.Controls.Add(Me.Button3)
        Me.gpPurchase.Controls.Add(Me.Label3)
        Me.gpPurchase.Controls.Add(Me.btnPurchase)
        Me.gpPurchase.Controls.Add(Me.Label2)
        Me.gpPurchase.Controls.Add(Me.Button1)
        Me.gpPurchase.Controls.Add(Me.Label1)
        Me.gpPurchase.Controls.Add(Me.btnNP)
        Me.gpPurchase.Controls.Add(Me.Label12)
        Me.gpPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpPurchase.Location = New System.Drawing.Point(11, 163)
        Me.gpPurchase.Name = "gpPurchase"
        Me.gpPurchase.Size = New System.Drawing.Size(406, 97)
        Me.gpPurchase.TabIndex = 38
        Me.gpPurchase.TabStop = False
        Me.gpPurchase.Text = "Purchase Quantity Details"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Chocolate
        Me.Button3.Font = New System.Drawing.Font("Agency FB", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(306, 22)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(94, 56)
        Me.Button3.TabIndex = 45
        Me.Button3.Text = "0"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(305, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 17)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "Returned"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnPurchase
        '
        Me.btnPurchase.BackColor = System.Drawing.Color.Chocolate
        Me.btnPurchase.Font = New System.Drawing.Font("Agency FB", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurchase.ForeColor = System.Drawing.Color.White
        Me.btnPurchase.Location = New System.Drawing.Point(206, 22)
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.Size = New System.Drawing.Size(94, 56)
        Me.btnPurchase.TabIndex = 43
        Me.btnPurchase.Text = "0"
        Me.btnPurchase.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(205, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 17)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Today's"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Chocolate
        Me.Button1.Font = New System.Drawing.Font("Agency FB", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(106, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(94, 56)
        Me.Button1.TabIndex = 41
        Me.Button1.Text = "0"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(106, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 16)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Ordered"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnNP
        '
        Me.btnNP.BackColor = System.Drawing.Color.Chocolate
        Me.btnNP.Font = New System.Drawing.Font("Agency FB", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNP.ForeColor = System.Drawing.Color.White
        Me.btnNP.Location = New System.Drawing.Point(6, 22)
        Me.btnNP.Name = "btnNP"
        Me.btnNP.Size = New System.Drawing.Size(94, 56)
        Me.btnNP.TabIndex = 39
        Me.btnNP.Text = "0"
        Me.btnNP.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(6, 77)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 16)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "Needed"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DatabaseDataSet1
        '
        Me.DatabaseDataSet1.DataSetName = "DatabaseDataSet"
        Me.DatabaseDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.pnlHelp, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbMenus, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1316, 93)
        Me.TableLayoutPanel1.TabIndex = 47
        '
        'pnlHelp
        '
        Me.pnlHelp.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.pnlHelp.Controls.Add(Me.lblNewUpdation)
        Me.pnlHelp.Controls.Add(Me.txtHelp)
        Me.pnlHelp.Location = New System.Drawing.Point(1120, 3)
        Me.pnlHelp.Name = "pnlHelp"
        Me.pnlHelp.Size = New System.Drawing.Size(193, 93)
        Me.pnlHelp.TabIndex = 4
        '
        'txtHelp
        '
        Me.txtHelp.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.txtHelp.Enabled = False
        Me.txtHelp.ForeColor = System.Drawing.Color.Crimson
        Me.txtHelp.Location = New System.Drawing.Point(3, 3)
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.Size = New System.Drawing.Size(283, 83)
        Me.txtHelp.TabIndex = 0
        Me.txtHelp.Text = "Help Desk"
        '
        'Timer2
        '
        Me.Timer2.Interval = 5000
        '
        'Timer3
        '
        Me.Timer3.Interval = 2000
        '
        'mdiMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1316, 704)
        Me.Controls.Add(Me.pnlInfo)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.pnlDB)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "mdiMain"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.tbMenus.ResumeLayout(False)
        Me.tbFile.ResumeLayout(False)
        Me.tbStock.ResumeLayout(False)
        Me.tbMasters.ResumeLayout(False)
        Me.tbPurchase.ResumeLayout(False)
        Me.tbPrograms.ResumeLayout(False)
        Me.tbReports.ResumeLayout(False)
        Me.Outstanding.ResumeLayout(False)
        Me.tbUtility.ResumeLayout(False)
        Me.tbHelp.ResumeLayout(False)
        CType(Me.picUpdateDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbQuery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        Me.pnlSale.ResumeLayout(False)
        Me.pnlSale.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.pnlPurchase.ResumeLayout(False)
        Me.pnlPurchase.PerformLayout()
        Me.pnlLogin.ResumeLayout(False)
        Me.pnlDB.ResumeLayout(False)
        Me.pnlDB.PerformLayout()
        Me.pnlReminders.ResumeLayout(False)
        CType(Me.dgvDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gpSale.ResumeLayout(False)
        Me.gpPurchase.ResumeLayout(False)
        CType(Me.DatabaseDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnlHelp.ResumeLayout(False)
        Me.pnlHelp.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
