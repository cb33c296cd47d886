' Handles the purchase entry form's background supplier summary, bill and line deletion, printing
' and the multi-size row generator. bwDetails_DoWork runs the summary queries into shared DB*
' fields, and bwDetails_RunWorkerCompleted copies them onto mdiMain labels. Deleting a line or a
' whole bill lowers ProductMaster quantities first, then removes the PurchaseDetail, StockSerialNo
' and (for a bill) PurchaseInformation rows, and logs the change through SaveEntries. Printing
' relies on handlers added in New. When blnBarcode is set, prnDocument_QueryPageSettings sizes
' each page from the company's barcode setting. btnAddMultiSize_Click fills one dgvSize row per
' size between two combo indices, stepping the prices for each size.
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Partial Public Class frmPurchaseSize
    Inherits System.Windows.Forms.Form

    Dim BlackBrush As New SolidBrush(Color.Black)
    Dim myPen As New Pen(Color.Blue, 1)
    ''' <summary>
    ''' Results go into shared DB* fields rather than e.Result, and RunWorkerCompleted reads them
    ''' later. With On Error Resume Next, a failing query leaves its field holding the earlier value
    ''' and the rest still run.
    ''' </summary>
    Private Sub bwDetails_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwDetails.DoWork
        On Error Resume Next
        If txtName.Text = "" Then
            Exit Sub
        End If
        'Current Balance
        DBBal = GetColumnData("SUM(Balance)", "PurchaseInformation", "[Name]='" & Replace(txtName.Text, "'", "''") & "'")
        ' Unlike the balance, these two sums are not filtered by name; they total every unreturned
        ' credit-note or replacement return.
        DBGR = GetColumnData("SUM(Grandtotal)", "PurchaseReturn", "[Action]='CREDIT NOTES' AND [Status]='UNRETURNED'")
        DBGRRep = GetColumnData("SUM(Grandtotal)", "PurchaseReturn", "[Action]='REPLACEMENT' AND [Status]='UNRETURNED'")
        ' The fields come back as one "~"-joined string and are read by position: 0 bill, 1 date,
        ' 2 amount, 3 balance, 4 transaction. Ordering by date descending puts the newest bill
        ' first.
        Dim arrR As String() = Split(GetColumnDataMulti("BillNo,[Date],Grandtotal,Balance,Transaction", "PurchaseInformation", "[Name]='" & Replace(txtName.Text, "'", "''") & "' Order By [Date] Desc"), "~")
        ' An empty result splits into a single element, so UBound 0 skips the last-bill text and
        ' DBLast keeps its previous value.
        If UBound(arrR) > 0 Then
            DBLast = "Bill No.        : " & arrR(0) & vbCr & "Date        : " & arrR(1) & vbCr & "Amount : " & arrR(2) & "      Balance: " & arrR(3) & vbCr & "TotalQty: " & GetColumnData("SUM(Quantity)", "PurchaseDetail", "Transaction=" & arrR(4) & "")
        End If
        ' Grouping by product and ordering by SUM(Quantity) descending puts the product bought in
        ' the largest total quantity from this name first.
        DBMostPur = DescriptionProduct(GetColumnData("ProductID", "PurchaseDetail", "Name='" & Replace(txtName.Text, "'", "''") & "'  Group By ProductID Order By SUM(Quantity) Desc"), 0)
        Dim ida As New OleDbDataAdapter("SELECT DISTINCT ProductID FROM PurchaseDetail WHERE Name='" & Replace(txtName.Text, "'", "''") & "'", con)
        Dim dss As New DataSet
        ida.Fill(dss)
        ' Builds a quoted IN list. For products P1 and P2 the loop gives ",'P1','P2'", and
        ' Substring(1) drops the leading comma.
        Dim strP As String = ""
        ' With no products, Substring(1) would fail on the empty string, so DBMostSold is left
        ' unchanged.
        If dss.Tables(0).Rows.Count > 0 Then
            For i = 0 To dss.Tables(0).Rows.Count - 1
                strP = strP & ",'" & dss.Tables(0).Rows(i).Item(0).ToString & "'"
            Next
            strP = strP.Substring(1)
            ' Among products bought from this name, this picks the one with the highest total sold
            ' quantity in SalesDetail.
            DBMostSold = DescriptionProduct(GetColumnData("ProductID", "SalesDetail", "ProductID IN (" & strP & ") Group By ProductID Order By SUM(Quantity) Desc"), 0)
        End If

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork and repeats the empty-name check so the labels are not
    ''' overwritten when no name was given.
    ''' </summary>
    Private Sub bwDetails_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwDetails.RunWorkerCompleted
        If txtName.Text = "" Then
            Exit Sub
        End If
        mdiMain.lblPTBalance.Text = DBBal
        mdiMain.lblPGRAmt.Text = DBGR
        mdiMain.lblPGRRep.Text = DBGRRep
        mdiMain.lblPBillNo.Text = DBLast
        mdiMain.lblMPI.Text = DBMostPur
        mdiMain.lblMSI.Text = DBMostSold
        bwDetails.Dispose()
    End Sub

    ''' <summary>
    ''' The button caption doubles as the mode flag: "&amp;Cancel" means an add is in progress. The
    ''' first click clears the grid and locks edit/delete, and the second restores the buttons.
    ''' </summary>
    Private Sub cmdAddPart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddPart.Click
        If cmdAddPart.Text <> "&Cancel" Then
            cboTransaction.Enabled = False
            blnEdit = False
            cmdAddPart.Text = "&Cancel"
            cmdSavePart.Enabled = True
            cmdExit.Enabled = False
            dgvDetails.Rows.Clear()
            lblTotalQty.Text = 0
            cmdAdd.Enabled = False
            cmdEdit.Enabled = False
            cmdDelete.Enabled = False
            cmdSave.Enabled = True
            cboMain.Focus()
        Else
            cmdAddPart.Text = "&Add"
            cmdSavePart.Enabled = False
            cmdExit.Enabled = True
            cboTransaction.Enabled = True
            cmdAdd.Enabled = True
            cmdEdit.Enabled = True
            cmdDelete.Enabled = True
            cmdSave.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handles KeyUp. The shop sale is the MRP less the percentage, rounded
    ''' with Math.Round (to even on .5): MRP 500 at 10 gives 450, and MRP 105 at 10 gives 94.5,
    ''' which becomes 94.
    ''' </summary>
    Private Sub txtEShopSalePer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEShopSalePer.KeyUp
        txtEShopSale.Text = Math.Round(Val(txtEMRP.Text) * (1 - Val(txtEShopSalePer.Text) / 100))
    End Sub

    ''' <summary>
    ''' Same formula as the percentage box, so editing either field recomputes the shop sale.
    ''' </summary>
    Private Sub txtEMRP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEMRP.KeyUp
        txtEShopSale.Text = Math.Round(Val(txtEMRP.Text) * (1 - Val(txtEShopSalePer.Text) / 100))
    End Sub

    Private Sub dgvDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvDetails.KeyDown
        If e.KeyCode = Keys.Delete AndAlso dgvDetails.CurrentRow IsNot Nothing Then
            Dim caption As String
            Dim message As String
            Dim buttons As MessageBoxButtons
            caption = "Confirm"
            message = "Really Delete This Details?"
            buttons = MessageBoxButtons.OKCancel

            If MessageBox.Show(message, caption, buttons) = DialogResult.OK Then
                Dim lTransaction As Long
                Dim lSrNo As Long
                ' Both the bill number and the row's SrNo must parse as Long, or nothing is
                ' deleted. The parsed numbers, not raw text, then go into the SQL.
                If Not Long.TryParse(cboTransaction.Text, lTransaction) OrElse Not Long.TryParse(Convert.ToString(dgvDetails.Rows(dgvDetails.CurrentRow.Index).Cells("SrNo").Value), lSrNo) Then
                    Exit Sub
                End If
                Dim cmdC As New OleDbCommand("SELECT COUNT(*) FROM PurchaseDetail WHERE SrNo='" & dgvDetails.Rows(dgvDetails.CurrentRow.Index).Cells("SrNo").Value & "' AND Transaction ='" & cboTransaction.Text & "'", con)
                Dim strCheck As Double
                ' The database row is touched only if it exists, so a grid row that was never
                ' saved does not change stock.
                strCheck = Val(GetColumnData("COUNT(*)", "PurchaseDetail", "SrNo=" & lSrNo & " AND Transaction =" & lTransaction & ""))
                If strCheck > 0 Then
                    Dim cmd As New OleDbCommand
                    DeleteDetails("PurchaseDetail", "SrNo=" & lSrNo & " AND Transaction =" & lTransaction & "")

                    ' OleDb binds parameters by position, not by name, so @Quantity must be added
                    ' before @ProductID to match their order in the SQL.
                    cmd.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@Quantity", OleDbType.Currency).Value = dgvDetails.Rows(dgvDetails.CurrentRow.Index).Cells("Quantity").Value
                    cmd.Parameters.Add("@ProductID", OleDbType.VarWChar).Value = Convert.ToString(dgvDetails.Rows(dgvDetails.CurrentRow.Index).Cells("PID").Value)
                    cmd.Connection = con
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                    ' StockSerialNo stores the transaction number in JobNo, so this removes serial
                    ' rows for this product on this bill only.
                    DeleteDetails("StockSerialNo", "JobNo=" & lTransaction & " AND ProductID='" & Replace(Convert.ToString(dgvDetails.Rows(dgvDetails.CurrentRow.Index).Cells("PID").Value), "'", "''") & "'")
                    SaveEntries(cboTransaction.Text, "Item Deleted: " & dgvDetails.Rows(dgvDetails.CurrentRow.Index).Cells("PID").Value, "PurchaseDetail")
                    ' Order matters: ShowBill reloads the grid, CalculateAmount recomputes the
                    ' labels, and only then are those label totals written back to the bill
                    ' header.
                    ShowBill()
                    CalculateAmount()
                    ' Column names and values are both "~"-separated and paired by position, so
                    ' the two lists must stay in the same order.
                    UpdateDetails("PurchaseInformation", "cTotal,cGrandtotal,cPaid,cBalance,iCompanyID", Val(lblTotal.Text) & "~" & Val(lblGrandtotal.Text) & "~" & Val(txtPaid.Text) & "~" & Val(lblBalance.Text) & "~" & strCompanyID, "Transaction=" & lTransaction & "")
                    MsgBox("Deleted")
                End If
                CalculateAmount()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets the shared blnEdit flag to True; cmdAddPart sets it to False, so the flag tells edit
    ''' mode from add mode.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        cmdAdd.Enabled = False
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        cmdExit.Enabled = False
        blnEdit = True
    End Sub

    ''' <summary>
    ''' Deletes a whole bill. Stock is lowered row by row from the grid before the header, detail
    ''' and serial rows are removed.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim iCount As Integer
        Dim lTransaction As Long
        If Not Long.TryParse(cboTransaction.Text, lTransaction) Then
            Exit Sub
        End If
        ' Counts serial rows with Flag=1 for this bill; the prompt treats them as sold items and
        ' lets the user abort.
        iCount = GetColumnData("Count(*)", "StockSerialNo", "JobNo=" & lTransaction & " AND Flag=1")
        If iCount > 0 Then
            If MsgBox("Few Items in this bill had sold, Do you still want to delete?", vbYesNo, "Warning") = vbNo Then
                Exit Sub
            End If
        End If
        For i = 0 To dgvDetails.Rows.Count - 1
            ' Rows whose quantity reads as 0, including blank cells for which Val gives 0, are
            ' skipped so no zero update is sent.
            If Val(dgvDetails.Rows(i).Cells("Quantity").Value) = 0 Then
                Continue For
            End If
            Dim cmd As New OleDbCommand
            cmd.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("@Quantity", OleDbType.Currency).Value = Val(dgvDetails.Rows(i).Cells("Quantity").Value)
            cmd.Parameters.Add("@ProductID", OleDbType.VarWChar).Value = Convert.ToString(dgvDetails.Rows(i).Cells("PID").Value)
            cmd.Connection = con
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Next
        DeleteDetails("PurchaseInformation", "Transaction=" & lTransaction & "")
        DeleteDetails("PurchaseDetail", "Transaction=" & lTransaction & "")
        DeleteDetails("StockSerialNo", "JobNo=" & lTransaction & "")
        SaveEntries(cboTransaction.Text, "Bill Deleted.", "PurchaseInformation")
        MsgBox("Transaction Deleted.", , "Deleted")
        ' Reloads the name list, since the deleted bill may have been the last one for its name.
        FillCombo(cboName, "SELECT DISTINCT [Name] FROM PurchaseInformation", "PurchaseInformation", 0)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintReport()
    End Sub

    ''' <summary>
    ''' Besides building the print dialogs, this wires page and page-settings events to prnDocument
    ''' and adds the shared assembly resolver to the AppDomain.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        prnDialog = New PrintDialog()
        prnPreview = New PrintPreviewDialog()
        prnDocument = New Printing.PrintDocument()
        AddHandler prnDocument.PrintPage, AddressOf prnDocument_PrintPage
        AddHandler prnDocument.QueryPageSettings, AddressOf prnDocument_QueryPageSettings
        AddHandler AppDomain.CurrentDomain.AssemblyResolve, New ResolveEventHandler(AddressOf Resolver)
    End Sub
    ''' <summary>
    ''' Answers every assembly the runtime fails to resolve in this AppDomain with the embedded
    ''' resource sRetailor.OpenPop.dll, whatever name was requested; with no such resource it answers Nothing.
    ''' </summary>
    Private Shared Function Resolver(ByVal sender As Object, _
ByVal args As System.ResolveEventArgs) As System.Reflection.Assembly
        Dim executingAssembly As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly
        Dim arrB() As Byte
        Dim resStream As IO.Stream = executingAssembly.GetManifestResourceStream("sRetailor.OpenPop.dll")
        If resStream Is Nothing Then Return Nothing
        ReDim arrB(resStream.Length - 1)
        resStream.Read(arrB, 0, arrB.Length)
        Dim loadedAssembly As Reflection.Assembly = Reflection.Assembly.Load(arrB)
        Return loadedAssembly
    End Function
    ''' <summary>
    ''' Prints to the InvPrinter setting normally. In barcode mode it prints to the company's
    ''' BarcodePrinter instead, and Print raises QueryPageSettings before each page.
    ''' </summary>
    Private Sub PrintReport()
        If blnBarcode = False Then
            Try
                prnDocument.PrinterSettings.PrinterName = InvPrinter
                prnDocument.Print()
            Catch ex As Exception
                MessageBox.Show(ex.ToString())
            End Try
        Else
            Try
                prnDocument.PrinterSettings.PrinterName = GetColumnData("BarcodePrinter", "CompanyName", "CompanyID=" & strCompanyID & "")
                prnDocument.Print()
                prnDocument.Dispose()
            Catch ex As Exception
                MessageBox.Show(ex.ToString())
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Only barcode printing changes the page. Other print jobs keep the printer's default paper.
    ''' </summary>
    Private Sub prnDocument_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs)
        If blnBarcode = False Then Exit Sub
        Dim strPrinter As String = ""
        Dim strA As String() = GetColumnDataMulti("BarcodePrinter,BarcodeSetting", "CompanyName", "CompanyID=" & strCompanyID & "").Split("~")
        ' Both fields must be present. Otherwise strPrinter stays empty and the shared
        ' strSettingName keeps whatever value it held before.
        If UBound(strA) <> 0 Then
            strSettingName = strA(1)
            strPrinter = strA(0)
        End If
        Dim strSize As String() = GetColumnDataMulti("Width,Height", "BarcodeSetting", "PrinterName='" & strPrinter & "' AND SettingName='" & strSettingName & "'").Split("~")
        ' PaperSize takes hundredths of an inch, so the factor 39.37 turns centimetres into that
        ' unit: 3.8 cm gives 149.606, which rounds to 150. The name "38x38" is used whatever the
        ' size is.
        Dim ps As New PaperSize("38x38", Convert.ToDouble(Convert.ToDecimal(strSize(0))) * 39.37, Convert.ToDouble(Convert.ToDecimal(strSize(1))) * 39.37)
        e.PageSettings.PaperSize = ps
        e.PageSettings.Landscape = False
    End Sub

    Private Sub btnMultiSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultiSize.Click
        pnlMultiSize.Visible = True
        pnlMultiSize.BringToFront()
    End Sub

    Private Sub btnAddMultiSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddMultiSize.Click
        Dim iFCP As Integer = Val(txtFCP.Text)
        Dim iFMRP As Integer = Val(txtFMRP.Text)
        Dim iFShopSale As Integer = Val(txtFShopSale.Text)
        ' The number of sizes counts both ends. From index 2 to index 5 gives 4 sizes.
        Dim iDiffSize As Integer = cboToSize.SelectedIndex - cboFromSize.SelectedIndex + 1
        ' Lowers the starting shop sale so the entered value lands on the middle size. With 5
        ' sizes it is lowered twice, giving F-2I, F-I, F, F+I, F+2I. With 4 sizes it is lowered
        ' once, giving F-I, F, F+I, F+2I. C.P. and M.R.P. are not shifted.
        If iDiffSize Mod 2 = 0 Then
            For i = 1 To iDiffSize / 2 - 1
                iFShopSale -= Val(txtIShopSale.Text)
            Next
        Else
            For i = 1 To iDiffSize / 2 - 0.5
                iFShopSale -= Val(txtIShopSale.Text)
            Next
        End If
        ' Fills the grid's last row, which the previous call left blank by adding a row at the
        ' end. Column 0 gets the row count as its serial number.
        dgvSize.Item(0, dgvSize.Rows.Count - 1).Value = dgvSize.Rows.Count
        dgvSize.Item(1, dgvSize.Rows.Count - 1).Value = txtDesignNo.Text
        dgvSize.Item(2, dgvSize.Rows.Count - 1).Value = txtShade.Text
        dgvSize.Item("C.P.", dgvSize.Rows.Count - 1).Value = iFCP
        dgvSize.Item("M.R.P.", dgvSize.Rows.Count - 1).Value = iFMRP
        dgvSize.Item("ShopSale", dgvSize.Rows.Count - 1).Value = iFShopSale
        ' Columns 3 up to ColumnCount-7 are the size columns, matched by header text against the
        ' selected size. The last six columns are left out of the search.
        For j = 3 To dgvSize.ColumnCount - 7
            If dgvSize.Columns(j).HeaderText = cboFromSize.Items(cboFromSize.SelectedIndex).ToString Then
                dgvSize.Item(j, dgvSize.Rows.Count - 1).Value = txtMultiQty.Text
                dgvSize.Item("C.P.", dgvSize.Rows.Count - 1).Value = iFCP
                dgvSize.Item("M.R.P.", dgvSize.Rows.Count - 1).Value = iFMRP
                dgvSize.Item("ShopSale", dgvSize.Rows.Count - 1).Value = iFShopSale
                dgvSize.Item("Quantity", dgvSize.Rows.Count - 1).Value = txtMultiQty.Text
                ' Amount is quantity times the current cost price; for example, 4 at 250 gives
                ' 1000.
                dgvSize.Item("Amount", dgvSize.Rows.Count - 1).Value = Val(txtMultiQty.Text) * iFCP
            End If
        Next

        'Other Size
        iFCP += Val(txtICP.Text)
        iFMRP += Val(txtIMRP.Text)
        iFShopSale += Val(txtIShopSale.Text)
        ' Size names are read from cboFromSize.Items by index, so both combos must list the sizes
        ' in the same order. If the to-size comes before the from-size, only the first row is
        ' written.
        For k As Integer = cboFromSize.SelectedIndex + 1 To cboToSize.SelectedIndex
            dgvSize.Rows.Add()
            dgvSize.Item(0, dgvSize.Rows.Count - 1).Value = dgvSize.Rows.Count
            dgvSize.Item(1, dgvSize.Rows.Count - 1).Value = txtDesignNo.Text
            dgvSize.Item(2, dgvSize.Rows.Count - 1).Value = txtShade.Text
            For j = 3 To dgvSize.ColumnCount - 7
                If dgvSize.Columns(j).HeaderText = cboFromSize.Items(k).ToString Then
                    dgvSize.Item(j, dgvSize.Rows.Count - 1).Value = txtMultiQty.Text
                    dgvSize.Item("C.P.", dgvSize.Rows.Count - 1).Value = iFCP
                    dgvSize.Item("M.R.P.", dgvSize.Rows.Count - 1).Value = iFMRP
                    dgvSize.Item("ShopSale", dgvSize.Rows.Count - 1).Value = iFShopSale
                    dgvSize.Item("Quantity", dgvSize.Rows.Count - 1).Value = txtMultiQty.Text
                    dgvSize.Item("Amount", dgvSize.Rows.Count - 1).Value = Val(txtMultiQty.Text) * iFCP
                End If
            Next
            iFCP += Val(txtICP.Text)
            iFMRP += Val(txtIMRP.Text)
            iFShopSale += Val(txtIShopSale.Text)
        Next
        ' Leaves a blank last row for the next call to fill.
        dgvSize.Rows.Add()
        cboFromSize.SelectedIndex = 0
        cboToSize.SelectedIndex = 0
        txtDesignNo.Text = ""
        txtShade.Text = ""
        txtFCP.Text = 0
        txtFMRP.Text = 0
        txtFShopSale.Text = 0
        txtICP.Text = 0
        txtIMRP.Text = 0
        txtIShopSale.Text = 0
        pnlMultiSize.Visible = False
    End Sub

    Private Sub btnMultiCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultiCancel.Click
        pnlMultiSize.Visible = False
    End Sub

    ''' <summary>
    ''' Every column after Shade must be numeric or empty. Cancelling keeps the user in the cell
    ''' until the value is corrected.
    ''' </summary>
    Private Sub dgvSize_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvSize.CellValidating
        If e.ColumnIndex > 2 Then
            If Not IsNumeric(e.FormattedValue.ToString()) And e.FormattedValue.ToString() <> "" Then
                e.Cancel = True
                MsgBox("Enter Numeric Only")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shop sale is the cost price plus a percentage markup, rounded. Above 100 it is snapped to a
    ''' multiple of 5: remainder 1 or 2 rounds down, and 3 or 4 rounds up. For example, 222 becomes
    ''' 220, 223 becomes 225 (+2), and 224 becomes 225 (+4 Mod 3 = 1).
    ''' </summary>
    Private Sub txtFCP_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFCP.KeyUp
        Dim iFShopSale As Integer = Math.Round(Val(txtFCP.Text) * (1 + Val(txtShopSalePer.Text) / 100))
        If Val(iFShopSale) > 100 Then
            If Not Val(iFShopSale) Mod 5 = 0 Then
                If Val(iFShopSale) Mod 5 < 3 Then
                    iFShopSale = Val(iFShopSale) - Val(iFShopSale) Mod 5
                ElseIf Val(iFShopSale) Mod 5 = 3 Then
                    iFShopSale = Val(iFShopSale) + 2
                Else
                    iFShopSale = Val(iFShopSale) + Val(iFShopSale) Mod 5 Mod 3
                End If
            End If
        End If
        txtFShopSale.Text = iFShopSale
    End Sub

    ''' <summary>
    ''' One handler serves four buttons and picks the query from the late-bound sender name. The
    ''' date orders list each name once, ranked by its latest purchase date.
    ''' </summary>
    Private Sub btnAZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDateDesc.Click, btnDateAsc.Click, btnZA.Click, btnAZ.Click
        Dim strqry As String = ""
        If sender.name = "btnAZ" Then
            strqry = "SELECT DISTINCT [Name] From PurchaseInformation Order By Name"
        ElseIf sender.name = "btnZA" Then
            strqry = "SELECT DISTINCT [Name] From PurchaseInformation Order By Name Desc"
        ElseIf sender.name = "btnDateAsc" Then
            strqry = "SELECT [Name], MAX([Date]) FROM [PurchaseInformation] GROUP BY [Name] ORDER BY MAX([Date])"
        ElseIf sender.name = "btnDateDesc" Then
            strqry = "SELECT [Name], MAX([Date]) FROM [PurchaseInformation] GROUP BY [Name] ORDER BY MAX([Date]) DESC"
        End If
        Dim ida As New OleDbDataAdapter(strqry, con)
        Dim dss As New DataSet
        Dim i As Integer
        Dim iCount As Long = 0
        dss = New DataSet
        ida.Fill(dss, "PurchaseInformation")
        ' iCount is the last row index, so an empty result leaves the combo cleared and the loop
        ' never runs.
        iCount = dss.Tables("PurchaseInformation").Rows.Count - 1
        cboName.Items.Clear()
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = dss.Tables(0).Rows.Count
        For i = 0 To iCount
            cboName.Items.Add(dss.Tables("PurchaseInformation").Rows(i).ItemArray.GetValue(0).ToString & "")
            mdiMain.PBLoad.PerformStep()
        Next
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        pnlImport.Visible = True
    End Sub

    ''' <summary>
    ''' Keyboard and mouse input on cboBillNo all set the shared flag GotF. Selections made in code
    ''' raise none of these events, so they leave it unchanged.
    ''' </summary>
    Private Sub cboBillNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboBillNo.KeyPress
        GotF = True
    End Sub
    Private Sub cboBillNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBillNo.KeyDown
        GotF = True
    End Sub
    Private Sub cboBillNo_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboBillNo.MouseDown
        GotF = True
    End Sub

End Class
