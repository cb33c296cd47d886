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
    Private Declare Function CreateFont Lib "gdi32" Alias "CreateFontA" (ByVal H As Integer, ByVal W As Integer, ByVal E As Integer, ByVal O As Integer, ByVal p4 As Integer, ByVal I As Integer, ByVal U As Integer, ByVal S As Integer, ByVal C As Integer, ByVal OP As Integer, ByVal CP As Integer, ByVal Q As Integer, ByVal PAF As Integer, ByVal F As String) As IntPtr
    Private LData As String
    Private BData As String
    Private p As Integer
    Dim strSettingName As String
    Dim strBarcodePrinter As String
    Private Sub frmPacking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCombo(cboMain, "SELECT DISTINCT MainCategory FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboCategory, "SELECT DISTINCT Category FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboBrand, "SELECT DISTINCT Brand FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboDescription, "SELECT DISTINCT [Description] FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboSize, "SELECT DISTINCT sSize FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboStyleCode, "SELECT DISTINCT StyleCode FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboColor, "SELECT DISTINCT Shade FROM ProductMaster", "ProductMaster", 0)
        FillCombo(cboTaxPer, "SELECT DISTINCT TaxName FROM TaxMaster", "TaxMaster", 0)
        FillCombo(cboSGST, "SELECT DISTINCT TaxName FROM TaxMaster", "TaxMaster", 0)
        ' The bulk product is picked from this copy of the products (txtFromBarcode_TextChanged);
        ' cmdExit_Click reads it again for the sale.
        dtProd.Clear()
        Dim dacProd As New OleDb.OleDbDataAdapter("SELECT Quantity,CutOff,Barcode,ProductID,MainCategory,Category,Brand,Description,StyleCode,sSize,Shade FROM ProductMaster", con)
        dacProd.Fill(dtProd)
        LoadForm()
    End Sub

    ''' <summary>
    ''' Back to browsing: no pack open, and the pack list read again, newest first, which shows the
    ''' newest pack (cboPackNo_SelectedIndexChanged).
    ''' </summary>
    Private Sub LoadForm()
        blnEdit = False
        btnAdd.Text = "&Add"
        btnAdd.Enabled = True
        btnSave.Enabled = False
        btnEdit.Enabled = True
        btnDelete.Enabled = True
        cmdExit.Enabled = True
        ClearFields()
        ClearPartFields()
        FillCombo(cboPackNo, "SELECT PackNo FROM PackInformation ORDER BY PackNo DESC", "PackInformation", 0)
    End Sub

    ''' <summary>
    ''' Add opens a new pack and turns into Cancel, as Edit does; Cancel goes back to browsing. The
    ''' pack takes its number when its first line is saved, while the grid is still empty
    ''' (btnSavePart_Click).
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If btnAdd.Text = "&Cancel" Then
            LoadForm()
            Exit Sub
        End If
        blnEdit = False
        btnAdd.Text = "&Cancel"
        btnSave.Enabled = True
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        cmdExit.Enabled = False
        ClearFields()
        ClearPartFields()
        txtFromBarcode.Focus()
    End Sub

    ''' <summary>
    ''' Edit keeps the bulk product and quantity the pack was saved with, so that btnSave_Click can
    ''' put that quantity back before it takes the new one.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        blnEdit = True
        lblFromEdit.Text = lblFromProductID.Text
        lblFromEditQty.Text = txtFromQty.Text
        btnAdd.Text = "&Cancel"
        btnSave.Enabled = True
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        cmdExit.Enabled = False
        txtFromQty.Focus()
    End Sub

    ''' <summary>
    ''' Empties the pack: its number first, since a change there shows a pack, then the bulk product
    ''' and the grid.
    ''' </summary>
    Private Sub ClearFields()
        cboPackNo.Text = ""
        dtpDate.Value = Today
        txtRemark.Text = ""
        txtFromBarcode.Text = ""
        lstProduct.Visible = False
        lblFromProductID.Text = 0
        lblProduct.Text = ""
        lblFromStock.Text = 0
        txtFromQty.Text = 0
        lblFromEdit.Text = 0
        lblFromEditQty.Text = 0
        cboBatchNo.Items.Clear()
        cboBatchNo.Text = ""
        lstDetails.Clear()
        dgvDetails.Rows.Clear()
        lblTotalQty.Text = 0
    End Sub

    ''' <summary>
    ''' Empties the pack line for the next one; numbers go back to the designer's 0 (InnerQty 1).
    ''' gotF goes off first so that emptying the lists does not set off their filter.
    ''' </summary>
    Private Sub ClearPartFields()
        gotF = False
        blnEditPart = False
        txtBarcode.Text = ""
        cboMain.Text = ""
        cboCategory.Text = ""
        cboBrand.Text = ""
        cboDescription.Text = ""
        cboSize.Text = ""
        cboStyleCode.Text = ""
        cboColor.Text = ""
        cboSrNo.Text = ""
        lblStock.Text = 0
        txtCutOff.Text = ""
        txtExpDate.Text = ""
        txtWarranty.Text = ""
        txtServiceAfter.Text = ""
        txtInnerQty.Text = 1
        txtPrice.Text = 0
        txtQuantity.Text = 0
        txtMRP.Text = 0
        txtMRPPer.Text = 0
        txtShopSalePer.Text = 0
        txtShopSale.Text = 0
        txtTax.Text = 0
        txtSGST.Text = 0
        lblAmount.Text = 0
    End Sub

    ''' <summary>
    ''' A blank price becomes 0 when the quantity is typed (txtQuantity_TextChanged).
    ''' </summary>
    Private Sub TextDefault()
        If txtPrice.Text.Trim = "" Then txtPrice.Text = 0
    End Sub

    ''' <summary>
    ''' Shows the pack cboPackNo names: its date, bulk product, quantity taken and remark, and its
    ''' lines. A number with no pack leaves the screen as it is. The grid ends with a blank row, so it
    ''' holds more than one row once the pack has a line (btnSavePart_Click).
    ''' </summary>
    Private Sub DisplayBillDetails()
        Dim da1 As New OleDb.OleDbDataAdapter("SELECT * FROM PackInformation WHERE PackNo=?", con)
        da1.SelectCommand.Parameters.AddWithValue("?", Val(cboPackNo.Text))
        Dim ds1 As New DataSet
        da1.Fill(ds1)
        If ds1.Tables(0).Rows.Count = 0 Then Exit Sub
        dtpDate.Value = CDate(ds1.Tables(0).Rows(0)("Date").ToString)
        lblFromProductID.Text = ds1.Tables(0).Rows(0)("PackID").ToString
        lblProduct.Text = ds1.Tables(0).Rows(0)("Product").ToString
        txtFromQty.Text = ds1.Tables(0).Rows(0)("PackQty").ToString
        txtRemark.Text = ds1.Tables(0).Rows(0)("Remark").ToString

        ' Both tables hold ProductID, Quantity, SGSTPer and SGST, so those are read under
        ' table-qualified names.
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM PackDetail,ProductMaster WHERE PackDetail.ProductID=ProductMaster.ProductID AND PackNo=? ORDER BY SrNo", con)
        da.SelectCommand.Parameters.AddWithValue("?", Val(cboPackNo.Text))
        Dim ds As New DataSet
        da.Fill(ds)
        dgvDetails.Rows.Clear()
        dgvDetails.RowCount = 1
        lblTotalQty.Text = 0
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim r As DataRow = ds.Tables(0).Rows(i)
            dgvDetails.Rows(i).Cells("SrNo").Value = r("SrNo").ToString
            dgvDetails.Rows(i).Cells("ProductID").Value = r("PackDetail.ProductID").ToString
            dgvDetails.Rows(i).Cells("Particulars").Value = r("MainCategory") & " " & r("Category") & " " & r("Brand") & " " & r("Description") & " " & r("sSize") & " " & r("StyleCode") & " " & r("Shade")
            dgvDetails.Rows(i).Cells("InnerQty").Value = r("InnerQty").ToString
            dgvDetails.Rows(i).Cells("Quantity").Value = r("PackDetail.Quantity").ToString
            dgvDetails.Rows(i).Cells("Price").Value = r("PurRate").ToString
            dgvDetails.Rows(i).Cells("MRP").Value = r("SaleRate").ToString
            dgvDetails.Rows(i).Cells("Amount").Value = r("Amount").ToString
            dgvDetails.Rows(i).Cells("Barcode").Value = r("Barcode").ToString
            dgvDetails.Rows(i).Cells("ExpDate").Value = r("ExpDate").ToString
            dgvDetails.Rows(i).Cells("FreeQty").Value = r("FreeQty").ToString
            dgvDetails.Rows(i).Cells("DiscPer").Value = r("DiscPer").ToString
            dgvDetails.Rows(i).Cells("Discount").Value = r("Disc").ToString
            dgvDetails.Rows(i).Cells("TaxPer").Value = r("TaxPer").ToString
            dgvDetails.Rows(i).Cells("Tax").Value = r("Tax").ToString
            dgvDetails.Rows(i).Cells("gSGSTPer").Value = r("PackDetail.SGSTPer").ToString
            dgvDetails.Rows(i).Cells("gSGST").Value = r("PackDetail.SGST").ToString
            dgvDetails.Rows(i).Cells("SalePer").Value = r("ShopSalePer").ToString
            dgvDetails.Rows(i).Cells("Sale").Value = r("ShopSale").ToString
            lblTotalQty.Text = Val(lblTotalQty.Text) + Val(r("PackDetail.Quantity").ToString)
            dgvDetails.RowCount = dgvDetails.RowCount + 1
        Next
    End Sub

    Private Sub cntrl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCutOff.KeyPress, txtFromQty.KeyPress, txtInnerQty.KeyPress, txtMRP.KeyPress
        ' A key ValidateInput refuses becomes Chr(0), which is not entered.
        If ValidateInput("N", e.KeyChar) = False Then e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' One pack label in the company's BarcodeSetting layout (strSettingName), with LData's fields.
    ''' </summary>
    Private Sub prnDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        DrawLabel(e.Graphics, strSettingName, LData)
    End Sub

End Class
