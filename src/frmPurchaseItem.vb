Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmPurchaseItem
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lblProductID As Label
    Friend WithEvents lblPID As Label
    Friend WithEvents chkScan As CheckBox
    Friend WithEvents lstItem As ListView
    Friend WithEvents cboSGST As System.Windows.Forms.ComboBox
    Friend WithEvents txtSGST As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboTaxPer As System.Windows.Forms.ComboBox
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
    Friend WithEvents SalePer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gSGSTPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sale As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A combo box column raises DataError when a cell value is not among its items. Any value
    ''' loaded into it must match one of those items exactly.
    ''' </summary>
    Friend WithEvents PrintBarcode As System.Windows.Forms.DataGridViewComboBoxColumn

    Private blnEdit As Boolean
    Dim blnBarcodeExist As Boolean

    Dim blnEditPart As Boolean
    ''' <summary>
    ''' PrintDocument raises PrintPage once per page. A handler must set HasMorePages to True to get
    ''' another call, and False to end the job.
    ''' </summary>
    Private prnDialog As PrintDialog
    Private prnPreview As PrintPreviewDialog
    Private prnDocument As Printing.PrintDocument
    Dim LData As String
    Dim BData As String
    Dim p As Integer

    Dim strSettingName As String
    Dim dtSearch As DataTable
    ''' <summary>
    ''' The Alias binds to the ANSI entry point, and Declare marshals strings as ANSI by default, so
    ''' the face name goes out as ANSI text. Any font handle this returns is a GDI object and stays
    ''' allocated until it is passed to DeleteObject.
    ''' </summary>
    Private Declare Function CreateFont Lib "gdi32" Alias "CreateFontA" (ByVal H As Long, ByVal W As Long, ByVal E As Long, ByVal O As Long, ByVal p4 As Long, ByVal I As Long, ByVal U As Long, ByVal S As Long, ByVal C As Long, ByVal OP As Long, ByVal CP As Long, ByVal Q As Long, ByVal PAF As Long, ByVal F As String) As Long
End Class
