' Prints barcode labels for the rows of a pack grid and keeps the price, tax and amount fields in
' step with what the user types. Both the print button and a grid edit that sets PrintBarcode to
' YES do the same steps. They read the company's barcode setting, build a column list from its
' LinkedTo values and query the label data for each grid row. For each record they join the values
' with "/~\" into the shared LData and call PrintReport once per label. PrintReport sends
' prnDocument to the company's barcode printer. The page-size handler reads the shared
' strSettingName, so that must be set before any print.
Partial Public Class frmPacking
    Inherits System.Windows.Forms.Form

    Private gotF As Boolean = False
    Dim BlackBrush As SolidBrush = New SolidBrush(Color.Black)
    Dim myPen As Pen = New Pen(Drawing.Color.Blue, 1)
    Dim BlueBrush As New SolidBrush(Color.Blue)
    Dim RedBrush As New SolidBrush(Color.Red)
    Dim blnBarcode As Boolean = False

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim Rowcounter As Integer = 0
        ' The setting name is looked up by company and kept in the shared strSettingName, which
        ' prnDocument_QueryPageSettings later reads to size the page.
        strSettingName = GetColumnData("BarcodeSetting", "CompanyName", "CompanyID=" & strCompanyID & "")
        ' Only TEXTDATA and BARCODE rows define label fields, and their SrNo order fixes the order
        ' of the values joined into LData.
        Dim da As New OleDb.OleDbDataAdapter("SELECT LinkedTo,DType,LCols FROM BarcodeSetting WHERE SettingName=? AND (DType='TEXTDATA' OR DType='BARCODE') ORDER BY SrNo", con)
        da.SelectCommand.Parameters.AddWithValue("?", strSettingName & "")
        Dim ds As New DataSet
        da.Fill(ds)
        Dim strField As String = ""
        ' ColumnCount is the last index of the field list, so every selected column is read from
        ' each data row.
        Dim ColumnCount As Integer = ds.Tables(0).Rows.Count - 1
        For J1 = 0 To ds.Tables(0).Rows.Count - 1
            strField &= "," & ds.Tables(0).Rows(J1)(0).ToString
        Next
        ' Substring(1) drops the leading comma and needs at least one setting row; the grid
        ' handler exits early when there is none.
        strField = strField.Substring(1)
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        ' The bar is stepped once per grid row below, including rows whose quantity is zero.
        mdiMain.PBLoad.Maximum = dgvDetails.RowCount
        For Rowcounter = 0 To dgvDetails.RowCount - 1
            ' Val returns 0 for empty or non-numeric text, so such rows print nothing.
            If Val(dgvDetails.Rows(Rowcounter).Cells("Quantity").Value) <> 0 Then
                ' With SerialnEAN set and UseSerialNo off, data comes from the pack detail.
                ' Otherwise it comes from StockSerialNo, with the pack number matched against
                ' PackNo and the row SrNo against JobSrNo.
                If SerialnEAN And Not UseSerialNo Then
                    strSQL = "SELECT " & strField & " FROM PackDetail,ProductPriceList WHERE PackDetail.ProductID=ProductPriceList.ProductID AND PackDetail.ProductID=? AND PackNo=? AND SrNo=?"
                    Dim da1 As New OleDb.OleDbDataAdapter(strSQL, con)
                    ' Grid column 1 gives the product and column 0 the serial number here by
                    ' position, while the grid handler reads ProductID and SrNo by name. The pack
                    ' number comes from cboPackNo through Val, so non-numeric text becomes 0.
                    da1.SelectCommand.Parameters.AddWithValue("?", dgvDetails.Item(1, Rowcounter).Value & "")
                    da1.SelectCommand.Parameters.AddWithValue("?", Val(cboPackNo.Text))
                    da1.SelectCommand.Parameters.AddWithValue("?", Val(dgvDetails.Item(0, Rowcounter).Value & ""))
                    Dim ds1 As New DataSet
                    da1.Fill(ds1)
                    Dim NoofRows As Integer = ds1.Tables(0).Rows.Count - 1
                    For DS1RowCounter As Integer = 0 To NoofRows
                        LData = ""

                        Dim ColCtr As Integer
                        For ColCtr = 0 To ColumnCount
                            ' Each value is prefixed with the separator and the first one is cut
                            ' off after the loop, so values A and B give "A/~\B".
                            LData &= "/~\" & ds1.Tables(0).Rows(DS1RowCounter)(ColCtr).ToString
                        Next
                        LData = LData.Substring(3)
                        Dim TimesToRepeat As Integer = 0
                        ' Labels per row are Quantity divided by LCols, using LCols from the first
                        ' setting row only, so it must be non-zero. A whole-number quotient
                        ' is used as is. Any other quotient gets 0.5 added and is rounded on
                        ' assignment to Integer, so 5 with LCols 2 gives 3.
                        If (Val(dgvDetails.Rows(Rowcounter).Cells("Quantity").Value) / Val(ds.Tables(0).Rows(0).Item("LCols").ToString)) Mod 1 = 0 Or (Val(dgvDetails.Rows(Rowcounter).Cells("Quantity").Value) / Val(ds.Tables(0).Rows(0).Item("LCols").ToString)) = 1 Then
                            ' For example, Quantity 6 with LCols 2 gives 3 labels.
                            TimesToRepeat = (Val(dgvDetails.Rows(Rowcounter).Cells("Quantity").Value) / Val(ds.Tables(0).Rows(0).Item("LCols").ToString))
                        Else
                            TimesToRepeat = Val(dgvDetails.Rows(Rowcounter).Cells("Quantity").Value) / Val(ds.Tables(0).Rows(0).Item("LCols").ToString) + 0.5
                        End If
                        For j0 = 1 To TimesToRepeat
                            PrintReport()
                        Next

                    Next
                    ' p goes up once per grid row with a non-zero quantity, however many records
                    ' the query returned.
                    p += 1
                Else
                    strSQL = "SELECT " & strField & " FROM StockSerialNo WHERE ProductID=? AND PackNo=? AND JobSrNo=?"

                    Dim da1 As New OleDb.OleDbDataAdapter(strSQL, con)
                    da1.SelectCommand.Parameters.AddWithValue("?", dgvDetails.Item(1, Rowcounter).Value & "")
                    da1.SelectCommand.Parameters.AddWithValue("?", Val(cboPackNo.Text))
                    da1.SelectCommand.Parameters.AddWithValue("?", Val(dgvDetails.Item(0, Rowcounter).Value & ""))
                    Dim ds1 As New DataSet
                    da1.Fill(ds1)
                    Dim NoofRows As Integer = ds1.Tables(0).Rows.Count - 1
                    ' In this branch quantity is not used: each StockSerialNo record gives exactly
                    ' one label, and LData is cleared after each print.
                    LData = ""
                    For DS1RowCounter As Integer = 0 To NoofRows
                        For ColCtr As Integer = 0 To ColumnCount
                            LData &= "/~\" & ds1.Tables(0).Rows(DS1RowCounter)(ColCtr).ToString
                        Next
                        LData = LData.Substring(3)
                        PrintReport()
                        LData = ""
                    Next
                    p += 1
                End If
            End If

            mdiMain.PBLoad.PerformStep()
        Next

        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
        ' This message shows after the loop even when PrintReport caught errors, since those are
        ' only displayed there.
        MsgBox("Printing Successful.")
    End Sub

    ''' <summary>
    ''' The print objects are created here and the page handlers are attached once, so every later
    ''' Print call raises PrintPage and QueryPageSettings on the same document.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        prnDialog = New PrintDialog()
        prnPreview = New PrintPreviewDialog()
        prnDocument = New System.Drawing.Printing.PrintDocument()
        AddHandler prnDocument.PrintPage, AddressOf prnDocument_PrintPage
        AddHandler prnDocument.QueryPageSettings, AddressOf prnDocument_QueryPageSettings
    End Sub

    Private Sub PrintReport()
        Try
            ' The printer name is looked up again for every label, and each label is sent as its
            ' own print job.
            strBarcodePrinter = GetColumnData("BarcodePrinter", "CompanyName", "CompanyID=" & strCompanyID & "")
            prnDocument.PrinterSettings.PrinterName = strBarcodePrinter
            ' StandardPrintController prints without the progress dialog that the default
            ' controller shows, which matters when many labels are printed in a row.
            Dim stdPrintController As New Printing.StandardPrintController
            prnDocument.PrintController = stdPrintController
            prnDocument.Print()
            ' The document is disposed after each job, but the same prnDocument instance is
            ' printed again on the next call.
            prnDocument.Dispose()

        Catch ex As Exception
            ' The error is shown and swallowed, so the calling loop goes on to the next label.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub prnDocument_QueryPageSettings(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs)
        ' Width and Height come back as one string joined by "~", and the split gives them in that
        ' order.
        Dim strSize As String() = GetColumnDataMulti("Width,Height", "BarcodeSetting", "SettingName='" & strSettingName & "'").Split("~")
        ' The factor 39.37 turns centimetres into the hundredths of an inch that PaperSize uses;
        ' 3.8 gives 149.606, which becomes 150 when passed as an Integer.
        Dim PSize As New Printing.PaperSize("38x38", Convert.ToDouble(Convert.ToDecimal(strSize(0))) * 39.37, Convert.ToDouble(Convert.ToDecimal(strSize(1))) * 39.37)
        e.PageSettings.PaperSize = PSize
        e.PageSettings.Landscape = False
    End Sub

    Private Sub dgvDetails_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetails.CellValueChanged
        ' The header row raises the event with index -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' Any cell change in a row already marked YES runs this again and prints that row's labels
        ' again.
        If dgvDetails.Item("PrintBarcode", e.RowIndex).Value = "YES" Then
            Dim RowCounter As Integer = e.RowIndex
            strSettingName = GetColumnData("BarcodeSetting", "CompanyName", "CompanyID=" & strCompanyID & "")
            ' LCols is not selected because this path does not divide the quantity by it.
            Dim da As New OleDb.OleDbDataAdapter("SELECT LinkedTo,DType FROM BarcodeSetting WHERE SettingName=? AND (DType='TEXTDATA' OR DType='BARCODE') ORDER BY SrNo", con)
            da.SelectCommand.Parameters.AddWithValue("?", strSettingName & "")
            Dim ds As New DataSet
            da.Fill(ds)
            Dim strField As String = ""
            Dim ColumnCount As Integer = ds.Tables(0).Rows.Count - 1
            For s As Integer = 0 To ds.Tables(0).Rows.Count - 1
                strField &= "," & ds.Tables(0).Rows(s)(0).ToString
            Next
            If strField = "" Then Exit Sub
            strField = strField.Substring(1)

            If Val(dgvDetails.Rows(RowCounter).Cells("Quantity").Value) <> 0 Then
                blnBarcode = True
                If SerialnEAN And Not UseSerialNo Then
                    strSQL = "SELECT " & strField & " FROM PackDetail,ProductPriceList WHERE PackDetail.ProductID=ProductPriceList.ProductID AND PackDetail.ProductID=? AND PackNo=? AND SrNo=?"
                    Dim da1 As New OleDb.OleDbDataAdapter(strSQL, con)
                    da1.SelectCommand.Parameters.AddWithValue("?", dgvDetails.Item("ProductID", e.RowIndex).Value & "")
                    da1.SelectCommand.Parameters.AddWithValue("?", Val(cboPackNo.Text))
                    da1.SelectCommand.Parameters.AddWithValue("?", Val(dgvDetails.Item("SrNo", e.RowIndex).Value & ""))
                    Dim ds1 As New DataSet
                    da1.Fill(ds1)
                    Dim NoofRows As Integer = ds1.Tables(0).Rows.Count - 1
                    For DS1RowCounter As Integer = 0 To NoofRows
                        LData = ""
                        Dim ColCtr As Integer
                        For ColCtr = 0 To ColumnCount
                            LData &= "/~\" & ds1.Tables(0).Rows(DS1RowCounter)(ColCtr).ToString
                        Next
                        LData = LData.Substring(3)
                        Dim TimesToRepeat As Integer
                        ' Here one label is printed per unit of quantity for each record. Quantity
                        ' 5 gives 5 labels, whereas the print button with LCols 2 gives 3.
                        TimesToRepeat = Val(dgvDetails.Rows(RowCounter).Cells("Quantity").Value)
                        For PrintLoop As Integer = 1 To TimesToRepeat
                            PrintReport()
                        Next

                    Next
                    p += 1
                Else
                    ' As in the print button, each StockSerialNo record gives one label regardless
                    ' of quantity.
                    strSQL = "SELECT " & strField & " FROM StockSerialNo WHERE ProductID=? AND PackNo=? AND JobSrNo=?"

                    Dim da1 As New OleDb.OleDbDataAdapter(strSQL, con)
                    da1.SelectCommand.Parameters.AddWithValue("?", dgvDetails.Item("ProductID", e.RowIndex).Value & "")
                    da1.SelectCommand.Parameters.AddWithValue("?", Val(cboPackNo.Text))
                    da1.SelectCommand.Parameters.AddWithValue("?", Val(dgvDetails.Item("SrNo", e.RowIndex).Value & ""))
                    Dim ds1 As New DataSet
                    da1.Fill(ds1)
                    Dim NoofRows As Integer = ds1.Tables(0).Rows.Count - 1
                    LData = ""
                    For DS1RowCounter As Integer = 0 To NoofRows
                        For ColCtr As Integer = 0 To ColumnCount
                            LData &= "/~\" & ds1.Tables(0).Rows(DS1RowCounter)(ColCtr).ToString
                        Next
                        LData = LData.Substring(3)
                        PrintReport()
                        LData = ""
                    Next
                    p += 1
                End If
            End If
        End If


    End Sub

    Private Sub txtMRPPer_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMRPPer.KeyUp
        ' MRP is the price raised by the percentage and rounded to a whole number with banker's
        ' rounding. For example, price 100 at 12.5 gives 112.5, which rounds to 112.
        txtMRP.Text = Math.Round(Val(txtPrice.Text) * (1 + (Val(txtMRPPer.Text) / 100)))

    End Sub

    Private Sub cboTaxPer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTaxPer.SelectedIndexChanged, cboSGST.SelectedIndexChanged
        ' Both combos share this handler, so changing either recomputes both taxes from price
        ' times quantity times the rate that GetTaxRate returns. A combo left empty keeps its tax
        ' box unchanged.
        If cboTaxPer.Text <> "" Then txtTax.Text = Val(txtPrice.Text) * Val(txtQuantity.Text) * (Convert.ToDouble(GetTaxRate(cboTaxPer.Text)))
        If cboSGST.Text <> "" Then txtSGST.Text = Val(txtPrice.Text) * Val(txtQuantity.Text) * (Convert.ToDouble(GetTaxRate(cboSGST.Text)))
        ' The amount is the base value plus both tax boxes, using whatever they hold at that
        ' moment.
        lblAmount.Text = Val(txtQuantity.Text) * Val(txtPrice.Text) + Val(txtTax.Text) + Val(txtSGST.Text)
    End Sub
End Class
