Imports System.Drawing.Printing
Public Class frmPriceChange
    ''' <summary>
    ''' Set only when the user edits a grid cell and cleared when a saved transaction is loaded, so
    ''' that filling the grid from code does not trigger the price recalculation in
    ''' dgvScan_CellValueChanged until the user has edited a cell.
    ''' </summary>
    Dim GotF As Boolean = False
    Dim prnDialog As PrintDialog
    Dim prnPreview As PrintPreviewDialog
    Dim prnDocument As PrintDocument
    Dim BlackBrush As New SolidBrush(Color.Black)
    Dim myPen As New Pen(Color.Blue, 1)
    Dim lastSr As Integer = 0

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        prnDialog = New PrintDialog
        prnPreview = New PrintPreviewDialog
        prnDocument = New Printing.PrintDocument()
        ' The print document is not declared WithEvents, so its page and page-settings events are
        ' wired here by hand; without these lines Print would produce blank pages at the default
        ' paper size.
        AddHandler prnDocument.PrintPage, AddressOf Me.prnDocument_PrintPage
        AddHandler prnDocument.QueryPageSettings, AddressOf Me.prnDocument_QueryPageSettings
    End Sub

    Private Sub frmPriceChange_Load(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load

        ' Lists existing transaction numbers with the newest first; picking one fires
        ' cboTransaction_SelectedIndexChanged, which loads that transaction into the grid.
        FillCombo(cboTransaction, "SELECT DISTINCT Transaction FROM PriceChange ORDER BY Transaction Desc", "PriceChange", 0)
    End Sub

    Private Sub txtIncrease_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIncrease.KeyPress
        If ValidateInput("N", e.KeyChar) = False Then
        End If
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' The button toggles between starting a new transaction and cancelling it. While a new
        ' entry is open, Exit and Delete stay disabled until Save or Cancel switches the caption
        ' back to "&Add".
        If cmdAdd.Text = "&Add" Then
            cmdAdd.Text = "&Cancel"
            cboTransaction.Text = GetID("PriceChange", "Transaction", "")
            lblDate.Text = FormatDateTime(Date.Today, DateFormat.ShortDate)
            ' TimeOfDay is turned into text and parsed back into a Date so FormatDateTime can
            ' reduce it to the short time form that is stored with every saved row.
            lblTime.Text = FormatDateTime(CDate(TimeOfDay.ToString()), DateFormat.ShortTime)
            txtScan.Focus()
            dgvScan.RowCount = 0
            dgvScan.Rows.Clear()
            cmdExit.Enabled = False
            cmdDelete.Enabled = False
        Else
            cmdAdd.Text = "&Add"
            cmdExit.Enabled = True
            cmdDelete.Enabled = True
        End If
    End Sub

    Private Sub DisplayScanRecord()
        ' The scan is read as a fixed layout: characters 0 to 5 are the product ID and the rest is
        ' the serial. txtScan_KeyUp calls this only at exactly 10 characters, so the serial part
        ' is always 4 characters.
        Dim strPID As String = txtScan.Text.Substring(0, 6)
        Dim strSerial As String = txtScan.Text.Substring(6)

        ' A serial is accepted only if StockSerialNo has a matching row with Flag=0.
        ' LookupScanValue returns "" when the query gives no rows.
        Dim intCount As Integer = CInt(LookupScanValue("SELECT COUNT(*) FROM StockSerialNo WHERE SerialNo=? AND ProductID=? AND Flag=0", strPID, strSerial))

        If intCount = 0 Then
            MsgBox("Not Possible for this Product.", MsgBoxStyle.OkOnly, "Warning")

            Exit Sub
        End If

        dgvScan.Rows.Add()
        Dim i As Integer = dgvScan.RowCount - 1

        dgvScan.Rows(i).Cells("SrNo").Value = i + 1
        dgvScan.Rows(i).Cells("ProductID").Value = strPID
        dgvScan.Rows(i).Cells("SerialNo").Value = strSerial
        dgvScan.Rows(i).Cells("Particulars").Value = DescriptionProduct(strPID, 0)
        dgvScan.Rows(i).Cells("MRP").Value = LookupScanValue("SELECT ShopSale FROM PurchaseDetail,StockSerialNo WHERE PurchaseDetail.ProductID=StockSerialNo.ProductID AND PurchaseDetail.Transaction=StockSerialNo.JobNo AND PurchaseDetail.SrNo=StockSerialNo.JobSrNo AND SerialNo=? AND StockSerialNo.ProductID=?", strPID, strSerial)
        ' The new price starts equal to the purchase-time shop price, so a row the user never
        ' adjusts is saved unchanged.
        dgvScan.Rows(i).Cells("ChangedTo").Value = dgvScan.Rows(i).Cells("MRP").Value

        dgvScan.FirstDisplayedScrollingRowIndex = i
        txtScan.Text = ""
        txtScan.Focus()

    End Sub

    Private Function LookupScanValue(ByVal strQuery As String, ByVal strPID As String, ByVal strSerial As String) As String
        Dim cmnd As New OleDb.OleDbDataAdapter(strQuery, con)
        ' OleDb matches "?" markers by position, not by name. The serial is bound first and the
        ' product ID second because both queries passed in test SerialNo before ProductID.
        cmnd.SelectCommand.Parameters.AddWithValue("?", strSerial)
        cmnd.SelectCommand.Parameters.AddWithValue("?", strPID)
        Dim ds As New DataSet
        cmnd.Fill(ds)
        If ds.Tables(0).Rows.Count = 0 Then Return ""
        Return ds.Tables(0).Rows(0)(0).ToString()
    End Function

    Private Function SqlText(ByVal v As Object) As String
        ' Doubles every single quote so a value can sit inside a quoted SQL literal in the filter
        ' strings built below. For example, O'Neil becomes O''Neil.
        Return Convert.ToString(v).Replace("'", "''")
    End Function

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()

        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblPriceChange.ForeColor = Color.White
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        For i As Integer = 0 To dgvScan.RowCount - 1
            ' Rows blanked by the Delete key have an empty ProductID and are skipped here. Each
            ' remaining row is inserted if it is not already stored under this transaction,
            ' product and serial, and otherwise only its MRP and changed price are rewritten.
            If dgvScan.Item("ProductID", i).Value <> "" Then
                Dim intCount As Integer = GetColumnData("COUNT(*)", "PriceChange", "Transaction=" & Val(cboTransaction.Text) & " AND ProductID='" & SqlText(dgvScan.Item("ProductID", i).Value) & "' AND SerialNo='" & SqlText(dgvScan.Item("SerialNo", i).Value) & "'")

                If intCount = 0 Then
                    SaveDetails("PriceChange", _
                                   "iTransaction,wProductID,wSerialNo,wDescription,cMRP,cChanged,dDate,wTime", _
                                   cboTransaction.Text & "~" & dgvScan.Item("ProductID", i).Value & "~" & dgvScan.Item("SerialNo", i).Value & "~" & dgvScan.Item("Particulars", i).Value & "~" & dgvScan.Item("MRP", i).Value _
                                   & "~" & dgvScan.Item("ChangedTo", i).Value & "~" & lblDate.Text & "~" & lblTime.Text)
                Else
                    UpdateDetails("PriceChange", "cMRP,cChanged", _
                                  dgvScan.Item("MRP", i).Value & "~" & dgvScan.Item("ChangedTo", i).Value, _
                                   "Transaction=" & Val(cboTransaction.Text) & " AND ProductID='" & SqlText(dgvScan.Item("ProductID", i).Value) & "' AND SerialNo='" & SqlText(dgvScan.Item("SerialNo", i).Value) & "'")
                End If
            End If
        Next

        ' If the caption still reads "&Cancel", this save completed a new transaction, so the form
        ' returns to its idle caption.
        If cmdAdd.Text <> "&Add" Then
            MsgBox("Record Added.")
            cmdAdd.Text = "&Add"
        Else
            MsgBox("Record Updated.")
        End If

        cmdExit.Enabled = True
        cmdDelete.Enabled = True
    End Sub

    Private Sub txtScan_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtScan.KeyUp
        If txtScan.Text.Length = 10 Then DisplayScanRecord()
    End Sub

    Private Sub txtIncrease_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIncrease.TextChanged
        For i As Integer = 0 To dgvScan.RowCount - 1
            If dgvScan.Item("ProductID", i).Value <> "" Then
                dgvScan.Item("Increase", i).Value = Val(txtIncrease.Text)
                ' Applies the percentage to every non-blank row without rounding. For example, MRP
                ' 200 with 10 gives 220, and MRP 199 with 5 gives 208.95. Text that Val cannot
                ' read counts as 0, so the price stays equal to MRP.
                dgvScan.Item("ChangedTo", i).Value = Val(dgvScan.Item("MRP", i).Value) * (1 + (Val(txtIncrease.Text) / 100))
            End If
        Next
    End Sub

    Private Sub dgvScan_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvScan.CellValueChanged
        If sender.Rows.Count <= 0 Then Exit Sub

        'Need to have some rows in Data Grid View

        If GotF = False Then Exit Sub

        'Need the user's input
        If e.ColumnIndex = 4 Then
            ' Unlike the bulk increase, this path rounds. Math.Round rounds halves to the even
            ' neighbour, so MRP 150 with 5 gives 157.5, which becomes 158, while 156.5 would
            ' become 156.
            dgvScan("ChangedTo", e.RowIndex).Value = System.Math.Round(Val(dgvScan("MRP", e.RowIndex).Value) * (1 + (Val(dgvScan("Increase", e.RowIndex).Value) / 100)))
        End If
    End Sub

    Private Sub dgvScan_CurrentCellDirtyStateChanged(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles dgvScan.CurrentCellDirtyStateChanged
        GotF = True
        ' Committing on every dirty change makes CellValueChanged fire while the cell is still
        ' being edited, instead of only after the user leaves the cell.
        sender.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub cboTransaction_SelectedIndexChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles cboTransaction.SelectedIndexChanged
        Dim cmnd As New OleDb.OleDbDataAdapter("SELECT * FROM PriceChange WHERE Transaction=?", con)
        cmnd.SelectCommand.Parameters.AddWithValue("?", cboTransaction.Text)
        Dim ds As New DataSet
        cmnd.Fill(ds)

        ' An unknown transaction number leaves the grid and labels as they were.
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        GotF = False

        dgvScan.Rows.Clear()
        ' The grid is grown one row ahead of the data. Each pass fills row i and then adds a row,
        ' so n records leave n+1 rows with the last one empty.
        dgvScan.RowCount = 1

        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count

        ' Date and time are taken from the first record only, since every row of one transaction
        ' is saved with the same values.
        lblDate.Text = ds.Tables(0).Rows(0)("Date").ToString()
        lblTime.Text = ds.Tables(0).Rows(0)("Time").ToString()

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            dgvScan.Rows(i).Cells("SrNo").Value = i + 1
            dgvScan.Rows(i).Cells("ProductID").Value = ds.Tables(0).Rows(i)("ProductID").ToString
            dgvScan.Rows(i).Cells("SerialNo").Value = ds.Tables(0).Rows(i)("SerialNo").ToString
            dgvScan.Rows(i).Cells("Particulars").Value = ds.Tables(0).Rows(i)("Description").ToString
            dgvScan.Rows(i).Cells("MRP").Value = ds.Tables(0).Rows(i)("MRP").ToString
            dgvScan.Rows(i).Cells("ChangedTo").Value = ds.Tables(0).Rows(i)("Changed").ToString
            dgvScan.RowCount += 1
            mdiMain.PBLoad.PerformStep()
        Next

        ' Reads the serial number of the last filled row, which is RowCount-2 because of the
        ' trailing empty row. For example, 3 records give RowCount 4, so row 2 is read and the
        ' total shows 3.
        lblTotalQty.Text = Val(dgvScan.Rows(dgvScan.RowCount - 2).Cells("SrNo").Value)

        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    Private Sub dgvScan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvScan.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim title As String = "Confirm"
            Dim message As String = "really delete row?"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel
            Dim i As Integer = sender.CurrentRow.Index
            If MessageBox.Show(message, title, buttons) = DialogResult.OK Then
                ' Removes only the stored row that matches this grid row, then records the removal
                ' through SaveEntries.
                DeleteDetails("PriceChange", "Transaction=" & Val(cboTransaction.Text) & " AND ProductID='" & SqlText(dgvScan.Item("ProductID", i).Value) & "' AND SerialNo='" & SqlText(dgvScan.Item("SerialNo", i).Value) & "'")
                SaveEntries(cboTransaction.Text, _
                               "Item Deleted: " & dgvScan.Rows(i).Cells("ProductID").Value & dgvScan.Rows(i).Cells("SerialNo").Value, "PriceChange")

                For j As Integer = 0 To dgvScan.ColumnCount - 1
                    ' The grid row is blanked rather than removed, so the numbering in SrNo stays
                    ' as it was, and Save and the bulk increase skip the row because its ProductID
                    ' is empty.
                    dgvScan.Rows(i).Cells(j).Value = ""
                Next
                MsgBox("Record Deleted.")
            End If
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim title As String = "Confirm"
        Dim message As String = "really delete row?"
        Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel
        Dim result As DialogResult = MessageBox.Show(message, title, buttons)
        If result = DialogResult.OK Then
            ' Removes every stored row of the current transaction, then reloads the transaction
            ' list. This reload is not sorted newest first, unlike the one in the Load handler.
            DeleteDetails("PriceChange", "Transaction=" & Val(cboTransaction.Text))

            SaveEntries(cboTransaction.Text, _
                    "Price Change Deleted: " & cboTransaction.Text, "PriceChange")

            FillCombo(cboTransaction, "SELECT DISTINCT Transaction FROM PriceChange", "PriceChange", 0)

            MsgBox("Record Deleted.")
        End If
    End Sub

    Dim p As Integer
    Dim strSettingName As String

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        For i As Integer = 0 To dgvScan.RowCount - 1
            strSettingName = GetColumnData("BarcodeSetting", "CompanyName", "CompanyID=" & strCompanyID & "")
            ' Each BarcodeSetting row of type TEXTDATA or BARCODE names, in its PriceChange
            ' column, a StockSerialNo column to print. The names are joined into a comma list, and
            ' an empty list ends the whole print run.
            Dim cmd As New OleDb.OleDbDataAdapter("SELECT PriceChange,DType FROM BarcodeSetting WHERE SettingName=? AND (DType='TEXTDATA' OR DType='BARCODE')", con)
            cmd.SelectCommand.Parameters.AddWithValue("?", strSettingName & "")
            Dim ds As New DataSet
            cmd.Fill(ds)

            Dim strColName As String = ""
            For j As Integer = 0 To ds.Tables(0).Rows.Count - 1
                strColName = strColName & "," & ds.Tables(0).Rows(j).Item(0).ToString
            Next

            If strColName = "" Then Exit Sub
            strColName = strColName.Substring(1)
            blnBarcode = True
            strSQL = "SELECT " & strColName & " FROM StockSerialNo WHERE ProductID='" & SqlText(dgvScan.Item("ProductID", i).Value) & "' AND SerialNo='" & SqlText(dgvScan.Item("SerialNo", i).Value) & "'"

            Dim cmd1 As New OleDb.OleDbDataAdapter(strSQL, con)
            Dim ds1 As New DataSet
            cmd1.Fill(ds1)

            ' One label is printed per matching stock record. Its field values are joined with
            ' "/~\" in column order, and the leading separator is cut off with Substring(3). For
            ' example, values x and y give "x/~\y". LData is then cleared for the next label.
            For j As Integer = 0 To ds1.Tables(0).Rows.Count - 1

                For k As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    LData = LData & "/~\" & ds1.Tables(0).Rows(j).Item(k).ToString
                Next
                LData = LData.Substring(3)

                PrintReport()

                LData = ""
            Next
            p += 1
        Next
    End Sub

    Private Sub PrintReport()
        Try
            prnDocument.PrinterSettings.PrinterName = GetColumnData("BarcodePrinter", "CompanyName", "CompanyID=" & strCompanyID & "")
            ' Print runs synchronously and raises QueryPageSettings and then PrintPage before it
            ' returns, so LData and strSettingName must already be set at this point. Any error is
            ' shown with its full details instead of stopping the loop.
            prnDocument.Print()
            prnDocument.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Dim LData As String
    Dim BData As String
    Private Sub prnDocument_QueryPageSettings(ByVal sender As Object, _
        ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs)

        ' Width and height come back as one "~"-joined string. Each is scaled by 39.37 into the
        ' hundredths of an inch that PaperSize takes, so 3.8 gives about 149.6, which becomes 150
        ' when converted to an Integer. The size is named "38x38" whatever the stored values are.
        Dim strValue As String() = GetColumnDataMulti("Width,Height", "BarcodeSetting", "SettingName='" & strSettingName & "'").Split("~")
        Dim paperSize1 As System.Drawing.Printing.PaperSize
        paperSize1 = New System.Drawing.Printing.PaperSize("38x38", _
                                         Convert.ToDecimal(strValue(0)) * 39.37, _
                                         Convert.ToDecimal(strValue(1)) * 39.37)

        e.PageSettings.PaperSize = paperSize1
        e.PageSettings.Landscape = False
    End Sub

    Private Sub dgvScan_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvScan.CellContentClick

    End Sub
    ''' <summary>
    ''' One changed-price label in the company's BarcodeSetting layout (strSettingName), with LData's fields.
    ''' </summary>
    Private Sub prnDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' HasMorePages is never set, so each Print call produces exactly one page, that is, one
        ' label.
        DrawLabel(e.Graphics, strSettingName, LData)
    End Sub

End Class
