' Declares the controls and form-level state of a window with two grids, combo boxes, text fields
' and totals labels. The print objects and the PrintPage handler render the form's current values
' as a printed page. Because prnDocument is declared with Dim rather than WithEvents, no Handles
' clause can bind the handler, so it runs only after being attached with AddHandler. blnBarcode,
' strSettingName and LData must be set before printing starts, because the handler reads them as
' each page is drawn.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPurchaseSize
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets event handlers in the class bind to these controls with Handles
    ''' clauses, and lets other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtPaid, txtDiscount and txtOther are passed to the bill as raw text, so whatever is typed
    ''' is printed as it stands, with no numeric formatting applied here.
    ''' </summary>
    Friend WithEvents txtPaid As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblGRAmt As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblTotal, lblGrandtotal and lblBalance are read when the page is drawn, so a preview or
    ''' print shows the values on screen at that moment.
    ''' </summary>
    Friend WithEvents lblGrandtotal As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblMVAT As System.Windows.Forms.Label
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboMVAT As System.Windows.Forms.ComboBox
    Friend WithEvents cmdAddPart As System.Windows.Forms.Button
    Friend WithEvents txtCreditDay As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' dgvDetails is passed whole to DrawPurchaseBill together with the column name "Rate", so
    ''' renaming that column also affects the bill.
    ''' </summary>
    Friend WithEvents dgvDetails As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlSize As System.Windows.Forms.Panel
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents dgvSize As System.Windows.Forms.DataGridView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtAddress As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtShopSalePer As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtShortName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboTransaction As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboBrand As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboDescription As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblTotalQty As System.Windows.Forms.Label
    Friend WithEvents btnAddMultiSize As System.Windows.Forms.Button
    Friend WithEvents cmdSavePart As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtMultiQty As System.Windows.Forms.TextBox
    Friend WithEvents btnBarcode As System.Windows.Forms.Button
    Friend WithEvents btnMultiCancel As System.Windows.Forms.Button
    Friend WithEvents SrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Particulars As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShopSalePer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShopSale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblTAmt As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lblSaleAmt As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents lblMarkUp As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents btnDateDesc As System.Windows.Forms.Button
    Friend WithEvents btnDateAsc As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents btnZA As System.Windows.Forms.Button
    Friend WithEvents btnAZ As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents pnlImport As System.Windows.Forms.Panel
    Friend WithEvents btnManual As System.Windows.Forms.Button
    Friend WithEvents btnAuto As System.Windows.Forms.Button
    Friend WithEvents ofdOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SizeSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DesignNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Shade As System.Windows.Forms.DataGridViewTextBoxColumn

    Dim blnDGV As Boolean
    Dim blnEdit As Boolean
    Dim strProductID As String
    Dim DBBal As String
    Dim DBGR As String
    Dim DBGRRep As String
    Dim DBLast As String
    Dim DBMostPur As String
    Dim DBMostSold As String

    Dim prnDialog As PrintDialog
    Dim prnPreview As PrintPreviewDialog
    ''' <summary>
    ''' This is a plain field rather than WithEvents, so prnDocument_PrintPage must be attached with
    ''' AddHandler, and only once, or each page would be drawn again for every extra attachment.
    ''' </summary>
    Dim prnDocument As Printing.PrintDocument

    Dim lastSr As Integer

    ''' <summary>
    ''' LData is the data handed to DrawLabel on each label page, so it must hold the label's values
    ''' before Print or a preview is started.
    ''' </summary>
    Dim LData As String
    Dim BData As String
    Dim p As Integer

    ''' <summary>
    ''' strSettingName is passed to DrawLabel as the setting name, so it must be assigned before any
    ''' label is printed.
    ''' </summary>
    Dim strSettingName As String
    ''' <summary>
    ''' blnBarcode is read at every PrintPage call, so it must not change while a print job or
    ''' preview is running, or one job could mix labels and bills.
    ''' </summary>
    Dim blnBarcode As Boolean

    Dim GotF As Boolean
    ''' <summary>
    ''' blnBarcode chooses the page, as in PrintReport: one label in the company's BarcodeSetting layout
    ''' (strSettingName) with LData's fields, or the bill on the receipt printer.
    ''' </summary>
    Private Sub prnDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' e.HasMorePages is never set and stays False, so each Print or preview call yields
        ' exactly one page on either branch.
        If blnBarcode Then
            ' Only one label is drawn per page. Printing several labels needs one Print call for
            ' each, with LData refreshed between calls.
            DrawLabel(e.Graphics, strSettingName, LData)
        Else
            ' Every bill field comes from the controls as text at render time. dgvDetails supplies
            ' the rows, and all rows must fit the single page the handler produces.
            DrawPurchaseBill(e.Graphics, dgvDetails, "Rate", txtName.Text, cboBillNo.Text, dtpDate.Text, lblTotal.Text, txtDiscount.Text, txtOther.Text, lblGrandtotal.Text, txtPaid.Text, lblBalance.Text)
        End If
    End Sub

End Class
