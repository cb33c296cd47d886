' Lists the rows of the Scrap table in a list view, filtered by a product combo and a remark
' combo, and lets the user add, edit and delete rows through an entry panel. DisplayData rebuilds
' the list and the quantity total. It runs on load, after a save or delete, and whenever a filter
' combo is clicked or changes selection. The blnEdit flag decides whether Save inserts or updates:
' the Add button sets it to False and a double-click on a row sets it to True. While the entry
' panel is shown the list is hidden, and the reverse. All database work goes through the shared
' connection con and helper routines outside this form.
Option Explicit On
Public Class frmScrap

    ''' <summary>
    ''' True only while the entry panel holds a row loaded by double-click; Save reads it to choose
    ''' update over insert, then resets it.
    ''' </summary>
    Private blnEdit As Boolean
    Private Sub frmScrap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnEdit = False
        FillCombo(cboProduct, "SELECT DISTINCT [Product] FROM Scrap", "Scrap", 1)
        ' "ALL" is the value DisplayData treats as no filter, so the first load shows every row.
        cboProduct.Text = "ALL"
        FillCombo(cboRemark, "SELECT DISTINCT [Remark] FROM Scrap", "Scrap", 1)
        cboRemark.Text = "ALL"
        ChangeName(txtRemark, "SELECT DISTINCT Remark FROM Scrap", "Remark")
        cmdSave.Enabled = False
        DisplayData()
    End Sub

    Private Sub DisplayData()
        Dim mySQL As String = ""
        Dim i As Integer
        Dim myItems As List(Of ListViewItem) = New List(Of ListViewItem)
        Dim mySrNo As Integer = 0
        ' The four branches cover every combination of the two combos, each adding one placeholder
        ' per active filter.
        If cboProduct.Text = "ALL" And cboRemark.Text = "ALL" Then
            mySQL = "SELECT * FROM Scrap"
        ElseIf cboProduct.Text <> "ALL" And cboRemark.Text = "ALL" Then
            mySQL = "SELECT * FROM Scrap WHERE Product= ?"
        ElseIf cboProduct.Text = "ALL" And cboRemark.Text <> "ALL" Then
            mySQL = "SELECT * FROM Scrap WHERE [Remark]= ?"
        ElseIf cboProduct.Text <> "ALL" And cboRemark.Text <> "ALL" Then
            mySQL = "SELECT * FROM Scrap WHERE Product= ? AND [Remark]= ?"
        End If


        Dim da As New OleDb.OleDbDataAdapter(mySQL & " Order By SrNo", con)
        ' OleDb parameters bind by position, not by name, so Product must be added before Remark
        ' to match the two-placeholder query.
        If cboProduct.Text <> "ALL" Then da.SelectCommand.Parameters.AddWithValue("@Product", cboProduct.Text)
        If cboRemark.Text <> "ALL" Then da.SelectCommand.Parameters.AddWithValue("@Remark", cboRemark.Text)
        Dim ds As New DataSet
        da.Fill(ds)
        With lstProduct
            ' Clear removes columns as well as items, so re-adding the eight columns on every
            ' refresh does not duplicate them.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("SrNo", 50, HorizontalAlignment.Center)
            .Columns.Add("Barcode", 75, HorizontalAlignment.Center)
            .Columns.Add("Product", 140, HorizontalAlignment.Center)
            .Columns.Add("Date", 75, HorizontalAlignment.Center)
            .Columns.Add("Name", 140, HorizontalAlignment.Center)
            .Columns.Add("Remark", 140, HorizontalAlignment.Center)
            .Columns.Add("Quantity", 75, HorizontalAlignment.Center)
            .Columns.Add("Amount", 75, HorizontalAlignment.Center)

        End With

        ' The total restarts at 0 and each listed row's Quantity is added through Val, so
        ' quantities 2 and 3 give 5; rows whose SrNo is empty are neither listed nor counted.
        lblTotalQty.Text = 0
        For i = 0 To ds.Tables(0).Rows.Count - 1
            Dim item As ListViewItem = New ListViewItem()
            If ds.Tables(0).Rows(i).Item("SrNo").ToString <> "" Then
                item.Text = ds.Tables(0).Rows(i).Item("SrNo").ToString
                item.SubItems.Add(ds.Tables(0).Rows(i).Item("Barcode").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(i).Item("Product").ToString)
                ' The ScrapDate and ScrapName fields fill the Date and Name columns;
                ' lstProduct_DoubleClick reads these sub-items back by position 0 to 7, so their
                ' order must stay fixed.
                item.SubItems.Add(ds.Tables(0).Rows(i).Item("ScrapDate").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(i).Item("ScrapName").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(i).Item("Remark").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(i).Item("Quantity").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(i).Item("Amount").ToString)
                myItems.Add(item)
                ' Shading follows the dataset row index, not the count of listed rows, so a
                ' skipped row shifts the alternation.
                If (i Mod 2 = 0) Then item.BackColor = Color.PowderBlue
                lblTotalQty.Text = Val(lblTotalQty.Text) + Val(ds.Tables(0).Rows(i).Item("Quantity").ToString)
            End If
        Next
        lstProduct.Items.AddRange(myItems.ToArray())
    End Sub

    ''' <summary>
    ''' A null value in any column becomes an empty text, so the remaining values keep their
    ''' columns.
    ''' </summary>
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDb.OleDbDataReader)
        ' Reads forward until Read returns False and appends to lvList without clearing it; the
        ' first field becomes the item text and the rest become sub-items in field order.
        Dim items As List(Of ListViewItem) = New List(Of ListViewItem)

        Dim strText As String
        While myData.Read
            ' create a new list view item
            Dim item As ListViewItem = New ListViewItem()
            ' get value from each column
            strText = IIf(myData.IsDBNull(0), "", myData.GetValue(0))
            item.Text = strText
            For n = 1 To myData.FieldCount - 1
                If myData.IsDBNull(n) Then item.SubItems.Add("") Else item.SubItems.Add(myData.GetValue(n))
            Next
            items.Add(item)
        End While
        lvList.Items.AddRange(items.ToArray())
    End Sub

    ''' <summary>
    ''' Runs the stored procedure PaintingGrid on con and returns the open reader, or the caught
    ''' Exception object, so a caller must test the returned type before reading.
    ''' </summary>
    Public Function GetDataSP()

        Dim cmd As New OleDb.OleDbCommand()
        Try
            cmd.Connection = con
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "PaintingGrid"
            Dim dReader As OleDb.OleDbDataReader = cmd.ExecuteReader()
            Return dReader
        Catch ex As Exception
            Return ex
        End Try

    End Function
    ''' <summary>
    ''' Same as GetDataSP but runs the given SQL text, which is passed through unchanged.
    ''' </summary>
    Public Function GetData(ByVal sSQL As String)

        Dim cmd As New OleDb.OleDbCommand(sSQL)
        Try
            cmd.Connection = con
            Dim dReader As OleDb.OleDbDataReader = cmd.ExecuteReader()
            Return dReader
        Catch ex As Exception
            Return ex
        End Try

    End Function
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' The button caption doubles as state: "&Cancel" means the entry panel is open.
        If cmdAdd.Text <> "&Cancel" Then
            ClearText()
            pnlEntry.Visible = True
            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False
            cmdSave.Enabled = True
            cmdExit.Enabled = False
            ' The value from GetID becomes the new row's SrNo, and Save also uses this label as
            ' the update key.
            lblSrNo.Text = GetID("Scrap", "SrNo", "")
            blnEdit = False
        Else
            ' Cancel only swaps the panel and list back; blnEdit and the fields stay as they were
            ' until the next Add clears them.
            pnlEntry.Visible = False
            cmdAdd.Text = "&Add"
            lstProduct.Visible = True
            cmdSave.Enabled = False
            cmdExit.Enabled = True
        End If
    End Sub

    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Any CheckField returning True stops the save before anything is written; the scan and
        ' remark boxes are not checked.
        If CheckField(txtName, "") Then Exit Sub
        If CheckField(txtProduct, "") Then Exit Sub
        If CheckField(txtQuantity, "") Then Exit Sub
        If CheckField(txtAmount, "") Then Exit Sub

        If blnEdit = False Then
            ' Values are joined with "~" in the same order as the column list; the date goes out
            ' as dd/MM/yyyy, so the fifth of March becomes 05/03 followed by the year.
            SaveDetails("Scrap", "iSrNo,wBarcode,wProduct,dScrapDate,wScrapName,wRemark,cQuantity,cAmount", lblSrNo.Text & "~" & txtScan.Text & "~" & txtProduct.Text & "~" & Format(dtpDate.Value, "dd/MM/yyyy") & "~" & _
              txtName.Text & "~" & txtRemark.Text & "~" & txtQuantity.Text & "~" & txtAmount.Text)
        Else
            ' Updates the row whose SrNo equals the label text loaded on double-click.
            UpdateDetails("Scrap", "iSrNo,wBarcode,wProduct,dScrapDate,wScrapName,wRemark,cQuantity,cAmount", lblSrNo.Text & "~" & txtScan.Text & "~" & txtProduct.Text & "~" & Format(dtpDate.Value, "dd/MM/yyyy") & "~" & _
            txtName.Text & "~" & txtRemark.Text & "~" & txtQuantity.Text & "~" & txtAmount.Text, "SrNo=" & lblSrNo.Text & "")
        End If
        ' blnEdit is read again after the write to pick the message, and only then reset.
        If blnEdit = False Then
            MsgBox("New Details has been created successfully.")
        Else
            MsgBox("Details has been Updated successfully.")
            blnEdit = False
        End If

        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"
        DisplayData()
        lstProduct.Visible = True
        cmdExit.Enabled = True
        cmdSave.Enabled = False
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Close does not end this handler, so the main window's panels and label are still
        ' restored afterwards.
        Close()
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblScrap.ForeColor = Color.White
    End Sub

    Private Sub ClearText()
        lblSrNo.Text = ""
        txtScan.Text = ""
        txtProduct.Text = ""
        txtName.Text = ""
        txtRemark.Text = ""
        ' A new entry starts with quantity 1 and amount 0.
        txtQuantity.Text = 1
        txtAmount.Text = 0
    End Sub
    Private Sub lstProduct_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        pnlEntry.Visible = True
        cmdAdd.Text = "&Cancel"
        lstProduct.Visible = False
        cmdSave.Enabled = True
        cmdExit.Enabled = False
        blnEdit = True
        cmdSave.Enabled = True
        ' Fields are read from the focused item by the sub-item positions DisplayData wrote, and
        ' the date text is converted back to a Date for the picker.
        lblSrNo.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(0).Text
        txtScan.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(1).Text
        txtProduct.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(2).Text
        dtpDate.Value = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(3).Text
        txtName.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(4).Text
        txtRemark.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(5).Text
        txtQuantity.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(6).Text
        txtAmount.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(7).Text
    End Sub

    Private Sub lstProduct_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        If (e.KeyCode = Keys.Delete) AndAlso lstProduct.SelectedItems.Count > 0 Then
            Dim result As DialogResult = MessageBox.Show("really delete row?", "Confirm", MessageBoxButtons.OKCancel)
            If (result = DialogResult.OK) Then
                ' Only the first selected row is deleted, keyed by its SrNo text, and the list is
                ' then rebuilt.
                DeleteDetails("Scrap", "SrNo=" & lstProduct.SelectedItems(0).Text)
                MsgBox("Deleted")
                DisplayData()
            End If

        End If
    End Sub

    Private Sub cntrl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.GotFocus, txtScan.GotFocus, txtName.GotFocus, _
  txtRemark.GotFocus, txtAmount.GotFocus
        BackColorG(sender)
        ' sender is late-bound, so this works for any handled text box; selecting all text lets
        ' typing replace the old value.
        With sender
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        If ValidateInput("N", e.KeyChar) = False Then
        End If
    End Sub

    ''' <summary>
    ''' Clicking and changing the selection both refresh the list, so choosing an item can reload it
    ''' twice.
    ''' </summary>
    Private Sub cboProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProduct.Click
        DisplayData()
    End Sub

    Private Sub cboRemark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRemark.Click
        DisplayData()
    End Sub

    Private Sub cboProduct_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProduct.SelectedIndexChanged
        DisplayData()
    End Sub

    Private Sub cboRemark_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRemark.SelectedIndexChanged
        DisplayData()
    End Sub

    Private Sub cntrl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScan.LostFocus, txtQuantity.LostFocus, txtName.LostFocus, _
    txtRemark.LostFocus, txtAmount.LostFocus
        ' Shares its set of text boxes with cntrl_GotFocus, so every box that takes the focus
        ' colour gets it undone.
        BackColorL(sender)
    End Sub

    Private Sub txtScan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScan.TextChanged
        ' With serial numbers on, lookup waits until the scan is exactly 10 characters and matches
        ' ProductID on the first 6, so 1234567890 looks up 123456; otherwise every change matches
        ' the whole text against Barcode or ProductID.
        If UseSerialNo Then
            If txtScan.Text.Length = 10 Then
                ' Single quotes are doubled so the scanned text stays inside the SQL literal, and
                ' the six product columns are joined with spaces into one description.
                txtProduct.Text = GetColumnData("MainCategory+' '+Category+' '+Brand+' '+Description+' '+Stylecode+' '+sSize", "ProductMaster", "ProductID='" & Replace(txtScan.Text.Substring(0, 6), "'", "''") & "'")
            End If
        Else
            txtProduct.Text = GetColumnData("MainCategory+' '+Category+' '+Brand+' '+Description+' '+Stylecode+' '+sSize", "ProductMaster", "Barcode='" & Replace(txtScan.Text, "'", "''") & "' OR ProductID='" & Replace(txtScan.Text, "'", "''") & "'")
        End If
    End Sub

   
End Class
