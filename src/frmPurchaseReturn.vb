Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms

Imports System.Drawing.Printing
Imports System.Drawing.Font
Imports System.Drawing.Color
Imports System.Windows.Forms

''' <summary>
''' Records returns of purchased goods to a supplier. The user starts a return with Add, or opens a
''' saved one through the supplier and number lists and presses Edit, then scans products into
''' dgvDetails. Saving writes a header row to PurchaseReturn and one row per line to
''' PurchaseReturnDetail. Scans from txtScan or cboMRP pass through DisplayScanRecord, which prices
''' the row and sums the total, while Save, cmdDelete and the grid's Delete key keep
''' ProductMaster.Quantity and the StockSerialNo flags in step. The caption of cmdAdd doubles as the
''' mode flag ("&amp;Add" while browsing, "&amp;Cancel" during entry or edit), and blnEdit picks
''' between inserting a new return and updating the loaded one. Printing either fills the
''' InvoiceReport table for a Crystal report or draws the note through prnDocument_PrintPage,
''' depending on the company setup.
''' </summary>
Public Class frmPurchaseReturn

    ''' <summary>
    ''' Pointed at txtScan and cboMRP when the form loads, so code outside this form can reach this
    ''' form's scan box and MRP list through the class.
    ''' </summary>
    Public Shared gblScan As TextBox
    Public Shared gblMRP As ComboBox

    Dim blnMRP As Boolean
    ''' <summary>
    ''' True from cmdEdit until the next Add. Save uses it to choose between inserting a new return
    ''' and updating the displayed one, and DisplayScanRecord uses it to choose which grid row a new
    ''' scan fills.
    ''' </summary>
    Dim blnEdit As Boolean
    Dim MSoldT As String
    Dim MSoldM As String
    ''' <summary>
    ''' Product and serial parts of the last scan, written by txtScan_TextChanged or cboMRP_KeyDown
    ''' and read by DisplayScanRecord. Save and the delete handlers declare their own locals of the
    ''' same names.
    ''' </summary>
    Dim strProductID As String
    Dim strSerialNo As String
    Dim TopData As String
    Dim MidData As String
    Dim LastData As String
    ''' <summary>
    ''' Read from CompanySetup when printing without the laser report.
    ''' </summary>
    Dim FixSizeBill As Integer

    Private prnDialog As PrintDialog
    Private prnPreview As PrintPreviewDialog
    Private prnDocument As Printing.PrintDocument

    ' Print Preview Variables
    Private BlueBrush As New SolidBrush(Color.Blue)
    Private RedBrush As New SolidBrush(Color.Red)
    Private BlackBrush As New SolidBrush(Color.Black)
    Private myPen As New Pen(Blue, 0.5)


    ''' <summary>
    ''' Index of the grid row the last non-serial scan wrote; txtScan_LostFocus moves the cursor to
    ''' that row's Quantity cell.
    ''' </summary>
    Dim rwAffect As Integer

    '****** For BackSpace 
    Dim rmrk As String
    Dim dlt As String = ""
    Dim edt As String = ""
    Dim d As Integer = 0
    Dim ed As Integer = 0
    Dim rmk As Integer = 0
    Dim gotF As Boolean


    '*******Location currently printed at:
    Private CurrentY As Integer
    Private CurrentX As Integer

    '*******Page Margins
    Private leftMargin As Integer
    Private rightMargin As Integer
    Private topMargin As Integer
    Private bottomMargin As Integer


    ''*************************Variable for print format.
    Private InvoiceWidth As Integer
    Private InvoiceHeight As Integer
    Private AmountPosition As Integer

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        prnDialog = New PrintDialog()
        prnPreview = New PrintPreviewDialog()
        prnDocument = New PrintDocument()

        ' prnDocument is a plain field rather than WithEvents, so the page handler has to be
        ' attached here; without it, Print would send only a blank page.
        AddHandler prnDocument.PrintPage, AddressOf prnDocument_PrintPage

    End Sub
    ''' <summary>
    ''' Add toggles: it starts a new return when the caption reads "&amp;Add" and cancels back to
    ''' browsing when it reads "&amp;Cancel".
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Add()
    End Sub

    ''' <summary>
    ''' Runs on every change to the scan box, including each keystroke.
    ''' </summary>
    Private Sub txtScan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScan.TextChanged
        If Trim(txtScan.Text) = "" Then Exit Sub
        If UseSerialNo Then
            ' With serial numbers a scan is complete only at exactly 10 characters: the first 6
            ' are the product ID and the last 4 the serial, so "ABC1230042" gives product "ABC123"
            ' and serial "0042". Shorter input waits for more keys, and longer input is never
            ' taken.
            If txtScan.Text.Length = 10 Then
                strProductID = txtScan.Text.Substring(0, 6)
                strSerialNo = txtScan.Text.Substring(6, 4)
                DisplayScanRecord()
                ' Clearing the box raises TextChanged again, which returns at once on the
                ' empty-text check above.
                txtScan.Text = ""
                Exit Sub
            End If
        Else
            ' Without serial numbers the text is tried both as ProductID and as Barcode. The same
            ' text is passed twice because OleDb fills the two placeholders by position. ScanValue
            ' gives "0" when nothing matches, so the text typed so far is looked up on each
            ' keystroke until it matches.
            strProductID = ScanValue("SELECT ProductID FROM ProductMaster WHERE ProductID=@ProductID OR Barcode=@Barcode", txtScan.Text, txtScan.Text)
            If strProductID <> "0" Then
                DisplayScanRecord()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the product held in strProductID (and strSerialNo) to dgvDetails, prices the row and
    ''' sums txtTotal again. txtScan must still hold the scanned text when this is called, because
    ''' the method returns at once when the box is empty.
    ''' </summary>
    Sub DisplayScanRecord()
        Dim rowno As Integer
        Dim gotrow As Integer
        Dim strDetails() As String
        Dim strsDetails() As String
        Dim Sold As Integer
        Dim Data As Integer

        If Trim(txtScan.Text) = "" Then Exit Sub
        If UseSerialNo Then
            If UseSerialNo Then
                ' For serial stock the pair must exist in StockSerialNo and its Flag must be free.
                ' Flags 1, 2 and 3 each stop the scan with their message, and Save sets 3 once a
                ' serial is returned, so the same serial cannot be added to a return twice.
                Data = ScanValue("SELECT COUNT(*) FROM StockSerialNo WHERE SerialNo=@SerialNo AND ProductID=@ProductID", strSerialNo, strProductID)
                If Data = 0 Then
                    MsgBox("Product Not in Stock.", MsgBoxStyle.OkOnly, "Warning")
                    Exit Sub
                End If
                Sold = ScanValue("SELECT Flag FROM StockSerialNo WHERE SerialNo=@SerialNo AND ProductID=@ProductID", strSerialNo, strProductID)
                If Sold = 1 Then
                    MsgBox("Product Already Sold.", MsgBoxStyle.OkOnly, "Warning")
                    Exit Sub
                ElseIf Sold = 2 Then
                    MsgBox("Product is in Approval.", MsgBoxStyle.OkOnly, "Warning")
                    Exit Sub
                ElseIf Sold = 3 Then
                    MsgBox("Product have Returned To Vendor.", MsgBoxStyle.OkOnly, "Warning")
                    Exit Sub
                End If
            End If
        End If
        gotrow = 0
        txtTotal.Text = 0

        If UseSerialNo Then
            ' Serial items always get a row of their own. DisplayData leaves a blank row after the
            ' loaded lines, so while editing the new row is written one place up. With 3 loaded
            ' lines RowCount is 4 and becomes 5, and the scan fills row 3, which keeps a blank row
            ' last.
            dgvDetails.RowCount = dgvDetails.RowCount + 1
            If Not (blnEdit) Then
                gotrow = dgvDetails.RowCount - 1
            Else
                gotrow = dgvDetails.RowCount - 2
            End If
        Else
            ' Without serials, a product already in the grid is counted up in its own row. The
            ' jump to exitNo skips adding a row and leaves rwAffect unchanged.
            For rowno = 0 To dgvDetails.RowCount - 1 Step 1
                If dgvDetails.Rows(rowno).Cells("ProductID").Value = strProductID Then
                    gotrow = rowno
                    GoTo exitNo
                End If
            Next

            ' When the loop finds no match, rowno equals RowCount, so a row is added whenever the
            ' grid was not empty; for example, 2 rows and no match leave rowno 2 and gotrow 0.
            ' With an empty grid both are 0, and the check below adds row 0.
            If gotrow <> rowno Then
                dgvDetails.RowCount = dgvDetails.RowCount + 1
                If Not (blnEdit) Then
                    gotrow = dgvDetails.RowCount - 1
                Else
                    gotrow = dgvDetails.RowCount - 2
                End If
            End If
            If dgvDetails.RowCount = 0 Then
                dgvDetails.RowCount = dgvDetails.RowCount + 1
                gotrow = 0
            End If
            rwAffect = gotrow
        End If
