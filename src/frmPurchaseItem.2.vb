' Loads a saved purchase bill, picked by the number in cboTransaction, from the OleDb connection
' con into the form, and switches the form into edit mode. DisplayBillDetails reads the bill
' header from PurchaseInformation and fills the text boxes and labels. It then calls DisplayData,
' which joins PurchaseDetail with ProductMaster and writes one grid row per item. btnEdit_Click
' only changes which buttons can be used.
Imports System.Data.OleDb

Partial Public Class frmPurchaseItem
    Inherits System.Windows.Forms.Form

    ' Display Bill Details
    Private Sub DisplayBillDetails()
        '-------------------------
        ' RECO-> Clients Information
        '-------------------------
        Dim da1 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM PurchaseInformation WHERE Transaction=?", con)
        ' Val reads only leading digits, so text with no leading number looks up transaction 0.
        da1.SelectCommand.Parameters.AddWithValue("?", Val(cboTransaction.Text))
        Dim ds1 As DataSet = New DataSet()
        da1.Fill(ds1)
        ' When no bill matches, the header fields and the grid keep whatever they showed before,
        ' because DisplayData is never reached.
        If ds1.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If
        '-------------------------
        ' RECO-> Bill CAPTION
        '-------------------------
        txtAddress.Text = ds1.Tables(0).Rows(0)("Address").ToString
        ' The date is converted to text and parsed back with CDate, so the parse follows the
        ' current culture settings.
        dtpDate.Value = CDate(ds1.Tables(0).Rows(0)("Date").ToString)
        txtDueDate.Text = ds1.Tables(0).Rows(0)("DueDate").ToString
        lblTotal.Text = ds1.Tables(0).Rows(0)("Total").ToString
        txtOther.Text = ds1.Tables(0).Rows(0)("Others").ToString
        ' Math.Round uses banker's rounding by default, so a stored 2.125 shows as 2.12; Paid
        ' below rounds to whole units, so 2.5 shows as 2.
        txtDiscountPercent.Text = Math.Round(ds1.Tables(0).Rows(0)("DiscountPercent"), 2)
        txtDiscount.Text = Math.Round(ds1.Tables(0).Rows(0)("Discount"), 2)
        lblGrandtotal.Text = ds1.Tables(0).Rows(0)("Grandtotal").ToString
        txtPaid.Text = Math.Round(ds1.Tables(0).Rows(0)("Paid"), 0)
        lblBalance.Text = ds1.Tables(0).Rows(0)("Balance").ToString

        '-------------------------
        ' RECO-> Display Bill Details
        '-------------------------
        DisplayData()
    End Sub
    Private Sub DisplayData()
        Dim i As Integer
        ' Columns found in both tables come back with a table prefix, which is why ProductID,
        ' Quantity, Barcode, SGSTPer and SGST are read below under names such as
        ' "PurchaseDetail.ProductID".
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM PurchaseDetail,ProductMaster WHERE PurchaseDetail.ProductID=ProductMaster.ProductID AND Transaction=? ORDER BY SrNo", con)
        da.SelectCommand.Parameters.AddWithValue("?", Val(cboTransaction.Text))
        Dim ds As DataSet = New DataSet()
        da.Fill(ds)
        dgvDetails.Rows.Clear()
        ' One blank row is kept ahead of the writes: each pass fills row i and then adds a row, so
        ' 3 items leave 4 rows, the last one empty.
        dgvDetails.RowCount = 1
        For i = 0 To ds.Tables(0).Rows.Count - 1
            dgvDetails.Rows(i).Cells("SrNo").Value = ds.Tables(0).Rows(i)("SrNo").ToString
            dgvDetails.Rows(i).Cells("ProductID").Value = ds.Tables(0).Rows(i)("PurchaseDetail.ProductID").ToString
            dgvDetails.Rows(i).Cells("Particulars").Value = ds.Tables(0).Rows(i)("Particulars").ToString
            dgvDetails.Rows(i).Cells("InnerQty").Value = ds.Tables(0).Rows(i)("InnerQty").ToString
            dgvDetails.Rows(i).Cells("Quantity").Value = ds.Tables(0).Rows(i)("PurchaseDetail.Quantity").ToString
            dgvDetails.Rows(i).Cells("Price").Value = ds.Tables(0).Rows(i)("PurRate").ToString
            dgvDetails.Rows(i).Cells("MRP").Value = ds.Tables(0).Rows(i)("SaleRate").ToString
            dgvDetails.Rows(i).Cells("Amount").Value = ds.Tables(0).Rows(i)("Amount").ToString
            dgvDetails.Rows(i).Cells("Barcode").Value = ds.Tables(0).Rows(i)("PurchaseDetail.Barcode").ToString
            dgvDetails.Rows(i).Cells("ExpDate").Value = ds.Tables(0).Rows(i)("ExpDate").ToString
            dgvDetails.Rows(i).Cells("FreeQty").Value = ds.Tables(0).Rows(i)("FreeQty").ToString
            dgvDetails.Rows(i).Cells("DiscPer").Value = Math.Round(ds.Tables(0).Rows(i)("DiscPer"), 2)
            dgvDetails.Rows(i).Cells("Discount").Value = Math.Round(ds.Tables(0).Rows(i)("Disc"), 2)
            dgvDetails.Rows(i).Cells("TaxPer").Value = ds.Tables(0).Rows(i)("TaxPer").ToString
            dgvDetails.Rows(i).Cells("Tax").Value = Math.Round(ds.Tables(0).Rows(i)("Tax"), 2)
            ' Going through ToString and Val turns an empty value into 0 before rounding.
            dgvDetails.Rows(i).Cells("SalePer").Value = Math.Round(Val(ds.Tables(0).Rows(i)("ShopSalePer").ToString), 2)
            dgvDetails.Rows(i).Cells("Sale").Value = Math.Round(Val(ds.Tables(0).Rows(i)("ShopSale").ToString), 2)
            dgvDetails.Rows(i).Cells("gSGSTPer").Value = ds.Tables(0).Rows(i)("ProductMaster.SGSTPer")
            dgvDetails.Rows(i).Cells("gSGST").Value = ds.Tables(0).Rows(i)("ProductMaster.SGST").ToString
            dgvDetails.RowCount = dgvDetails.RowCount + 1
        Next
        TotalQty()
        ' Scrolls so the trailing blank row and the last column are in view.
        dgvDetails.FirstDisplayedScrollingRowIndex = dgvDetails.RowCount - 1
        dgvDetails.FirstDisplayedScrollingColumnIndex = dgvDetails.ColumnCount - 1
    End Sub
    ''' <summary>
    ''' Enters edit mode: Add becomes Cancel and Save is enabled, while Edit, Delete and Exit stay
    ''' disabled.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        btnAdd.Text = "&Cancel"
        btnSave.Enabled = True
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        cmdExit.Enabled = False
        txtName.Focus()
    End Sub
End Class
