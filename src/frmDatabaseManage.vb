''' <summary>
''' Lets the user pick a product category from ProductMaster, then delete that category's products
''' and their stock serial numbers.
''' </summary>
Public Class frmDatabaseManage

    Private Sub btclose_Click(sender As System.Object, e As System.EventArgs) Handles btclose.Click
        Me.Close()
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblDatabaseUpdate.ForeColor = Color.Black
    End Sub

    Private Sub frmDatabaseManage_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        FillCombo(cboCategory, "SELECT DISTINCT Category FROM ProductMaster", "ProductMaster", 0)
    End Sub

    Private Sub cmdUpdate_Click(sender As System.Object, e As System.EventArgs) Handles cmdUpdate.Click
        ' Serial rows are deleted first because their subquery finds ProductIDs through
        ' ProductMaster, and those rows would be gone if products went first. Single quotes are
        ' doubled, so Men's becomes 'Men''s'.
        DeleteDetails("StockSerialNo", "ProductID IN (SELECT ProductID FROM ProductMaster WHERE Category='" & Replace(cboCategory.Text, "'", "''") & "')")
        DeleteDetails("ProductMaster", "Category='" & Replace(cboCategory.Text, "'", "''") & "'")
    End Sub
End Class