exitNo:

        dgvDetails.Rows(gotrow).Cells("SrNo").Value = gotrow + 1
        ' ProductID holds the product and serial joined, which Save and the delete handlers split
        ' again at character 6.
        dgvDetails.Rows(gotrow).Cells("ProductID").Value = strProductID & strSerialNo
        ' ScanRow joins the columns with "~": the particulars text, the stock Quantity and CutOff.
        ' An unknown product gives an empty string, which splits into one element, so the block
        ' below is skipped and the row keeps only its number and ID.
        strDetails = Split(ScanRow("SELECT Category+' '+Brand+' '+Description+' '+StyleCode+' '+Shade+' '+sSize, Quantity,CutOff FROM ProductMaster WHERE ProductID=@ProductID", strProductID), "~")

        If UBound(strDetails) > 0 Then
            dgvDetails.Rows(gotrow).Cells("Particulars").Value = strDetails(0)
            ' Rows whose stock in hand is below the product's cut-off are shown in blue-violet.
            If Val(strDetails(1)) < Val(strDetails(2)) Then
                dgvDetails.Rows(gotrow).DefaultCellStyle.ForeColor = Color.BlueViolet
            End If

            dgvDetails.Rows(gotrow).Cells("Quantity").Value = Val(dgvDetails.Rows(gotrow).Cells("Quantity").Value) + 1
            If UseSerialNo Then
                ' The serial's own purchase line is found by joining on the job number, so the
                ' rate, tax and discount are those of the purchase that brought this serial in.
                strsDetails = Split(ScanRow("SELECT PurRate,TaxPer,DiscPer,ShopSale FROM PurchaseDetail,StockSerialNo WHERE PurchaseDetail.ProductID=StockSerialNo.ProductID AND PurchaseDetail.Transaction=StockSerialNo.JobNo AND SerialNo=@SerialNo AND PurchaseDetail.ProductID=@ProductID", strSerialNo, strProductID), "~")
                If UBound(strsDetails) > 0 Then
                    dgvDetails.Rows(gotrow).Cells("PurRate").Value = strsDetails(0)
                    dgvDetails.Rows(gotrow).Cells("TaxPer").Value = strsDetails(1)
                    dgvDetails.Rows(gotrow).Cells("DiscPer").Value = strsDetails(2)
                    dgvDetails.Rows(gotrow).Cells("gSaleRate").Value = strsDetails(3)
                End If
            Else
                ' Non-serial items take their rate, tax and sale price from ProductPriceList, with
                ' rows ordered by Transaction descending, and carry no discount.
                strsDetails = Split(GetColumnDataMulti("PurRate,Tax,ShopSale", "ProductPriceList", "ProductID ='" & strProductID & "' ORDER BY Transaction Desc"), "~")
                dgvDetails.Rows(gotrow).Cells("PurRate").Value = strsDetails(0)
                dgvDetails.Rows(gotrow).Cells("TaxPer").Value = strsDetails(1)
                dgvDetails.Rows(gotrow).Cells("DiscPer").Value = 0
                dgvDetails.Rows(gotrow).Cells("gSaleRate").Value = strsDetails(2)
            End If
            ' Tax and discount are percentages of quantity times rate, and Amount is that base
            ' less discount plus tax. Quantity 2 at rate 100 with 5% tax and 10% discount gives
            ' tax 10, discount 20 and amount 200 - 20 + 10 = 190.
            dgvDetails.Rows(gotrow).Cells("Tax").Value = (Val(dgvDetails.Rows(gotrow).Cells("Quantity").Value) * Val(dgvDetails.Rows(gotrow).Cells("PurRate").Value) * Val(dgvDetails.Rows(gotrow).Cells("TaxPer").Value)) / 100
            dgvDetails.Rows(gotrow).Cells("Discount").Value = (Val(dgvDetails.Rows(gotrow).Cells("Quantity").Value) * Val(dgvDetails.Rows(gotrow).Cells("PurRate").Value) * Val(dgvDetails.Rows(gotrow).Cells("DiscPer").Value)) / 100
            dgvDetails.Rows(gotrow).Cells("Amount").Value = Val(dgvDetails.Rows(gotrow).Cells("Quantity").Value) * Val(dgvDetails.Rows(gotrow).Cells("PurRate").Value) - Val(dgvDetails.Rows(gotrow).Cells("Discount").Value) + Val(dgvDetails.Rows(gotrow).Cells("Tax").Value)
            dgvDetails.Rows(gotrow).Cells("InShop").Value = strDetails(1)
        End If

        ' The total is summed again over every row rather than adjusted, so both counted-up and
        ' blanked rows are reflected. Each assignment also refreshes lblBalance through
        ' txtTotal_TextChanged.
        For rowno = 0 To dgvDetails.RowCount - 1 Step 1
            txtTotal.Text = Val(txtTotal.Text) + Val(dgvDetails.Rows(rowno).Cells("Amount").Value)
        Next

        txtScan.Text = ""
        txtScan.Focus()
        dgvDetails.FirstDisplayedScrollingRowIndex = gotrow
    End Sub

    Private Function ScanRow(ByVal strSQL As String, ByVal ParamArray values() As Object) As String
        Using cmdScan As New OleDbCommand(strSQL, con)
            For i As Integer = 0 To values.Length - 1
                cmdScan.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Using drScan As OleDbDataReader = cmdScan.ExecuteReader()
                If Not drScan.Read() Then Return ""
                Dim fields(drScan.FieldCount - 1) As String
                For i As Integer = 0 To drScan.FieldCount - 1
                    fields(i) = drScan(i).ToString
                Next
                Return String.Join("~", fields)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Works like ScanRow but returns "0" when there is no row, which callers test for "not found".
    ''' For a one-column query the result is just that value.
    ''' </summary>
    Private Function ScanValue(ByVal strSQL As String, ByVal ParamArray values() As Object) As String
        Dim result As String = ScanRow(strSQL, values)
        If result = "" Then Return "0"
        Return result
    End Function


    ''' <summary>
    ''' Returns the form to browse mode: empty grid, cmdAdd reading "&amp;Add" (the caption that
    ''' Save and btnSavePrint test), scanning off, fields cleared and the supplier list refilled.
    ''' </summary>
    Private Sub LoadForm()
        Dim MyRow As Integer
        Dim MyCol As Integer
        Dim blnSRate As Boolean = False

        dgvDetails.RowCount = 0

        cmdAdd.Text = "&Add"

        cmdSave.Enabled = False
        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
        cmdExit.Enabled = True
        btnProduct.Enabled = False
        cmdPrint.Enabled = True
        btnSavePrint.Enabled = False
        txtScan.Enabled = False
        ClearFields()

        FillCombo(cboName, "Select DISTINCT [PRName] From PurchaseReturn", "PurchaseReturn", 0)

        ' These columns cannot be typed into; quantities change by scanning, and rates come from
        ' the lookups in DisplayScanRecord.
        dgvDetails.Columns("Quantity").ReadOnly = True
        dgvDetails.Columns("PurRate").ReadOnly = True
        dgvDetails.Columns("DiscPer").ReadOnly = True
        dgvDetails.Columns("Discount").ReadOnly = True

    End Sub

    ''' <summary>
    ''' Shortcut keys: F5 saves and prints when that button is enabled, F4 saves, and F12 opens the
    ''' product filter only while a return is being entered.
    ''' </summary>
    Private Sub frmPurchaseReturn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            If btnSavePrint.Enabled Then
                btnSavePrint.PerformClick()
            End If
            Exit Sub
        ElseIf e.KeyCode = Keys.F4 Then
            cmdSave.PerformClick()
            Exit Sub
        ElseIf e.KeyCode = Keys.F12 And btnProduct.Enabled Then
            ' Sets SaleFilter and points frmSale's shared gblScan and gblMRP at this form's
            ' controls before frmFilters opens, the same as btnProduct does.
            SaleFilter = True
            frmSale.gblScan = txtScan : frmSale.gblMRP = cboMRP
            frmFilters.Show()
        End If
    End Sub

    Private Sub frmPurchaseReturn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DisplayData runs before LoadForm and returns at once when no return number has been
        ' chosen.
        DisplayData()
        ChangeName(txtName, "SELECT DISTINCT [Name] FROM PurchaseInformation", "Name")
        LoadForm()

        gblScan = txtScan
        gblMRP = cboMRP

        mdiMain.pnlInfo.Visible = True
    End Sub

    ''' <summary>
    ''' Resets the header fields and totals. Setting txtTotal to 0 also recomputes lblBalance
    ''' through its TextChanged handler. cboTransaction is left as it is.
    ''' </summary>
    Private Sub ClearFields()
        txtName.Text = ""
        lblAddress.Text = ""
        lblPhoneNo.Text = ""
        lblEmail.Text = ""
        txtPerson.Text = ""
        txtReturnDate.Text = ""
        lblTotalQty.Text = 0
        txtTotal.Text = 0
        lblPaid.Text = 0
        lblBalance.Text = 0
    End Sub
    ''' <summary>
    ''' Set while the grid has focus or after a click in it, so CellValueChanged recomputes rows for
    ''' the user's own edits and not while scans or DisplayData fill cells from the scan box.
    ''' </summary>
    Dim blnGrid As Boolean = False

    ''' <summary>
    ''' Recomputes Tax, Discount and Amount for the row of the current cell with the same formula as
    ''' DisplayScanRecord. It uses CurrentCell rather than the event's row index.
    ''' </summary>
    Private Sub dgvDetails_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetails.CellValueChanged
        If Not (blnGrid) Then Exit Sub

        If dgvDetails.Rows.Count > 0 Then
            dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("Tax").Value = (Val(dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("Quantity").Value) * Val(dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("PurRate").Value) * Val(dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("TaxPer").Value)) / 100
            dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("Discount").Value = (Val(dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("Quantity").Value) * Val(dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("PurRate").Value) * Val(dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("DiscPer").Value)) / 100
            dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("Amount").Value = Val(dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("Quantity").Value) * Val(dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("PurRate").Value) - Val(dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("Discount").Value) + Val(dgvDetails.Rows(dgvDetails.CurrentCell.RowIndex).Cells("Tax").Value)
        End If
    End Sub

    ''' <summary>
    ''' Commits each edit immediately, so CellValueChanged fires as the value changes instead of
    ''' only when the cell is left.
    ''' </summary>
    Private Sub dgvDetails_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDetails.CurrentCellDirtyStateChanged
        dgvDetails.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Saves only during entry or edit (caption "&Cancel") and only after the user confirms.
        If cmdAdd.Text = "&Add" Then
            Exit Sub
        Else
            If MsgBox("Save ?", MsgBoxStyle.YesNo, "Save Bill") = MsgBoxResult.Yes Then
                Save()
            Else
                Exit Sub
            End If
        End If

    End Sub
    ''' <summary>
    ''' Writes the return to the database. A new return gets a number from GetID, a header row and a
    ''' detail row per line. An edit updates the header and inserts or updates each touched line.
    ''' When the status is RETURNED, stock in ProductMaster is reduced, and serials are flagged 3 in
    ''' StockSerialNo. It ends with LoadForm.
    ''' </summary>
    Private Sub Save()
        Dim cmd As New OleDbCommand
        Dim MyRow As Integer
        Dim strP As String
        Dim StrSQL As String
        Dim intRowCount As Integer
        Dim P As String
        Dim S As String
        Dim strSerialNo As String = ""
        Dim strProductID As String = ""

        If Not (blnEdit) Then
            ' The number saved is the one GetID gives here, not the one Add put in cboTransaction.
            P = GetID("PurchaseReturn", "PRNo", "")
            ' Values are joined with "~" in the same order as the column list. Grandtotal and
            ' Balance both get the total, as nothing has been paid on a new return.
            SaveDetails("PurchaseReturn", "iPRNo,wPRName,dPRDate,wPRTime,wStatus,wPerson,cGrandtotal,wAction,wExpectedDate,cBalance", P & "~" & txtName.Text & "~" & FormatDateTime(lblDate.Text, DateFormat.ShortDate) & "~" & lblTime.Text & "~" & cboStatus.Text & "~" & txtPerson.Text & "~" & Val(txtTotal.Text) & "~" & cboAction.Text & "~" & txtReturnDate.Text & "~" & Val(txtTotal.Text))
            For MyRow = 0 To dgvDetails.RowCount - 1 Step 1
                ' Rows with no SrNo are skipped, such as rows blanked by the grid's Delete key.
                If Val(dgvDetails.Rows(MyRow).Cells("SrNo").Value) = 0 Then
                    Continue For
                End If
                ' Rows with an empty ProductID, such as cboMRP's free-text items, are not split.
                If dgvDetails.Rows(MyRow).Cells("ProductID").Value <> "" Then
                    If UseSerialNo Then
                        ' The first 6 characters are the product ID and the next 4 the serial, as
                        ' DisplayScanRecord joined them; the cell must hold at least that many
                        ' characters.
                        strProductID = dgvDetails.Rows(MyRow).Cells("ProductID").Value.ToString.Substring(0, 6)
                        strSerialNo = dgvDetails.Rows(MyRow).Cells("ProductID").Value.ToString.Substring(6, 4)
                    Else
                        strProductID = dgvDetails.Rows(MyRow).Cells("ProductID").Value.ToString.Substring(0, 6)
                        strSerialNo = ""
                    End If
                End If
                SaveDetails("PurchaseReturnDetail", "iPRNo,wProductID,cQuantity,cTax,cDiscount,cAmount,cPurRate,wSerialNo,wParticulars", P & "~" & strProductID & "~" & dgvDetails.Rows(MyRow).Cells("Quantity").Value & "~" & dgvDetails.Rows(MyRow).Cells("Tax").Value & "~" & dgvDetails.Rows(MyRow).Cells("Discount").Value & "~" & dgvDetails.Rows(MyRow).Cells("Amount").Value & "~" & dgvDetails.Rows(MyRow).Cells("PurRate").Value & "~" & strSerialNo & "~" & dgvDetails.Rows(MyRow).Cells("Particulars").Value)
                ' Stock is taken out of ProductMaster only when the return is marked RETURNED. The
                ' quantity is bound as Currency.
                If cboStatus.Text = "RETURNED" Then
                    Dim Updatecmd As OleDbCommand
                    'update main Quantity of this particle/size/shade
                    Updatecmd = New OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID", con)
                    Updatecmd.Parameters.Clear()
                    Updatecmd.Parameters.Add("@Quantity", OleDbType.Currency).Value = dgvDetails.Rows(MyRow).Cells("Quantity").Value
                    Updatecmd.Parameters.AddWithValue("@ProductID", strProductID)
                    Updatecmd.ExecuteNonQuery()
                    Updatecmd.Dispose()
                End If
                If UseSerialNo Then
                    ' Flag 3 makes DisplayScanRecord reject this serial with the "Returned To
                    ' Vendor" message from now on.
                    UpdateDetails("StockSerialNo", "iFlag", 3, "ProductID='" & strProductID & "' AND SerialNo='" & strSerialNo & "'")
                End If
            Next
        Else
            ' The header is updated in place, keyed on the number shown in cboTransaction.
            UpdateDetails("PurchaseReturn", "iPRNo,wPRName,dPRDate,wPRTime,wStatus,wPerson,cGrandtotal,wAction,wExpectedDate,cBalance", cboTransaction.Text & "~" & txtName.Text & "~" & FormatDateTime(lblDate.Text, DateFormat.ShortDate) & "~" & lblTime.Text & "~" & cboStatus.Text & "~" & txtPerson.Text & "~" & Val(txtTotal.Text) & "~" & cboAction.Text & "~" & txtReturnDate.Text & "~" & Val(txtTotal.Text), "PRNo=" & cboTransaction.Text)
            For MyRow = 0 To dgvDetails.RowCount - 1
                ' DisplayData gives loaded rows no SrNo, so in edit mode only lines written by a
                ' scan in this session are saved. A rescanned non-serial product has its SrNo set
                ' on its existing row, so that row is saved too.
                If Val(dgvDetails.Rows(MyRow).Cells("SrNo").Value) = 0 Then
                    Continue For
                End If
                If UseSerialNo Then
                    strProductID = dgvDetails.Rows(MyRow).Cells("ProductID").Value.ToString.Substring(0, 6)
                    strSerialNo = dgvDetails.Rows(MyRow).Cells("ProductID").Value.ToString.Substring(6, 4)
                Else
                    strProductID = dgvDetails.Rows(MyRow).Cells("ProductID").Value.ToString.Substring(0, 6)
                    strSerialNo = ""
                End If

                ' A line not yet in PurchaseReturnDetail for this return, product and serial is
                ' inserted and deducts its full quantity, just as on a new return.
                intRowCount = GetColumnData("COUNT(*)", "PurchaseReturnDetail", "PRNo='" & cboTransaction.Text & "' AND ProductID ='" & strProductID & "' AND SerialNo='" & strSerialNo & "'")
                If intRowCount = 0 Then

                    SaveDetails("PurchaseReturnDetail", "iPRNo,wProductID,cQuantity,cTax,cDiscount,cAmount,cPurRate,wSerialNo,wParticulars", cboTransaction.Text & "~" & strProductID & "~" & dgvDetails.Rows(MyRow).Cells("Quantity").Value & "~" & dgvDetails.Rows(MyRow).Cells("Tax").Value & "~" & dgvDetails.Rows(MyRow).Cells("Discount").Value & "~" & dgvDetails.Rows(MyRow).Cells("Amount").Value & "~" & dgvDetails.Rows(MyRow).Cells("PurRate").Value & "~" & strSerialNo & "~" & dgvDetails.Rows(MyRow).Cells("Particulars").Value)

                    If cboStatus.Text = "RETURNED" Then
                        Dim Updatecmd As OleDbCommand
                        'update main Quantity of this particle/size/shade
                        Updatecmd = New OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity - @Quantity WHERE ProductID=@ProductID", con)
                        Updatecmd.Parameters.Clear()
                        Updatecmd.Parameters.Add("@Quantity", OleDbType.Currency).Value = dgvDetails.Rows(MyRow).Cells("Quantity").Value
                        Updatecmd.Parameters.AddWithValue("@ProductID", strProductID)
                        Updatecmd.ExecuteNonQuery()
                        Updatecmd.Dispose()
                    End If

                    If UseSerialNo Then
                        UpdateDetails("StockSerialNo", "iFlag", 3, "ProductID='" & strProductID & "' AND SerialNo='" & strSerialNo & "'")
                    End If
                Else
                    ' An existing line is overwritten, and stock moves only by the change against
                    ' EditQty, the quantity the line had when it was loaded.
                    UpdateDetails("PurchaseReturnDetail", "iPRNo,wProductID,cQuantity,cTax,cDiscount,cAmount,cPurRate,wSerialNo,wParticulars", cboTransaction.Text & "~" & strProductID & "~" & dgvDetails.Rows(MyRow).Cells("Quantity").Value & "~" & dgvDetails.Rows(MyRow).Cells("Tax").Value & "~" & dgvDetails.Rows(MyRow).Cells("Discount").Value & "~" & dgvDetails.Rows(MyRow).Cells("Amount").Value & "~" & dgvDetails.Rows(MyRow).Cells("PurRate").Value & "~" & strSerialNo & "~" & dgvDetails.Rows(MyRow).Cells("Particulars").Value, "PRNo=" & cboTransaction.Text & " AND ProductID='" & strProductID & "' AND SerialNo='" & strSerialNo & "'")
                    If cboStatus.Text = "RETURNED" Then
                        Dim Updatecmd As OleDbCommand
                        Dim SaleQty As Decimal
                        Updatecmd = New OleDbCommand
                        'update main Quantity of this particle/size/shade
                        If Val(dgvDetails.Rows(MyRow).Cells("Quantity").Value) > Val(dgvDetails.Rows(MyRow).Cells("EditQty").Value) Then
                            Updatecmd.CommandText = "UPDATE ProductMaster SET Quantity= Quantity - @Qty WHERE ProductID=@ProductID"
                            SaleQty = Val(dgvDetails.Rows(MyRow).Cells("Quantity").Value) - Val(dgvDetails.Rows(MyRow).Cells("EditQty").Value)
                            Updatecmd.Parameters.Add("@Qty", OleDbType.Currency).Value = SaleQty
                            Updatecmd.Parameters.AddWithValue("@ProductID", strProductID)
                            Updatecmd.Connection = con
                            Updatecmd.ExecuteNonQuery()
                            Updatecmd.Dispose()
                        ElseIf Val(dgvDetails.Rows(MyRow).Cells("Quantity").Value) < Val(dgvDetails.Rows(MyRow).Cells("EditQty").Value) Then
                            Updatecmd.CommandText = "UPDATE ProductMaster SET Quantity= Quantity + @Qty WHERE ProductID=@ProductID"
                            SaleQty = Val(dgvDetails.Rows(MyRow).Cells("EditQty").Value) - Val(dgvDetails.Rows(MyRow).Cells("Quantity").Value)
                            Updatecmd.Parameters.Add("@Qty", OleDbType.Currency).Value = SaleQty
                            Updatecmd.Parameters.AddWithValue("@ProductID", strProductID)
                            Updatecmd.Connection = con
                            Updatecmd.ExecuteNonQuery()
                            Updatecmd.Dispose()
                        End If
                    End If
                End If
            Next
            ' Edits are logged through SaveEntries; new returns are not.
            SaveEntries(cboTransaction.Text, "Purchase Return Edited", "PurchaseReturn")
        End If
        modConDiscon.cmd.Dispose()

        If Not (blnEdit) Then
            MsgBox("Transaction Added.", , )
        Else
            MsgBox("Transaction has been Updated successfully.")
        End If
        ' LoadForm returns to browse mode, which is why btnSavePrint keeps the number before
        ' calling Save.
        LoadForm()
    End Sub
    ''' <summary>
    ''' Switches the displayed return into edit mode. blnEdit makes Save update rather than insert,
    ''' and the "&amp;Cancel" caption lets Save run and lets Add cancel back to browsing.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        blnEdit = True
        cmdAdd.Text = "&Cancel"
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        cmdExit.Enabled = False
        btnSavePrint.Enabled = True
        txtScan.Enabled = True
        txtScan.Focus()
    End Sub
    ''' <summary>
    ''' Loads the saved lines of the return in cboTransaction into the grid and sums the total
    ''' quantity and amount.
    ''' </summary>
    Private Sub DisplayData()
        Dim RcdNo As Integer
        ' Val gives 0 for an empty or non-numeric number, and 0 equals Nothing for a number, so
        ' nothing is loaded in that case.
        If Val(cboTransaction.Text) = Nothing Then
            Exit Sub
        End If

        Dim Adp = New OleDbDataAdapter("SELECT * FROM PurchaseReturnDetail WHERE PRNo=@PRNo", con)
        Adp.SelectCommand.Parameters.AddWithValue("@PRNo", Val(cboTransaction.Text))
        Dim ds = New DataSet
        Adp.Fill(ds)

        dgvDetails.Rows.Clear()
        ' Row 0 must exist before the loop writes to it. Each pass adds one more row, so n lines
        ' leave n+1 rows with the last one blank, which DisplayScanRecord relies on while editing.
        dgvDetails.RowCount = 1
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count

        txtTotal.Text = 0
        lblTotalQty.Text = 0

        For RcdNo = 0 To ds.Tables(0).Rows.Count - 1 Step 1
            dgvDetails.Rows(RcdNo).Cells("ProductID").Value = ds.Tables(0).Rows(RcdNo).Item("ProductID").ToString & ds.Tables(0).Rows(RcdNo).Item("SerialNo").ToString
            dgvDetails.Rows(RcdNo).Cells("Particulars").Value = ds.Tables(0).Rows(RcdNo).Item("Particulars").ToString
            dgvDetails.Rows(RcdNo).Cells("Quantity").Value = ds.Tables(0).Rows(RcdNo).Item("Quantity").ToString
            dgvDetails.Rows(RcdNo).Cells("PurRate").Value = ds.Tables(0).Rows(RcdNo).Item("PurRate").ToString
            dgvDetails.Rows(RcdNo).Cells("Tax").Value = ds.Tables(0).Rows(RcdNo).Item("Tax").ToString
            dgvDetails.Rows(RcdNo).Cells("Discount").Value = ds.Tables(0).Rows(RcdNo).Item("Discount").ToString
            dgvDetails.Rows(RcdNo).Cells("Amount").Value = ds.Tables(0).Rows(RcdNo).Item("Amount").ToString
            ' EditQty keeps the quantity as saved. Save compares it with the edited quantity so
            ' that only the difference moves stock.
            dgvDetails.Rows(RcdNo).Cells("EditQty").Value = ds.Tables(0).Rows(RcdNo).Item("Quantity").ToString

            lblTotalQty.Text = Val(lblTotalQty.Text) + Val(dgvDetails.Rows(RcdNo).Cells("Quantity").Value)
            txtTotal.Text = Val(txtTotal.Text) + Val(dgvDetails.Rows(RcdNo).Cells("Amount").Value)
            dgvDetails.RowCount = dgvDetails.RowCount + 1
            mdiMain.PBLoad.PerformStep()
        Next

        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    ''' <summary>
    ''' Shows a saved return: the header fields from PurchaseReturn, its lines through DisplayData,
    ''' and the supplier's contact details.
    ''' </summary>
    Private Sub cboTransaction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTransaction.SelectedIndexChanged
        If cboTransaction.Text = "" Then
            Exit Sub
        End If
        Dim Adp = New OleDbDataAdapter("SELECT * FROM PurchaseReturn WHERE PRNo=@PRNo", con)
        Adp.SelectCommand.Parameters.AddWithValue("@PRNo", Val(cboTransaction.Text))
        Dim ds = New DataSet
        Dim c As Control

        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Adp.Fill(ds)

        ' Fields are cleared before the check, so a number with no header row leaves the form
        ' blank.
        ClearFields()

        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        txtName.Text = ds.Tables(0).Rows(0).Item("PRName").ToString
        lblDate.Text = FormatDateTime(ds.Tables(0).Rows(0).Item("PRDate").ToString, DateFormat.ShortDate)
        lblTime.Text = FormatDateTime(ds.Tables(0).Rows(0).Item("PRTime").ToString, DateFormat.ShortTime)
        DisplayData()
        cboStatus.Text = ds.Tables(0).Rows(0).Item("Status").ToString
        cboAction.Text = ds.Tables(0).Rows(0).Item("Action").ToString
        txtReturnDate.Text = ds.Tables(0).Rows(0).Item("ExpectedDate").ToString
        ' Set after DisplayData, so the stored grand total replaces the sum that DisplayData
        ' computed. lblBalance is then taken from the stored value after txtTotal_TextChanged has
        ' recomputed it.
        txtTotal.Text = ds.Tables(0).Rows(0).Item("Grandtotal").ToString
        txtPerson.Text = ds.Tables(0).Rows(0).Item("Person").ToString
        lblPaid.Text = ds.Tables(0).Rows(0).Item("Paid").ToString
        lblBalance.Text = ds.Tables(0).Rows(0).Item("Balance").ToString

        For Each c In Me.Controls
            If TypeOf c Is Panel Then
                c.Enabled = True
            End If
        Next

        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
        cmdSave.Enabled = True
        btnSavePrint.Enabled = True

        ' If several contacts share the name, the last one read fills the labels.
        cmd = New OleDbCommand("SELECT [Address]+','+[City],EmailID,PhoneNo FROM ContactBook WHERE ClientName=@ClientName", con)
        cmd.Parameters.AddWithValue("@ClientName", txtName.Text)
        dr = cmd.ExecuteReader
        If dr.HasRows = True Then
            Do While dr.Read = True
                lblAddress.Text = dr.Item(0).ToString
                lblEmail.Text = dr.Item(1).ToString
                lblPhoneNo.Text = dr.Item(2).ToString
            Loop
        End If
        dr.Close()
        cmd.Dispose()

    End Sub

    ''' <summary>
    ''' Closes the form and restores the main window's dashboard panel and the menu label's colour.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        mdiMain.lblPurchaseReturn.ForeColor = Color.White
        mdiMain.pnlDB.Visible = True
        mdiMain.pnlDB.BringToFront()
    End Sub
    Private Sub txtScan_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScan.LostFocus
        modGeneral.BackColorL(txtScan)
        If Trim(txtScan.Text) = "" Then Exit Sub
        ' When text is left in the scan box and cboMRP has exactly one entry, the cursor moves to
        ' the Quantity cell of the row the last non-serial scan wrote.
        If dgvDetails.RowCount > 0 And cboMRP.Items.Count = 1 Then
            dgvDetails.Rows(rwAffect).Cells("Quantity").Selected = True
            dgvDetails.CurrentCell = dgvDetails.Rows(rwAffect).Cells("Quantity")
            dgvDetails.SelectionMode = DataGridViewSelectionMode.CellSelect
            dgvDetails.Focus()
        End If
    End Sub
    Private Sub btnProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProduct.Click
        SaleFilter = True
        frmSale.gblScan = txtScan : frmSale.gblMRP = cboMRP
        frmFilters.Show()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrint.Click
        ' The print route comes from CompanySetup.PrintViaLaser. Nonzero uses the Crystal report
        ' PurchaseReturn.rpt in the company's report folder, and zero draws the note directly on
        ' InvPrinter.
        InvPrinter = GetColumnData("InvoicePrinter", "CompanyName", "CompanyID=" & strCompanyID & "")

        Dim chkPrintByLaser As Integer = GetColumnData("PrintViaLaser", "CompanySetup", "CompanyID=" & strCompanyID & "")
        If chkPrintByLaser = 0 Then
            PrintViaLaser = False
        Else
            PrintViaLaser = True
        End If

        If PrintViaLaser Then
            Dim ReportPath As String
            ReportPath = GetColumnData("ReportPath", "CompanyName", "CompanyID=" & strCompanyID & "")
            If ReportPath = "" Then
                MsgBox("SELECT PROPER FILE FOR PRINTING INVOICE.")
            Else
                InvoiceReport()
                ReportView("SELECT * FROM InvoiceReport", "InvoiceReport", ReportPath & "\PurchaseReturn.rpt")
            End If
        Else
            FixSizeBill = GetColumnData("FixSizeBill", "CompanySetup", "CompanyID=" & strCompanyID & "")
            PrintReport()
        End If
    End Sub
    ''' <summary>
    ''' Fills the InvoiceReport table from the saved detail rows of the return in cboTransaction,
    ''' not from the grid, so unsaved changes do not print. Name, size and shade come from
    ''' ProductMaster; when that lookup does not return separate fields, the stored Particulars are
    ''' used and size and shade are left empty.
    ''' </summary>
    Private Sub InvoiceReport()
        Dim ProductRegistration As Integer
        DeleteDetails("InvoiceReport", "")
        Dim Adp = New OleDbDataAdapter("SELECT * FROM PurchaseReturnDetail WHERE PRNo=@PRNo", con)
        Adp.SelectCommand.Parameters.AddWithValue("@PRNo", Val(cboTransaction.Text))
        Dim ds = New DataSet
        Adp.Fill(ds)

        If ds.Tables(0).Rows.Count = 0 Then
            Exit Sub
        End If

        Dim strDetails() As String

        For rcdno As Integer = 0 To ds.Tables(0).Rows.Count - 1 Step 1

            strDetails = GetColumnDataMulti("Category+' '+Brand+' '+Description+' '+StyleCode,sSize,Shade", "ProductMaster", "ProductID='" & ds.Tables(0).Rows(rcdno).Item("ProductID").ToString & "'").Split("~")

            Dim strParticular As String = ""
            Dim strsize As String = ""
            Dim strshade As String = ""

            If UBound(strDetails) > 0 Then
                strParticular = strDetails(0)
                strsize = strDetails(1)
                strshade = strDetails(2)
            Else

                strParticular = ds.Tables(0).Rows(rcdno).Item("Particulars").ToString
                strsize = ""
                strshade = ""
            End If

            ' wTotal receives the return's total quantity on every row.
            SaveDetails("InvoiceReport", "wInvoice,wDate,wName,wParticulars,wQuantity,wTotal,wProductID,wsSize,wShade", cboTransaction.Text & "~" & lblDate.Text & "~" & txtName.Text & "~" & strParticular & "~" & ds.Tables(0).Rows(rcdno).Item("Quantity").ToString & "~" & lblTotalQty.Text & "~" & ds.Tables(0).Rows(rcdno).Item("ProductID").ToString & "~" & strsize & "~" & strshade)
        Next

    End Sub
    ''' <summary>
    ''' Loads the report file, binds it to the rows of strSQL in a dataset table, and either prints
    ''' it straight to InvPrinter or shows it in a viewer form, depending on
    ''' CompanySetup.ShowSaleBillBeforePrint.
    ''' </summary>
    Private Sub ReportView(ByVal strSQL As String, ByVal tbl As String, ByVal rptName As String)

        ' Create instances of report document and the crystal report viewer
        Dim tblName As String = tbl
        Dim ReportName As String = rptName

        Dim rptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim crtReportViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        crtReportViewer.ActiveViewIndex = 0
        crtReportViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        crtReportViewer.DisplayGroupTree = False 'It is unnecessary in my opinion
        crtReportViewer.Dock = System.Windows.Forms.DockStyle.Fill
        crtReportViewer.Location = New System.Drawing.Point(0, 0)
        crtReportViewer.Name = "CrystalReportViewer"

        Dim dataAdapter As New OleDb.OleDbDataAdapter(strSQL, con)
        Dim dataSet As New DataSet
        ' The dataset table is always named InvoiceReport, matching the table InvoiceReport fills;
        ' tbl plays no part in it.
        dataAdapter.Fill(dataSet, "InvoiceReport")

        'This is your report
        rptDoc.Load(rptName)
        rptDoc.SetDataSource(dataSet)
        crtReportViewer.ReportSource = rptDoc 'Assign report
        rptDoc.SetDatabaseLogon("admin", "<REPORT_DB_PASSWORD>")

        If GetColumnData("ShowSaleBillBeforePrint", "CompanySetup", "CompanyID=" & strCompanyID & "") = 0 Then
            rptDoc.PrintOptions.PrinterName = InvPrinter
            ' Prints one copy, collated, pages 1 to 10.
            rptDoc.PrintToPrinter(1, True, 1, 10)
        Else
            crtReportViewer.ShowExportButton = True
            crtReportViewer.ShowPageNavigateButtons = True
            crtReportViewer.ShowCloseButton = True
            crtReportViewer.ShowPrintButton = True
            crtReportViewer.ShowZoomButton = True

            ' The viewer is added to the form after Show and docks to fill it.
            Dim rptView As frmCrystalReport = New frmCrystalReport
            rptView.StartPosition = FormStartPosition.CenterParent
            rptView.Show()
            rptView.Left = 0
            rptView.Top = 0
            rptView.Controls.Add(crtReportViewer)
        End If
        mdiMain.pnlDB.Visible = False


    End Sub
#Region "Subs"
    ''' <summary>
    ''' Prints prnDocument on InvPrinter, and prnDocument_PrintPage draws the page. Any failure is
    ''' shown with its full exception text.
    ''' </summary>
    Private Sub PrintReport()
        Try
            prnDocument.PrinterSettings.PrinterName = InvPrinter
            prnDocument.Print()

        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Saves, reloads the saved return from the database, prints it and then starts a new return.
    ''' </summary>
    Private Sub btnSavePrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSavePrint.Click
        If cmdAdd.Text = "&Add" Then
            Exit Sub
        End If
        ' Kept before Save, because Save ends in LoadForm and returns the form to browse mode.
        Dim strPRNo As String = cboTransaction.Text
        Save()
        ' Save reloads the window on the first supplier's first return, so the one saved is shown again to be printed.
        cboTransaction.Text = strPRNo
        ' Calling the handler directly reloads the header and lines from what was just saved, so
        ' the print shows stored values.
        cboTransaction_SelectedIndexChanged(cboTransaction, EventArgs.Empty)
        PrintReport()
        ' After LoadForm the caption reads "&Add" again, so Add starts a fresh return.
        Add()
    End Sub
#End Region
    Private Sub Add()
        ' Starts a new return or cancels the current entry or edit, depending on cmdAdd's caption.
        If cmdAdd.Text <> "&Cancel" Then
            ' Shows the next number from GetID; Save asks GetID again for the number it stores.
            cboTransaction.Text = GetID("PurchaseReturn", "PRNo", "")
            blnEdit = False

            cmdAdd.Text = "&Cancel"
            cmdSave.Enabled = True
            cmdEdit.Enabled = False
            cmdDelete.Enabled = False
            cmdExit.Enabled = False
            cmdPrint.Enabled = False
            btnSavePrint.Enabled = True

            ClearFields()

            lblDate.Text = FormatDateTime(Today, DateFormat.ShortDate)
            lblTime.Text = FormatDateTime(TimeOfDay.ToString, DateFormat.ShortTime)
            txtScan.Enabled = True
            txtScan.Focus()

            dgvDetails.Rows.Clear()

            btnProduct.Enabled = True

            lblTotalQty.Text = 0

            Dim c As Control

            ' Panels are enabled so the header fields can be filled.
            For Each c In Me.Controls
                If TypeOf c Is Panel Then
                    c.Enabled = True
                End If
            Next

            ' Status and action default to the first entry of each list.
            cboStatus.SelectedIndex = 0
            cboAction.SelectedIndex = 0
        Else
            cmdAdd.Text = "&Add"
            cmdSave.Enabled = False
            cmdEdit.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            btnSavePrint.Enabled = False
            ' Cancelling discards the grid and returns to browse mode without touching the
            ' database.
            LoadForm()
        End If
    End Sub

#Region "Delete Record"
    ''' <summary>
    ''' Deletes the whole displayed return after confirmation, logging it through SaveEntries before
    ''' the rows are removed.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim myTitle As String = "Confirm"
        Dim myMessage As String = "really delete row?"
        Dim MyButton As MessageBoxButtons = MessageBoxButtons.OKCancel
        Dim result As DialogResult
        Dim MyRow As Integer

        result = MessageBox.Show(myMessage, myTitle, MyButton)

        If result = DialogResult.OK Then
            SaveEntries(cboTransaction.Text, "Purchase Return Deleted", "PurchaseReturn")
            DeleteDetails("PurchaseReturn", "PRNo=" & cboTransaction.Text)
            DeleteDetails("PurchaseReturnDetail", "PRNo=" & cboTransaction.Text)

            ' Only a RETURNED return took stock out, so only then is each line's quantity added
            ' back to ProductMaster and its serial flag reset to 0, which lets the serial be
            ' scanned again. The lines come from the grid rather than the database, and blank rows
            ' are skipped.
            If cboStatus.Text = "RETURNED" Then
                For MyRow = 0 To dgvDetails.Rows.Count - 1
                    If dgvDetails.Rows(MyRow).Cells("ProductID").Value <> "" Then
                        Dim strProductID As String
                        Dim strSerialNo As String
                        If UseSerialNo Then
                            strProductID = dgvDetails.Rows(MyRow).Cells("ProductID").Value.ToString.Substring(0, 6)
                            strSerialNo = dgvDetails.Rows(MyRow).Cells("ProductID").Value.ToString.Substring(6, 4)
                        Else
                            strProductID = dgvDetails.Rows(MyRow).Cells("ProductID").Value.ToString.Substring(0, 6)
                            strSerialNo = ""
                        End If
                        Dim Updatecmd As OleDbCommand
                        'update main Quantity of this particle/size/shade
                        Updatecmd = New OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID", con)
                        Updatecmd.Parameters.Clear()
                        Updatecmd.Parameters.Add("@Quantity", OleDbType.Currency).Value = dgvDetails.Rows(MyRow).Cells("Quantity").Value
                        Updatecmd.Parameters.AddWithValue("@ProductID", strProductID)
                        Updatecmd.ExecuteNonQuery()
                        Updatecmd.Dispose()
                        If UseSerialNo Then
                            UpdateDetails("StockSerialNo", "iFlag", 0, "ProductID='" & strProductID & "' AND SerialNo='" & strSerialNo & "'")
                        End If
                    End If
                Next
            End If
            MsgBox("Transaction Deleted.")
            LoadForm()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Fills the address and email from ContactBook when the supplier name is left; the other
    ''' selected columns are not used here.
    ''' </summary>
    Private Sub txtName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.LostFocus
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader

        cmd = New OleDbCommand("SELECT [Address]+','+[City],EmailID,PhoneNo,DOB,Anniversary FROM ContactBook WHERE ClientName=@ClientName", con)
        cmd.Parameters.AddWithValue("@ClientName", txtName.Text)
        dr = cmd.ExecuteReader
        If dr.HasRows = True Then
            Do While dr.Read = True
                lblAddress.Text = dr.Item(0).ToString
                lblEmail.Text = dr.Item(1).ToString
            Loop
        End If
        dr.Close()
        cmd.Dispose()
        modGeneral.BackColorL(txtName)
    End Sub

    Private Sub dgvDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvDetails.KeyDown
        ' The Delete key removes the current line from the database at once, without waiting for
        ' Save; Enter returns to the scan box.
        If e.KeyCode = Keys.Delete AndAlso dgvDetails.CurrentRow IsNot Nothing Then
            Dim myTitle As String = "Confirm"
            Dim myMessage As String = "really delete row?"
            Dim MyButton As MessageBoxButtons = MessageBoxButtons.OKCancel
            Dim result As DialogResult
            Dim MyRow As Integer
            Dim MyCol As Integer
            MyRow = dgvDetails.CurrentRow.Index


            result = MessageBox.Show(myMessage, myTitle, MyButton)

            If result = DialogResult.OK Then
                Dim strProductID As String
                Dim strSerialNo As String
                If UseSerialNo Then
                    strProductID = dgvDetails.Rows(MyRow).Cells("ProductID").Value.ToString.Substring(0, 6)
                    strSerialNo = dgvDetails.Rows(MyRow).Cells("ProductID").Value.ToString.Substring(6, 4)
                Else
                    strProductID = dgvDetails.Rows(MyRow).Cells("ProductID").Value.ToString.Substring(0, 6)
                    strSerialNo = ""
                End If

                ' The line is matched on product, serial and return number.
                DeleteDetails("PurchaseReturnDetail", "ProductID='" & strProductID & "' AND SerialNo='" & strSerialNo & "' AND PRNo =" & cboTransaction.Text)

                ' Stock is put back only for a RETURNED return, while the serial flag is reset to
                ' 0 whatever the status.
                If cboStatus.Text = "RETURNED" Then
                    Dim Updatecmd As OleDbCommand
                    'update main Quantity of this particle/size/shade
                    Updatecmd = New OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID", con)
                    Updatecmd.Parameters.Clear()
                    Updatecmd.Parameters.Add("@Quantity", OleDbType.Currency).Value = dgvDetails.Rows(MyRow).Cells("Quantity").Value
                    Updatecmd.Parameters.AddWithValue("@ProductID", strProductID)
                    Updatecmd.ExecuteNonQuery()
                    Updatecmd.Dispose()
                End If
                If UseSerialNo Then
                    UpdateDetails("StockSerialNo", "iFlag", 0, "ProductID='" & strProductID & "' AND SerialNo='" & strSerialNo & "'")
                End If

                SaveEntries(cboTransaction.Text, "Item Deleted: " & dgvDetails.Rows(MyRow).Cells("ProductID").Value, "PurchaseReturn")
                ' Blanking every cell makes Save skip the row (its SrNo becomes 0) and makes the
                ' total treat its Amount as 0.
                dgvDetails.Rows(MyRow).Cells("Amount").Value = 0
                For MyCol = 0 To dgvDetails.ColumnCount - 1
                    dgvDetails.Rows(MyRow).Cells(MyCol).Value = ""
                Next
                txtTotal.Text = 0
                For RCDNO As Integer = 0 To dgvDetails.RowCount - 1
                    txtTotal.Text = Val(txtTotal.Text) + Val(dgvDetails.Rows(RCDNO).Cells("Amount").Value)
                Next
                ' The balance is total less paid, for example 1000 - 400 = 600, and both values
                ' are written to the header at once.
                lblBalance.Text = Val(txtTotal.Text) - Val(lblPaid.Text)
                UpdateDetails("PurchaseReturn", "cGrandtotal,cBalance", Val(txtTotal.Text) & "~" & Val(lblBalance.Text), "PRNo=" & cboTransaction.Text)
                MsgBox("Deleted", , )
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            txtScan.Focus()
        End If

    End Sub

    Private Sub dgvDetails_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dgvDetails.KeyPress
        ' Enter typed in the grid also sends the cursor back to the scan box.
        If e.KeyChar = vbCr Then
            txtScan.Focus()
        End If
    End Sub

    Private Sub cboMRP_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMRP.KeyDown
        Dim rowno As Integer

        ' Enter in the MRP list adds the scanned text as a line. Text found in ProductPriceList
        ' goes through DisplayScanRecord; otherwise a free-text line is added with the MRP as its
        ' rate and no product ID.
        If e.KeyData = Keys.Enter Then
            strProductID = ScanValue("SELECT ProductID FROM ProductPriceList WHERE Barcode=@Barcode OR ProductID=@ProductID", txtScan.Text.Trim, txtScan.Text.Trim)
            If strProductID = "0" Then
                rowno = dgvDetails.RowCount
                dgvDetails.RowCount = rowno + 1
                dgvDetails.Rows(rowno).Cells("SrNo").Value = rowno + 1
                dgvDetails.Rows(rowno).Cells("ProductID").Value = ""
                dgvDetails.Rows(rowno).Cells("Particulars").Value = txtScan.Text
                dgvDetails.Rows(rowno).Cells("Quantity").Value = Val(dgvDetails.Rows(rowno).Cells("Quantity").Value) + 1
                dgvDetails.Rows(rowno).Cells("gSaleRate").Value = cboMRP.Text
                dgvDetails.Rows(rowno).Cells("TaxPer").Value = 0
                dgvDetails.Rows(rowno).Cells("DiscPer").Value = 0
                dgvDetails.Rows(rowno).Cells("Discount").Value = 0
                ' Amount is quantity times the MRP less discount, with tax and discount both 0.
                dgvDetails.Rows(rowno).Cells("Amount").Value = Val(dgvDetails.Rows(rowno).Cells("Quantity").Value) * Val(dgvDetails.Rows(rowno).Cells("gSaleRate").Value) - Val(dgvDetails.Rows(rowno).Cells("Discount").Value)
                dgvDetails.Rows(rowno).Cells("InShop").Value = 0
                ' EditQty 0 marks the line as not loaded from the database.
                dgvDetails.Rows(rowno).Cells("EditQty").Value = 0
                ' Tax is Amount divided by 1 plus TaxPer/100. With TaxPer 0 the divisor is 1, so
                ' an MRP of 250 gives Amount 250 and Tax 250.
                dgvDetails.Rows(rowno).Cells("Tax").Value = Val(dgvDetails.Rows(rowno).Cells("Amount").Value) / (1 + (Val(dgvDetails.Rows(rowno).Cells("TaxPer").Value) / 100))
                txtTotal.Text = 0
                For rcdno As Integer = 0 To dgvDetails.RowCount - 1
                    txtTotal.Text = Val(txtTotal.Text) + Val(dgvDetails.Rows(rcdno).Cells("Amount").Value)
                Next
                txtScan.Text = ""
                txtScan.Focus()
                dgvDetails.FirstDisplayedScrollingRowIndex = rowno
            Else
                DisplayScanRecord()
            End If
        End If

    End Sub

    Private Sub txtTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTotal.TextChanged
        ' Keeps lblBalance at total less paid on every change of txtTotal, including each step of
        ' the summing loops.
        lblBalance.Text = Val(txtTotal.Text) - Val(lblPaid.Text)
    End Sub

    Private Sub cboName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboName.SelectedIndexChanged
        ' Lists the return numbers of the chosen supplier; the name is placed inside quotes in the
        ' SQL.
        FillCombo(cboTransaction, "Select DISTINCT PRNo From PurchaseReturn Where PRName ='" & cboName.Text & "'", "PurchaseReturn", 0)
    End Sub

    Private Sub dgvDetails_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDetails.GotFocus
        blnGrid = True
    End Sub

    Private Sub dgvDetails_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDetails.LostFocus
        blnGrid = False
    End Sub

    Private Sub dgvDetails_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvDetails.CellMouseUp
        blnGrid = True
    End Sub

    Private Sub cboMRP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMRP.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Draws the purchase-return note of the return on the form: the company, the return's number, date,
    ''' supplier and action, a line per item with its quantity, rate and amount, and the totals. Each cell wraps
    ''' within its column's width, so a long name does not run over the next column. The page is in points, in
    ''' which Mono places text whatever the PageUnit; each line starts 10 points, or its tallest cell, below the last.
    ''' </summary>
    Private Sub prnDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        g.PageUnit = GraphicsUnit.Point
        Dim ft As New Font("Arial", 7, FontStyle.Bold)
        CurrentY = 2
        ' Four header lines, each 10 points below the last, starting 2 points from the top.
        For Each strLine As String In {strCompanyName, strAddress1, "Purchase Return No.: " & cboTransaction.Text & "  Date: " & lblDate.Text, "To: " & txtName.Text & "  " & cboAction.Text}
            g.DrawString(strLine, ft, BlackBrush, 2, CurrentY)
            CurrentY = CurrentY + 10
        Next
        ' Left edges, in points, of the four columns, with the last value closing the Amount
        ' column.
        Dim x() As Integer = {2, 130, 160, 200, 260}
        Dim rows As New List(Of String())
        rows.Add({"Particulars", "Qty", "Rate", "Amount"})
        ' Every grid row is printed, including the blank last row and blanked rows. Appending ""
        ' turns an empty cell's Nothing into an empty string.
        For i As Integer = 0 To dgvDetails.RowCount - 1
            rows.Add({dgvDetails("Particulars", i).Value & "", dgvDetails("Quantity", i).Value & "", dgvDetails("PurRate", i).Value & "", dgvDetails("Amount", i).Value & ""})
        Next
        ' The totals line carries the total quantity under Qty and the grand total under Amount.
        rows.Add({"Total", lblTotalQty.Text, "", txtTotal.Text})
        For Each strRow As String() In rows
            CurrentY = CurrentY + DrawWrappedLine(g, strRow, ft, x, CurrentY, 10)
        Next
    End Sub

End Class
