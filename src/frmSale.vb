' Holds the state of a sale form and the page handler that prints its invoice. The field block
' gathers controls, edit and mode flags, print objects and layout numbers, which the form's
' methods share as fields rather than pass as arguments. Printing runs one page at a time: the
' handler fixes the page size in points, then calls the heading, order-data and item-row helpers
' in that order, all drawing on one Graphics. The cursor, margin and PrintRow fields carry
' position between those helpers and between pages.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Being Shared, these two controls belong to the class rather than to one form, so code
    ''' elsewhere reaches them through frmSale without an instance, and every open form sees the
    ''' same reference.
    ''' </summary>
    Public Shared gblScan As TextBox
    Public Shared gblMRP As ComboBox
    Dim blnMRP, blnEdit As Boolean
    Private MSoldT, MSoldM, strProductID, strSerialNo, TopData As String
    Private MidData, LastData As String
    Private CurrentInvoice As String
    ''' <summary>
    ''' prnDocument is not declared WithEvents and the page handler has no Handles clause, so that
    ''' handler runs only when it is attached with AddHandler.
    ''' </summary>
    Private prnDialog As PrintDialog
    Private prnPreview As PrintPreviewDialog
    Private prnDocument As Drawing.Printing.PrintDocument
    Private InvTitleHeight As Int32

    Private InvSubTitleHeight As Int32

    Private InvoiceFontHeight As Int32
    Private TotalFontHeight As Int32
    Private GovFontHeight As Int32

    Dim rwAffect As Integer
    Dim rmrk As String
    Dim gotF As Boolean
    Dim blnAprvl As Boolean
    Dim FixSizeBill As Integer
    Dim ReportTitle As String
    Dim cmbitems() As String
    ''' <summary>
    ''' As form fields these keep their values between the helper calls within a page and from one
    ''' page to the next, so a value one helper sets is still there for the next.
    ''' </summary>
    Dim CurrentY As Integer
    Dim CurrentX As Integer
    Dim leftMargin As Integer
    Dim rightMargin As Integer
    Dim topMargin As Integer
    Dim bottomMargin As Integer
    Dim InvoiceWidth As Integer
    Dim InvoiceHeight As Integer
    Dim AmountPosition As Integer

    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtCC As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCash As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDiscountPer As System.Windows.Forms.TextBox
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtPaid As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblGrandtotal As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents lets the worker's events be bound to form methods through Handles clauses.
    ''' </summary>
    Friend WithEvents bwSale As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblAS As System.Windows.Forms.Label
    Friend WithEvents lblTotalQty As System.Windows.Forms.Label
    Friend WithEvents chkReturn As System.Windows.Forms.CheckBox
    Friend WithEvents cboMRP As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents dgvDetails As Global.sRetailor.dgvDetails
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents pnlTransaction As System.Windows.Forms.Panel
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboTransaction As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtReturn As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents pnlBillType As System.Windows.Forms.Panel
    Friend WithEvents rbApproval As System.Windows.Forms.RadioButton
    Friend WithEvents rbSale As System.Windows.Forms.RadioButton
    Friend WithEvents chkInvoiceNo As System.Windows.Forms.CheckBox
    Friend WithEvents cboSeller As System.Windows.Forms.ComboBox
    Friend WithEvents txtInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents pnlAlteration As System.Windows.Forms.Panel
    Friend WithEvents pnlAction As System.Windows.Forms.Panel
    Friend WithEvents btnSavePrint As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button

    ''' <summary>
    ''' PrintRow outlives a print job, so a new job starts from the row it last held unless it is
    ''' set back first.
    ''' </summary>
    Dim PrintRow As Integer
    ''' <summary>
    ''' Draws a page of the invoice on the form: heading, order data, and the item rows from PrintRow on,
    ''' which SetInvoiceData ends with the totals or, at the page's bottom, with another page. The
    ''' invoice is the page, so the margins are its edges; it is drawn in points, in which Mono places
    ''' text whatever the PageUnit, and the page's hundredths of an inch are converted (left and top stay 0).
    ''' </summary>
    Private Sub prnDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' This is set before anything is drawn, so every helper that draws on this Graphics
        ' measures in points.
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' PageBounds stays in hundredths of an inch whatever PageUnit says, and 72 points make an
        ' inch, hence 0.72: a width of 850 gives 612 points, and a height of 1169 gives 841.68,
        ' which the Integer field stores as 842.
        rightMargin = e.PageBounds.Width * 0.72 : bottomMargin = e.PageBounds.Height * 0.72
        SetInvoiceHead(e.Graphics)
        SetOrderData(e.Graphics)
        ' Only this call receives e, which carries HasMorePages, so the choice to print another
        ' page rests with SetInvoiceData.
        SetInvoiceData(e.Graphics, e)
    End Sub

End Class
