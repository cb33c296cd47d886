' Turns a scanned or typed product code into a new row of the sale grid, and sets up printing.
' When Enter is pressed in the scan box and SaleFilter is set, one row is appended. Its
' description, stock, selling rate, MRP and tax percent are read from the product, price-list and
' purchase tables, and the return and approval options adjust quantity and discount. The row's
' amount and pre-tax value are then computed, and TotalQty and CalculateAmount refresh the form's
' totals. The constructor builds the print dialogs and document and wires its page event.
Imports System.Drawing.Printing

Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clause on txtScan_KeyDown can attach to it.
    ''' </summary>
    Public WithEvents txtScan As System.Windows.Forms.TextBox

    Dim dtBarcode As New DataTable

    Dim InvTitleFont As New Font("Arial", 20, FontStyle.Bold)
    Dim InvSubTitleFont As New Font("Arial", 7, FontStyle.Bold)
    Dim InvoiceFont As New Font("Arial", 7, FontStyle.Bold)
    Dim TotalFont As New Font("Arial", 8, FontStyle.Bold)
    Dim GovFont As New Font("Arial", 6, FontStyle.Bold)
    Dim BlueBrush As New SolidBrush(Color.Blue)
    Dim RedBrush As New SolidBrush(Color.Red)
    Dim BlackBrush As New SolidBrush(Color.Black)
    Dim myPen As Pen = New Pen(Drawing.Color.Blue, 0.3)
    Dim dlt As String = ""
    Dim edt As String = ""
    Dim d As Integer = 0
    Dim ed As Integer = 0
    Dim rmk As Integer = 0
    Dim TaxExcl As Boolean = False
    Dim blnOnlySave As Boolean = False
    Dim blnBatchwise As Boolean = False
    Dim blnGarment As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        prnDialog = New PrintDialog
        prnPreview = New PrintPreviewDialog
        prnDocument = New PrintDocument
        ' The document is created in code just above, so its PrintPage event is wired here by hand
        ' to route page drawing to prnDocument_PrintPage.
        AddHandler prnDocument.PrintPage, AddressOf prnDocument_PrintPage
    End Sub

    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Add()
    End Sub

    Private Sub txtScan_KeyDown(sender As Object, e As KeyEventArgs) Handles txtScan.KeyDown
        ' Blank or whitespace-only text ignores every key, so neither Down nor Enter acts on an
        ' empty scan box.
        If Trim(txtScan.Text) = "" Then Exit Sub
        If e.KeyCode = Keys.Down Then lstProduct.Focus()
        If e.KeyValue = Keys.Enter Then
            ' A matched product sets SaleFilter back to False further down, so a later Enter adds
            ' nothing until SaleFilter is set True again. The unknown-code branch leaves it True.
            If SaleFilter = True Then
                ' The grid grows by one row, and r is that new row's zero-based index. SrNo shows
                ' it one-based, so the third row gets 3.
                Dim r As Integer = dgvDetails.RowCount
                dgvDetails.RowCount = r + 1
                strProductID = txtScan.Text
                ' The serial is cleared here, so the check on strSerialNo below takes the
                ' price-list branch on this path.
                strSerialNo = ""
                dgvDetails.Rows(r).Cells("SrNo").Value = r + 1
                dgvDetails.Rows(r).Cells("ProductID").Value = strProductID + strSerialNo

                ' The split fields are a1(0) description, a1(1) stock quantity and a1(2) cut-off
                ' level. Single quotes in the code are doubled so they stay inside the SQL string
                ' literal.
                Dim a1() As String = Split(GetColumnDataMulti("Category+' '+Brand+' '+Description+' '+StyleCode+' '+Shade+' '+sSize, Quantity,CutOff", "ProductMaster", "ProductID='" & Replace(strProductID, "'", "''") & "'"), "~")
                ' At least two split fields means the product row was found. Otherwise the code
                ' falls to the unknown-code branch.
                If UBound(a1) > 0 Then
                    dgvDetails.Rows(r).Cells("Particulars").Value = a1(0)
                    ' Stock below the cut-off, for example 3 against 5, colours the row to flag
                    ' low stock.
                    If Val(a1(1)) < Val(a1(2)) Then dgvDetails.Rows(r).DefaultCellStyle.ForeColor = Color.BlueViolet
                    ' The new cell is empty and Val gives 0, so a sale starts at quantity 1 and a
                    ' return at -1, shown in red.
                    If chkReturn.Checked = False Then
                        dgvDetails.Rows(r).Cells("Quantity").Value = Val(dgvDetails.Rows(r).Cells("Quantity").Value) + 1
                    Else
                        dgvDetails.Rows(r).Cells("Quantity").Value = Val(dgvDetails.Rows(r).Cells("Quantity").Value) - 1
                        dgvDetails.Rows(r).DefaultCellStyle.ForeColor = Color.Red
                    End If
                    dgvDetails.Rows(r).Cells("Free").Value = "NO"

                    If strSerialNo <> "" Then
                        Dim b1() As String = Split(GetColumnDataMulti("ShopSale,SaleRate,TaxPer,IMEI1+'/'+IMEI2", "PurchaseDetail,StockSerialNo", "PurchaseDetail.ProductID=StockSerialNo.ProductID AND PurchaseDetail.Transaction=StockSerialNo.JobNo AND SerialNo= '" & Replace(strSerialNo, "'", "''") & "' AND PurchaseDetail.ProductID ='" & Replace(strProductID, "'", "''") & "'"), "~")
                        If UBound(b1) > 0 Then
                            dgvDetails.Rows(r).Cells("ShopSale").Value = b1(0)
                            If b1(1) <> 0 Then
                                dgvDetails.Rows(r).Cells("MRP").Value = b1(1)
                            Else
                                dgvDetails.Rows(r).Cells("MRP").Value = b1(0)
                            End If
                            dgvDetails.Rows(r).Cells("T").Value = b1(2)
                            dgvDetails.Rows(r).Cells("IMEI").Value = b1(3)
                        End If
                    Else
                        ' cboMRP is filled with the product's distinct shop prices, and whatever
                        ' the combo then shows becomes the row's selling rate.
                        FillCombo(cboMRP, "SELECT DISTINCT ShopSale FROM ProductPriceList WHERE ProductID ='" & Replace(strProductID, "'", "''") & "'", "ProductMaster", 0)
                        dgvDetails.Rows(r).Cells("ShopSale").Value = cboMRP.Text

                        Dim mrpValue As String = GetColumnData("MRP", "ProductPriceList", "ProductID='" & Replace(strProductID, "'", "''") & "' AND ShopSale=" & Val(cboMRP.Text) & "")
                        ' When the price list gives no MRP, or a zero one, for that rate, the
                        ' selling rate is used as MRP.
                        If Val(mrpValue) <> 0 Then
                            dgvDetails.Rows(r).Cells("MRP").Value = mrpValue
                        Else
                            dgvDetails.Rows(r).Cells("MRP").Value = cboMRP.Text
                        End If

                        dgvDetails.Rows(r).Cells("T").Value = GetColumnData("TaxPer", "PurchaseDetail", "ProductID ='" & Replace(strProductID, "'", "''") & "'")
                    End If

                    ' Approval gives a 100% discount equal to the rate, so a quantity-1 row at 250
                    ' comes to 1*250-250 = 0.
                    If rbApproval.Checked = True Then
                        dgvDetails.Rows(r).Cells("DiscPer").Value = 100
                        dgvDetails.Rows(r).Cells("Discount").Value = dgvDetails.Rows(r).Cells("ShopSale").Value
                    Else
                        dgvDetails.Rows(r).Cells("DiscPer").Value = 0
                        dgvDetails.Rows(r).Cells("Discount").Value = 0
                    End If

                    ' Amount is quantity times rate less the flat discount. For example, 1 at 250
                    ' with no discount gives 250.
                    dgvDetails.Rows(r).Cells("Amount").Value = Val(dgvDetails.Rows(r).Cells("Quantity").Value) * Val(dgvDetails.Rows(r).Cells("ShopSale").Value) - Val(dgvDetails.Rows(r).Cells("Discount").Value)
                    dgvDetails.Rows(r).Cells("InShop").Value = a1(1)
                    dgvDetails.Rows(r).Cells("EditQty").Value = 0
                    ' Tax holds the amount with tax backed out. For example, 250 at T = 12 gives
                    ' 250/1.12 ≈ 223.21.
                    dgvDetails.Rows(r).Cells("Tax").Value = Val(dgvDetails.Rows(r).Cells("Amount").Value) / (1 + (Val(dgvDetails.Rows(r).Cells("T").Value) / 100))
                    SaleFilter = False
                Else
                    ' For an unknown code, the row keeps the typed text as particulars with a
                    ' blank ProductID and zero rate, MRP and tax, so its amount and tax are 0.
                    dgvDetails.Rows(r).Cells("SrNo").Value = r + 1
                    dgvDetails.Rows(r).Cells("ProductID").Value = ""
                    dgvDetails.Rows(r).Cells("Particulars").Value = txtScan.Text

                    If chkReturn.Checked = False Then
                        dgvDetails.Rows(r).Cells("Quantity").Value = Val(dgvDetails.Rows(r).Cells("Quantity").Value) + 1
                    Else
                        dgvDetails.Rows(r).Cells("Quantity").Value = Val(dgvDetails.Rows(r).Cells("Quantity").Value) - 1
                        dgvDetails.Rows(r).DefaultCellStyle.ForeColor = Color.Red
                    End If
                    dgvDetails.Rows(r).Cells("Free").Value = "NO"
                    dgvDetails.Rows(r).Cells("ShopSale").Value = 0
                    dgvDetails.Rows(r).Cells("MRP").Value = 0
                    dgvDetails.Rows(r).Cells("T").Value = 0

                    If rbApproval.Checked = True Then
                        dgvDetails.Rows(r).Cells("DiscPer").Value = 100
                        dgvDetails.Rows(r).Cells("Discount").Value = dgvDetails.Rows(r).Cells("ShopSale").Value
                    Else
                        dgvDetails.Rows(r).Cells("DiscPer").Value = 0
                        dgvDetails.Rows(r).Cells("Discount").Value = 0
                    End If

                    dgvDetails.Rows(r).Cells("Amount").Value = Val(dgvDetails.Rows(r).Cells("Quantity").Value) * Val(dgvDetails.Rows(r).Cells("ShopSale").Value) - Val(dgvDetails.Rows(r).Cells("Discount").Value)
                    dgvDetails.Rows(r).Cells("InShop").Value = 0
                    dgvDetails.Rows(r).Cells("EditQty").Value = 0
                    dgvDetails.Rows(r).Cells("Tax").Value = Val(dgvDetails.Rows(r).Cells("Amount").Value) / (1 + (Val(dgvDetails.Rows(r).Cells("T").Value) / 100))
                End If
                ' Totals are refreshed only after the row is complete. The scan box is then
                ' cleared for the next scan and the grid scrolled so the new row stays visible.
                TotalQty()
                txtScan.Text = ""
                txtScan.Focus()
                CalculateAmount()
                dgvDetails.FirstDisplayedScrollingRowIndex = r
            End If
        End If
    End Sub

End Class
