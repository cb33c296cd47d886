''' <summary>
''' Keeps the ProductPriceList table: it shows the rows in a ListView, adds a price row for a
''' product found by barcode or ID, and deletes the selected row when Delete is pressed. Load
''' disables Save and calls DisplayData. DisplayData rebuilds the whole list from the database and
''' runs again after each save and each delete. The Add button switches between entry mode and list
''' mode, and its caption decides which mode comes next. Every query goes through the shared
''' connection con.
''' </summary>
Public Class frmPriceList
    Dim blnEdit, GotFocus As Boolean
    Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer
    Private Sub frmPriceList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnEdit = False
        Me.GotFocus = False
        cmdSave.Enabled = False
        DisplayData()
    End Sub
    Private Sub DisplayData()
        Dim i As Integer
        Dim lst As New List(Of ListViewItem)
        Dim lsv As String, b As Integer
        b = 0
        ' Fill opens con if it is closed and closes it again afterwards, so DisplayData can be
        ' called at any time.
        Dim MyDataVariable As New OleDb.OleDbDataAdapter("SELECT * FROM ProductPriceList Order By ProductID", con)
        Dim MyDataSet As New DataSet
        MyDataVariable.Fill(MyDataSet)
        With lstProduct
            ' Clear removes the columns as well as the items, so adding the columns again on each
            ' refresh does not double them.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("ProductID", 50, HorizontalAlignment.Center)
            .Columns.Add("Product", 140, HorizontalAlignment.Center)
            .Columns.Add("PurRate", 75, HorizontalAlignment.Center)
            .Columns.Add("MRP", 75, HorizontalAlignment.Center)
            .Columns.Add("ShopSale", 75, HorizontalAlignment.Center)

        End With
        For i = 0 To MyDataSet.Tables(0).Rows.Count - 1
            Dim lvs As New ListViewItem

            ' Rows with a null or empty ProductID are skipped, but i still advances. Shading
            ' therefore follows the table row, not the position on screen. If row 1 is skipped,
            ' rows 0 and 2 are both shaded and appear next to each other.
            If MyDataSet.Tables(0).Rows(i).Item("ProductID").ToString <> "" Then
                lvs.Text = MyDataSet.Tables(0).Rows(i).Item("ProductID").ToString
                ' The Product column is not stored in this table; it is looked up from the ID on
                ' every refresh.
                lvs.SubItems.Add(DescriptionProduct(MyDataSet.Tables(0).Rows(i).Item("ProductID").ToString, 0))
                lvs.SubItems.Add(MyDataSet.Tables(0).Rows(i).Item("PurRate").ToString)
                lvs.SubItems.Add(MyDataSet.Tables(0).Rows(i).Item("MRP").ToString)
                lvs.SubItems.Add(MyDataSet.Tables(0).Rows(i).Item("ShopSale").ToString)
                lst.Add(lvs)
                ' The colour is set after the item is added to lst and still shows, because lst
                ' holds the same item object.
                If i Mod 2 = 0 Then
                    lvs.BackColor = Color.PowderBlue
                End If
            End If
        Next
        lstProduct.Items.AddRange(lst.ToArray)
    End Sub
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDb.OleDbDataReader)
        Dim lst As New List(Of ListViewItem)
        While myData.Read
            Dim lvs As New ListViewItem
            Dim lsv As String
            ' Field 0 becomes the item text and any later fields become subitems in reader order,
            ' with nulls shown as empty cells.
            lsv = IIf(myData.IsDBNull(0), "", myData.GetValue(0))
            lvs.Text = lsv
            For i As Integer = 1 To (myData.FieldCount - 1)
                If myData.IsDBNull(i) Then
                    lvs.SubItems.Add("")
                Else
                    lvs.SubItems.Add(myData.GetValue(i))
                End If
            Next
            lst.Add(lvs)
        End While
        lvList.Items.AddRange(lst.ToArray)
    End Sub
    ''' <summary>
    ''' Returns either the open reader or the caught exception, so the caller has to check which
    ''' type came back before reading.
    ''' </summary>
    Function GetDataSP()
        Dim cmd As New OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader
        Dim msg As Object

        Try
            cmd.Connection = con
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "PaintingGrid"
            dr = cmd.ExecuteReader
            msg = dr
        Catch ex As Exception
            msg = ex
        End Try
        Return msg
    End Function

    Function GetData(ByVal sSQL As String)
        Dim cmd As New OleDb.OleDbCommand(sSQL)
        Dim dr As OleDb.OleDbDataReader
        Dim msg As Object

        Try
            cmd.Connection = con
            dr = cmd.ExecuteReader
            msg = dr
        Catch ex As Exception
            msg = ex
        End Try
        Return msg
    End Function

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()
    End Sub
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        ' The caption alone records the mode; "&Cancel" means entry mode is open.
        If cmdAdd.Text <> "&Cancel" Then
            Call ClearText()
            pnlEntry.Visible = True
            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False
            cmdSave.Enabled = True
            btclose.Enabled = False
            blnEdit = False
        Else
            pnlEntry.Visible = False
            cmdAdd.Text = "&Add"
            lstProduct.Visible = True
            cmdSave.Enabled = False
            btclose.Enabled = True
        End If
    End Sub

    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Dim cmd As New OleDb.OleDbCommand
        cmd = New OleDb.OleDbCommand
        ' lblProductID is filled only by the txtScan lookup, so an empty value or "0" means no
        ' product was matched.
        If lblProductID.Text = "" OrElse lblProductID.Text = "0" Then
            MsgBox("Please scan a valid product.")
            Exit Sub
        End If
        ' The values are joined with "~" in the same order as the five column names. For example,
        ' ID 7 with rates 10, 12 and 11 gives "<new PNo>~7~10~12~11".
        Call SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale", GetID("ProductPriceList", "PNo", "") & "~" & lblProductID.Text & "~" & txtPurRate.Text & "~" & txtMRP.Text & "~" & txtShopSale.Text)
        MsgBox("New Details has been created successfully.")
        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"
        DisplayData()
        lstProduct.Visible = True
        btclose.Enabled = True
        cmdSave.Enabled = False
    End Sub

    Private Sub btclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btclose.Click
        Me.Close()
        ' After closing, the main window's info panel is hidden and its database panel shown
        ' again.
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblProductPriceList.ForeColor = Color.White
    End Sub


    Private Sub ClearText()
        txtScan.Text = ""
        lblProductID.Text = ""
        lblProduct.Text = ""
        ' The integer 0 is converted to the text "0", so the rate boxes start at zero instead of
        ' empty.
        txtPurRate.Text = 0
        txtMRP.Text = 0
        txtShopSale.Text = 0
    End Sub

    Private Sub lstProduct_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown

        ' Only the first selected item is used, even when several are selected.
        If e.KeyCode = Windows.Forms.Keys.Delete AndAlso lstProduct.SelectedItems.Count > 0 Then
            Dim caption As String = "Confirm"
            Dim message As String = "really delete row?"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel
            Dim result As DialogResult = MessageBox.Show(message, caption, buttons)
            If (result = DialogResult.OK) Then
                Dim cmd As New OleDb.OleDbCommand
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@ProductID", lstProduct.SelectedItems(0).Text)
                ' OleDb parameters are positional. ProductID is added first, and each PriceClause
                ' call adds its parameter as the string is built from left to right, so the values
                ' line up with the ? marks. Every row whose four values all match is deleted.
                cmd.CommandText = "DELETE FROM ProductPriceList WHERE ProductID=? AND " & PriceClause(cmd, "PurRate", lstProduct.SelectedItems(0).SubItems(2).Text) & " AND " & PriceClause(cmd, "MRP", lstProduct.SelectedItems(0).SubItems(3).Text) & " AND " & PriceClause(cmd, "ShopSale", lstProduct.SelectedItems(0).SubItems(4).Text)
                cmd.Connection = con
                cmd.ExecuteNonQuery()
                MsgBox("Deleted")
                DisplayData()
            End If
        End If
    End Sub
    ''' <summary>
    ''' An empty cell becomes "col IS NULL" and adds no parameter, so the ? count and parameter
    ''' count stay equal. "12.50" for MRP gives "MRP=?" with the decimal 12.50. Text that CDec
    ''' cannot read throws.
    ''' </summary>
    Private Function PriceClause(ByVal cmd As OleDb.OleDbCommand, ByVal col As String, ByVal txt As String) As String
        If txt = "" Then Return col & " IS NULL"
        cmd.Parameters.AddWithValue("@" & col, CDec(txt))
        Return col & "=?"
    End Function
    Private Sub cntrl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScan.GotFocus, txtMRP.GotFocus, txtPurRate.GotFocus, txtShopSale.GotFocus
        Call BackColorG(sender)
        ' Selecting all of the text on focus lets the next keystrokes replace the old value.
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub cntrl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScan.LostFocus, txtMRP.LostFocus, txtPurRate.LostFocus, txtShopSale.LostFocus
        Call BackColorL(sender)
    End Sub
    Private Sub cntrl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMRP.KeyPress, txtPurRate.KeyPress, txtShopSale.KeyPress
        Call ValidateInput("N", e.KeyChar)
    End Sub

    Private Sub txtScan_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtScan.TextChanged
        ' The lookup runs on every keystroke and matches either Barcode or ProductID. Single
        ' quotes are doubled so the text stays inside the SQL string literals.
        lblProductID.Text = GetColumnData("ProductID", "ProductMaster", "Barcode='" & Replace(txtScan.Text, "'", "''") & "' OR ProductID='" & Replace(txtScan.Text, "'", "''") & "'")
        lblProduct.Text = DescriptionProduct(Me.lblProductID.Text, 0)
    End Sub


End Class
