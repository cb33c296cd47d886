Imports System.Data.SqlClient
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPacking
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dgvDetails As System.Windows.Forms.DataGridView
    Friend WithEvents lblTotalQty As System.Windows.Forms.Label
    Friend WithEvents lstDetails As System.Windows.Forms.ListView
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblFromStock As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtFromQty As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtFromBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents lblFromProductID As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblFromEdit As System.Windows.Forms.Label
    Friend WithEvents lblFromEditQty As System.Windows.Forms.Label
    Friend WithEvents chkProduct As System.Windows.Forms.CheckBox
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents lstProduct As System.Windows.Forms.ListView
    Friend WithEvents cboBatchNo As System.Windows.Forms.ComboBox
    Friend WithEvents cboSGST As System.Windows.Forms.ComboBox
    Friend WithEvents txtSGST As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboTaxPer As System.Windows.Forms.ComboBox
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' The order of these column fields does not set the on-screen order; the grid uses each
    ''' column's DisplayIndex.
    ''' </summary>
    Friend WithEvents SrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Particulars As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InnerQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FreeQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxPEr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gSGSTPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SalePer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sale As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' PrintBarcode is a combo box column, so a cell value that is not among the column's items
    ''' raises the grid's DataError event when the cell is formatted.
    ''' </summary>
    Friend WithEvents PrintBarcode As System.Windows.Forms.DataGridViewComboBoxColumn

    ''' <summary>
    ''' At class level Dim declares Private fields, the same as Private below. Booleans start False,
    ''' so each flag stays off until code sets it.
    ''' </summary>
    Dim blnEdit As Boolean, blnBarcodeExist As Boolean, blnEditPart As Boolean
    ''' <summary>
    ''' These print objects start as Nothing. Each must be created before the first print or
    ''' preview, or using it throws NullReferenceException.
    ''' </summary>
    Dim prnDialog As PrintDialog
    Dim prnPreview As PrintPreviewDialog
    Dim prnDocument As PrintDocument
    ''' <summary>
    ''' The CreateFontA alias binds the ANSI entry point of gdi32, so the face name F is marshalled
    ''' as an ANSI string in the current code page. The returned value is a GDI font handle that
    ''' stays allocated until it is released with DeleteObject.
    ''' </summary>
    Private Declare Function CreateFont Lib "gdi32" Alias "CreateFontA" (ByVal H As Long, ByVal W As Long, ByVal E As Long, ByVal O As Long, ByVal p4 As Long, ByVal I As Long, ByVal U As Long, ByVal S As Long, ByVal C As Long, ByVal OP As Long, ByVal CP As Long, ByVal Q As Long, ByVal PAF As Long, ByVal F As String) As Long
    Private LData As String
    Private BData As String
    Private p As Integer
    Dim strSettingName As String
    Dim strBarcodePrinter As String
    Private Sub LoadForm()
        Throw New NotImplementedException()
    End Sub

    Private Sub ClearPartFields()
        Throw New NotImplementedException()
    End Sub

    Private Sub TextDefault()
        Throw New NotImplementedException()
    End Sub

    Private Sub DisplayBillDetails()
        Throw New NotImplementedException()
    End Sub

    Private Sub prnDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Throw New NotImplementedException()
    End Sub

End Class
