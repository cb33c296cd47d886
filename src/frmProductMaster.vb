' Declares the controls of a product master window as fields of a Windows Forms form. These are a
' filter panel of combo boxes, an entry panel of text boxes with product ID labels, columns for
' product rows, a barcode panel with its own grid and columns, and cut-off controls. Each control
' field is Friend WithEvents, so Handles clauses elsewhere in the partial class bind to whatever
' instance the field holds, and assigning a new control moves those handlers to it. Three private
' fields hold state shared across the class, and a Win32 declaration lets code suspend and resume
' a window's repainting.
Imports sRetailor.DB1
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProductMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds any non-control components the designer adds, such as timers or tooltips; it stays
    ''' Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' These are text box columns, so cells show and edit values as text, and a column appears only
    ''' once it is added to a grid's Columns collection.
    ''' </summary>
    Friend WithEvents PurRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleInvoice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblScanProductID As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents pnlFilter As System.Windows.Forms.Panel
    Friend WithEvents cboMainCat As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cboSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboStyleCode As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboBrand As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlEntry As System.Windows.Forms.Panel
    Friend WithEvents txtInnerQty As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtMain As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtShortname As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtSize As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtColor As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtStyleCode As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBrand As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCategory As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblProductID As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboSQty As System.Windows.Forms.ComboBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    ''' <summary>
    ''' The order of these fields does not set the display order; that comes from the order the
    ''' columns are added to a grid or from their DisplayIndex.
    ''' </summary>
    Friend WithEvents ProductID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MainCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Category As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Brand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Shade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Size As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShopSale As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Clicking a cell in a button column raises the owning grid's CellContentClick and CellClick
    ''' events, not a Click on a button, so a handler must check the column index to tell this
    ''' column apart.
    ''' </summary>
    Friend WithEvents Barcode As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents pnlBarcode As System.Windows.Forms.Panel
    Friend WithEvents btnBarcodeExit As System.Windows.Forms.Button
    Friend WithEvents dgvBarcodes As System.Windows.Forms.DataGridView
    Friend WithEvents gBarcodeSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gBarcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gBarcodeBill As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gBarcodePurRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gBarcodeMRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gBarcodeShopSale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gBarcodeQty As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' txtSetCutOff holds free text, so any numeric cut-off read from it has to be parsed and can
    ''' fail on empty or non-numeric input.
    ''' </summary>
    Friend WithEvents btnSetCutOff As System.Windows.Forms.Button
    Friend WithEvents txtSetCutOff As System.Windows.Forms.TextBox
    Friend WithEvents chkCutOff As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Booleans start False and the string starts as Nothing until assigned; being Private, they
    ''' are shared by every part of this partial class but by no other type.
    ''' </summary>
    Private blnEdit As Boolean
    Private GotFocus As Boolean
    Private strPublicSQL As String

    ''' <summary>
    ''' A Declare inside a class is implicitly Shared, so frmProductMaster.LockWindowUpdate(handle)
    ''' works without an instance. Passing a window handle stops that window repainting until the
    ''' call is repeated with IntPtr.Zero. Only one window can be locked at a time, and a nonzero
    ''' result means success.
    ''' </summary>
    Public Declare Ansi Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer

End Class
