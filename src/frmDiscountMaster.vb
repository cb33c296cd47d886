' Runs a coupon master screen over an OleDb connection held in con. Its list shows the Coupon rows
' whose FromDate falls inside a date range, narrowed by name and type combos. The date pickers and
' both combos each re-run DisplayData when they change, so the list follows the filters. Add
' toggles an entry panel, Delete removes the selected coupon, the scan box looks up a product by
' ID or barcode, and the dead-stock button fills a grid with products that have no sales since a
' chosen date.
Imports System.Data.OleDb

Public Class frmDiscountMaster
    ''' <summary>
    ''' Set to False on load and when Add opens a new entry.
    ''' </summary>
    Private blnEdit As Boolean
    Private GotFocus As Boolean

    Public Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer

#Region "Code For Form Related Functions"

    Private Sub frmDiscountMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        blnEdit = False
        GotFocus = False

        ' Both combos are set to ALL before any date picker is assigned, so the refreshes that the
        ' ValueChanged handlers fire below already run with no name or type filter.
        FillCombo(cboSName, "SELECT DISTINCT [Name] FROM [Coupon]", "[Coupon]", 1)
        FillCombo(cboSType, "SELECT DISTINCT [CType] FROM [Coupon]", "[Coupon]", 1)
        cboSName.Text = "ALL"
        cboSType.Text = "ALL"

        cmdSave.Enabled = False

        dtpFromDate.Value = Date.Today
        ' The entry range defaults to a year ahead: a start of today gives an end 365 days later.
        dtpToDate.Value = dtpFromDate.Value.AddDays(365)
        dtpTo.Value = Date.Today
        dtpFrom.Value = Date.Today
        ' Each assignment to dtpFrom or dtpTo fires its ValueChanged handler, so DisplayData runs
        ' several times during load as well as on the explicit call.
        dtpFrom.Value = dtpFrom.Value.AddDays(-15)
        DisplayData()
        ' The range starts on the first day of the current month, whatever the culture's date
        ' order is.
        dtpFrom.Value = New Date(Date.Today.Year, Date.Today.Month, 1)
        dtpTo.Value = Date.Today
    End Sub

    ''' <summary>
    ''' Rebuilds the coupon list from the current date range and combo filters, clearing columns and
    ''' items first.
    ''' </summary>
    Private Sub DisplayData()
        Dim sSQL As String = ""
        Dim i As Integer
        Dim fromDate As Date
        Dim toDate As Date
        Dim lstSK As New List(Of ListViewItem)
        Dim colItem As Integer

        colItem = 0

        ' The value is turned into a short-date string and back into a Date, which drops the time
        ' part, so a picker at 14:30 gives midnight of that day.
        fromDate = FormatDateTime(dtpFrom.Value, DateFormat.ShortDate)
        toDate = FormatDateTime(dtpTo.Value, DateFormat.ShortDate)
        If cboSName.Text = "ALL" And cboSType.Text = "ALL" Then
            ' Access date literals inside # are read month first, and the escaped slashes stay as
            ' slashes whatever the culture's date separator is. Both bounds apply to FromDate;
            ' the coupon's end, FromDate plus ValidFor days, is not filtered.
            sSQL = "SELECT * FROM Coupon WHERE FromDate >= CDate( #" & fromDate.ToString("MM\/dd\/yyyy") & "#) AND FromDate <= CDate(#" & toDate.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSName.Text <> "ALL" And cboSType.Text = "ALL" Then
            ' OleDb binds ? placeholders by position, not by name, so the parameters added below
            ' must follow the order of the placeholders: Name first, then CType.
            sSQL = "SELECT * FROM Coupon WHERE [Name]= ? AND FromDate >= CDate( #" & fromDate.ToString("MM\/dd\/yyyy") & "#) AND FromDate <= CDate(#" & toDate.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSName.Text = "ALL" And cboSType.Text <> "ALL" Then
            sSQL = "SELECT * FROM Coupon WHERE CType= ? AND FromDate >= CDate( #" & fromDate.ToString("MM\/dd\/yyyy") & "#) AND FromDate <= CDate(#" & toDate.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSName.Text <> "ALL" And cboSType.Text <> "ALL" Then
            sSQL = "SELECT * FROM Coupon WHERE [Name]= ? AND CType= ? AND FromDate >= CDate( #" & fromDate.ToString("MM\/dd\/yyyy") & "#) AND FromDate <= CDate(#" & toDate.ToString("MM\/dd\/yyyy") & "#)"
        End If

        ' Ordering is appended here so that it follows whichever WHERE clause was chosen above.
        Dim da As New OleDbDataAdapter(sSQL & " Order By CNo", con)
        ' A parameter is added only for a combo that is not ALL, which matches the placeholders in
        ' the chosen branch.
        If cboSName.Text <> "ALL" Then da.SelectCommand.Parameters.AddWithValue("@Name", cboSName.Text)
        If cboSType.Text <> "ALL" Then da.SelectCommand.Parameters.AddWithValue("@CType", cboSType.Text)
        Dim ds As New DataSet
        da.Fill(ds)

        With lstProduct
            ' Clear removes the columns as well as the items, so they are re-added each time
            ' instead of piling up.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True

            ' Widths are fractions of the list width, so a 1000-pixel list gives this column 70
            ' pixels. The thirteen fractions add up to 1.30, so the columns together are wider
            ' than the list itself.
            .Columns.Add("CNo", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("FromDate", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("ToDate", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("Name", Integer.Parse(Math.Round(lstProduct.Width * 0.22)), HorizontalAlignment.Center)
            .Columns.Add("MemberNo", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("PhoneNo", Integer.Parse(Math.Round(lstProduct.Width * 0.19)), HorizontalAlignment.Center)
            .Columns.Add("Amount", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("Type", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("SubType", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("Offer", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("%", Integer.Parse(Math.Round(lstProduct.Width * 0.04)), HorizontalAlignment.Center)
            .Columns.Add("I.Point", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)

            .Columns.Add("GrpdDetails", Integer.Parse(Math.Round(lstProduct.Width * 0.22)), HorizontalAlignment.Center)

        End With

            ' Each item gets its text plus twelve sub-items, one for each remaining column, in the
            ' same order as the headers.
            For i = 0 To ds.Tables(0).Rows.Count - 1
                Dim lstR As New ListViewItem
                ' Rows with an empty CNo are left out of the list.
                If ds.Tables(0).Rows(i)("CNo").ToString <> "" Then
                    lstR.Text = ds.Tables(0).Rows(i)("CNo").ToString
                    lstR.SubItems.Add(ds.Tables(0).Rows(i)("FromDate").ToString)
                    ' ToDate is not stored but computed as FromDate plus ValidFor days, so a
                    ' coupon starting on day 1 that is valid for 30 days shows day 31.
                    lstR.SubItems.Add(CDate(ds.Tables(0).Rows(i)("FromDate")).AddDays(ds.Tables(0).Rows(i)("ValidFor")).ToString)
                    lstR.SubItems.Add(ds.Tables(0).Rows(i)("Name").ToString)
                    lstR.SubItems.Add(ds.Tables(0).Rows(i)("MemNo").ToString)
                    lstR.SubItems.Add(ds.Tables(0).Rows(i)("PhoneNo").ToString)
                    lstR.SubItems.Add(ds.Tables(0).Rows(i)("Amount").ToString)
                    lstR.SubItems.Add(ds.Tables(0).Rows(i)("CType").ToString)
                    ' A coupon with no Product value is shown as Grouped, and one with a Product
                    ' as Single.
                    If ds.Tables(0).Rows(i)("Product").ToString = "" Then
                        lstR.SubItems.Add("Grouped")
                    Else
                        lstR.SubItems.Add("Single")
                    End If
                    lstR.SubItems.Add(ds.Tables(0).Rows(i)("Offer").ToString)
                    lstR.SubItems.Add(ds.Tables(0).Rows(i)("Percentage").ToString)
                    lstR.SubItems.Add(ds.Tables(0).Rows(i)("InitalPoint").ToString)

                    lstR.SubItems.Add(ds.Tables(0).Rows(i)("FilterCriteria").ToString & " : " & ds.Tables(0).Rows(i)("FilterData").ToString)

                    lstSK.Add(lstR)
                    ' Banding follows the row index in the result set, not the position in the
                    ' list, so rows 0, 2, 4 and so on are shaded even when a skipped row lies
                    ' between them.
                    If i Mod 2 = 0 Then
                        lstR.BackColor = Color.PowderBlue
                    End If
                End If
            Next i
            ' All items are added in one call rather than one at a time.
            lstProduct.Items.AddRange(lstSK.ToArray)
      
    End Sub

    ''' <summary>
    ''' Reads the reader to its end and appends one item per record, using field 0 as the item text
    ''' and every later field as a sub-item, with nulls shown as empty text.
    ''' </summary>
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDbDataReader)
        Dim itmX As ListViewItem
        Dim itmT As String

        Dim lvTempList As New List(Of ListViewItem)
        While myData.Read() = True
            itmX = New ListViewItem
            itmT = IIf(myData.IsDBNull(0), "", myData.GetValue(0))
            itmX.Text = itmT 'Value for first column

            For i = 1 To myData.FieldCount - 1
                ' A null field is added as an empty entry, so the values after it stay in their
                ' own columns.
                If myData.IsDBNull(i) = True Then
                    itmX.SubItems.Add("")
                Else
                    itmX.SubItems.Add(myData.GetValue(i))
                End If
            Next
            lvTempList.Add(itmX)
        End While

        lvList.Items.AddRange(lvTempList.ToArray())
    End Sub

    ''' <summary>
    ''' Runs the PaintingGrid stored procedure on con and returns the open reader, or the caught
    ''' exception object if the call throws, so the caller has to check which type it got back.
    ''' </summary>
    Public Function GetDataSP() As Object
        Dim dt As OleDbDataReader
        Dim cmdList As New OleDbCommand
        Try
            cmdList.Connection = con
            cmdList.CommandType = CommandType.StoredProcedure
            cmdList.CommandText = "PaintingGrid"
            dt = cmdList.ExecuteReader

            Return dt
        Catch ex As Exception
            Return ex
        End Try
    End Function

    ''' <summary>
    ''' Same as GetDataSP but for any SQL text: it returns either an open reader or the exception.
    ''' </summary>
    Public Function GetData(ByVal sSQL As String) As Object
        Dim dt As OleDbDataReader
        Dim cmdList As New OleDbCommand(sSQL)
        Try
            cmdList.Connection = con
            dt = cmdList.ExecuteReader


            Return dt
        Catch ex As Exception
            Return ex
        End Try
    End Function

    Private Sub cmdAdd_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' The button caption holds the mode: while it reads &Cancel the entry panel is open and
        ' the list is hidden.
        If cmdAdd.Text <> "&Cancel" Then
            ClearText()
            pnlEntry.Visible = True
            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False
            cmdSave.Enabled = True
            ' Close stays disabled while the entry panel is open, so the panel has to be cancelled
            ' before the form can be closed.
            btclose.Enabled = False
            blnEdit = False
            ' The new coupon number is shown before anything is saved.
            lblCNo.Text = GetID("Coupon", "CNo", "")
        Else
            pnlEntry.Visible = False
            cmdAdd.Text = "&Add"
            lstProduct.Visible = True
            cmdSave.Enabled = False
            btclose.Enabled = True
        End If
    End Sub

    Private Sub btclose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btclose.Click
        Me.Close()
        ' Closing also restores the main window's panels and resets the coupon-master label
        ' colour.
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblCouponMaster.ForeColor = Color.White
    End Sub

    Private Sub ClearText()
        ' The integer 0 is converted to the text "0".
        txtDOAI.Text = 0
        txtPercentage.Text = ""
        txtScan.Text = ""
    End Sub

    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        Dim sTitle, sMsg As String
        Dim iStyle As MessageBoxButtons

        If e.KeyCode = Keys.Delete Then
            If lstProduct.SelectedItems.Count = 0 Then Exit Sub
            sTitle = "Confirm"
            sMsg = "really delete row?"
            iStyle = MessageBoxButtons.OKCancel
            If MessageBox.Show(sMsg, sTitle, iStyle) = DialogResult.OK Then
                ' Only the first selected item is deleted, matched by its CNo text; the list is
                ' then reloaded from the database.
                DeleteDetails("Coupon", "CNo='" & lstProduct.SelectedItems.Item(0).Text & "'")
                MsgBox("Deleted")
                DisplayData()
            End If
        End If
    End Sub

    Private Sub dtpFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
        DisplayData()
    End Sub

    Private Sub dtpTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpTo.ValueChanged
        DisplayData()
    End Sub

    ''' <summary>
    ''' One handler serves both combos, so a change to either one refreshes the list.
    ''' </summary>
    Private Sub cboSName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSName.SelectedIndexChanged, cboSType.SelectedIndexChanged
        DisplayData()
    End Sub

    Private Sub frmCouponMaster_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The button panel is aligned to the list's right edge and the date panel is centred on
        ' it: a 1020-wide form gives a 1000-wide list, and a 300-wide date panel then starts at
        ' 350.
        lstProduct.Width = Me.Width - 20
        pnlFilter.Left = lstProduct.Left
        pnlButton.Left = lstProduct.Width - pnlButton.Width
        pnlFilterDate.Left = (lstProduct.Width / 2) - (pnlFilterDate.Width / 2)
    End Sub

    Private Sub txtScan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScan.TextChanged
        Dim sProductID As String
        ' Blank input returns at once and leaves the last product description in place.
        If Trim(txtScan.Text) = "" Then Exit Sub
        ' The scanned text is matched against either ProductID or Barcode, with single quotes
        ' doubled so that an apostrophe stays part of the value.
        sProductID = GetColumnData("ProductID", "ProductMaster", "ProductID='" & Replace(Trim(txtScan.Text), "'", "''") & "' OR Barcode='" & Replace(Trim(txtScan.Text), "'", "''") & "'")
        lblProduct.Text = DescriptionProduct(sProductID, 0)
    End Sub

    Private Sub btnDeadstock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeadstock.Click

        Dim ds As New DataSet
        ' This excludes every product that has any sale dated on or after dtpDS.
        Dim da As New OleDbDataAdapter("SELECT ProductID,Category,Brand,Quantity FROM ProductMaster WHERE ProductID NOT IN (SELECT DISTINCT ProductID FROM SalesDetail,SalesInformation WHERE SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date >= CDate(#" & dtpDS.Value.ToString("MM\/dd\/yyyy") & "#))", con)
        da.Fill(ds)

        dgvDetails.Rows.Clear()
        ' The grid starts with one row and gains one for each product, and row i is filled before
        ' the next is added, so a blank row always stays at the end.
        dgvDetails.RowCount = 1

        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        ' The progress bar counts one step per product row.
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count

        ' The grid is filled only when there is at least one row and the first row's ProductID
        ' reads as a number above zero.
        If ds.Tables(0).Rows.Count > 0 AndAlso ds.Tables(0).Rows(0).Item("ProductID").ToString > 0 Then
            For i = 0 To ds.Tables(0).Rows.Count - 1
                dgvDetails.RowCount += 1
                dgvDetails.Rows(i).Cells("ProductID").Value = ds.Tables(0).Rows(i).Item("ProductID").ToString
                dgvDetails.Rows(i).Cells("Particulars").Value = ds.Tables(0).Rows(i).Item("Category").ToString & " " & ds.Tables(0).Rows(i).Item("Brand").ToString
                dgvDetails.Rows(i).Cells("Qty").Value = ds.Tables(0).Rows(i).Item("Quantity").ToString

                mdiMain.PBLoad.PerformStep()
            Next
            ' One more step is taken after the loop, then the bar is reset and hidden.
            mdiMain.PBLoad.PerformStep()
        End If
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False

    End Sub

#End Region

End Class
