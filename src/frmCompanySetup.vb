Imports System.Data.OleDb
Public Class frmCompanySetup
    ''' <summary>
    ''' Closes the form, then hides the main window's info panel, shows its DB panel and sets the
    ''' company setup label back to black.
    ''' </summary>
    Private Sub btclose_Click(sender As System.Object, e As System.EventArgs) Handles btclose.Click
        Me.Close()
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblCompanySetup.ForeColor = Color.Black
    End Sub

    Private Sub frmCompanySetup_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Builds one grid row per CompanySetup column before the loop below reads those rows, so
        ' the grid must be filled first.
        setGrid()
        ' Starts at row 1 because row 0 is the blank row setGrid adds before the column rows. It
        ' stops one short of the last row, so that row is neither locked nor filled.
        For i = 1 To dgvSetup.Rows.Count - 2
            ' gDataType holds the column's .NET type, so its Name is read late-bound. An Int32
            ' column is edited as Yes/No in gSelect, and its Details cell is locked; any other
            ' type is typed into Details.
            If dgvSetup.Rows(i).Cells("gDataType").Value.name.ToString = "Int32" Then
                dgvSetup.Rows(i).Cells("gDetails").ReadOnly = True
            Else
                dgvSetup.Rows(i).Cells("gDetails").ReadOnly = False
            End If
            Dim sTemp As String
            ' Reads this setting's current value from the CompanyID=1 record, using the short name
            ' (the real column name) as the field to fetch.
            sTemp = GetColumnData(dgvSetup.Rows(i).Cells("gShortName").Value, "CompanySetup", "CompanyID=1")
            ' "0" and "1" become No and Yes for rows whose Details is locked. Any other value,
            ' including an empty one, goes into Details as text.
            If sTemp = "0" AndAlso dgvSetup.Rows(i).Cells("gDetails").ReadOnly Then
                dgvSetup.Rows(i).Cells("gSelect").Value = "No"
            ElseIf sTemp = "1" AndAlso dgvSetup.Rows(i).Cells("gDetails").ReadOnly Then
                dgvSetup.Rows(i).Cells("gSelect").Value = "Yes"
            Else
                dgvSetup.Rows(i).Cells("gDetails").Value = sTemp
            End If
        Next
    End Sub
    Private Sub setGrid()
        ' Loads the whole CompanySetup table just to learn its column names and types; the values
        ' themselves are fetched later, one at a time, in the Load handler.
        Dim aData As New OleDbDataAdapter("SELECT * FROM CompanySetup", con)
        Dim dsData As New DataSet
        aData.Fill(dsData)
        ' With an empty table the grid is left as it was, not cleared, so Load still walks
        ' whatever rows it already has.
        If dsData.Tables(0).Rows.Count = 0 Then Exit Sub
        ' After the clear, the single added row becomes row 0 and stays blank. That lets each
        ' later row index equal its column index: column 3 lands in row 3.
        dgvSetup.Rows.Clear()
        dgvSetup.Rows.Add()
        ' Starts at column 1, so the table's first column never gets a row and can't be edited or
        ' saved here.
        For col = 1 To dsData.Tables(0).Columns.Count - 1
            ' Grows the grid by exactly one row per pass, so the row at index col exists before
            ' its cells are written.
            dgvSetup.RowCount = dgvSetup.Rows.Count + 1
            dgvSetup.Rows(col).Cells("gShortName").Value = dsData.Tables(0).Columns(col).ColumnName
            dgvSetup.Rows(col).Cells("gSrNo").Value = col
            ' Stores the Type object itself, not its name; the Load handler relies on this when it
            ' reads .name.
            dgvSetup.Rows(col).Cells("gDataType").Value = dsData.Tables(0).Columns(col).DataType
            ' Matches the column name against known settings to fill in a help text. A column
            ' whose name matches none of these keeps an empty Description, but it is still shown
            ' and saved.
            If dgvSetup.Rows(col).Cells("gShortName").Value = "SerialNO" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Do you want to use unique barcode or companies barcode. If you want to use unique barcode then select Yes."
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "SaleAmtOnDB" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Do you like to see Todays total sale amount on dashboard?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "PMRP" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Do you want MRP column in Purchase Window(We have differentiated MRP and shop sale )?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "PShopSalePer" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Do you want to keep Shop Sale Percent for data entry in purchase?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "PShade" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Are you going to categorized your product with shade/color?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "PrintViaLaser" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Are you going to print sale bill via Laser or Inkjet printer?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "SerialnEAN" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Do you like to use unique number facility with companies barcode?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "IMEI" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Are you going to keep records of products with serial number e.g. IMEI?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "CM" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "keep this always Yes"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "TaxExclusive" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Would taxation becomes exclusive in sale?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "FixSizeBill" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Are you going to use Fix size bill?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "SalesPrintItem" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Set what you want to print in particular column of sale bill?(If you want to use default then select No)"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "DuplicateTriplicate" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Are you going to give sale bill with duplicate and triplicate?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "Challan" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Are your going to print challan from sale?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "ChallanFile" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Set location of challan file format"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "OriginalReportTitle" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Set title of original sale bill"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "DupReportTitle" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Set title of duplicate sale bill"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "TripReportTitle" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Set title of triplicate sale bill"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "ShowSaleBillBeforePrint" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Do you like to see sale bill before print?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "DifferSerial" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Do you want to use any alphabet before unique barcode, printed from this software?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "DiscountSalesReturn" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Do you want to minus discount amount in sales return, e.g. if you have sold item for 100 Rs. and had given discount of 5 Rs. then while doing sales return 95 must be displayed?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "InvoiceLongFormat" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "InvoiceLongFormat"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "AutoOB" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Do you want to set opening balance as per previous day calculations?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "AutoOB" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Do you want to set opening balance as per previous day calculations?"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "Brandwise" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Do you want to take branwise stock after software close? if yes then enter brand name(must be same as entered in software) with comma sepetate."
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "SaleParticular" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Item description to be visible in sale window. for default type like following e.g. Category+' '+Brand+' '+Description+' '+sSize"
            ElseIf dgvSetup.Rows(col).Cells("gShortName").Value = "Batchwise" Then
                dgvSetup.Rows(col).Cells("gDescription").Value = "Do you sell your product batchwise?"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes every listed setting back to the CompanyID=1 record, one UpdateDetails call per row.
    ''' It uses the same row range as Load, so the blank row 0 and the last row are skipped.
    ''' </summary>
    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        For i = 1 To dgvSetup.Rows.Count - 2
            ' Only rows that setGrid numbered are saved.
            If dgvSetup.Rows(i).Cells("gSrNo").Value.ToString <> "" Then
                ' The ReadOnly flag set in Load decides how a row is saved. Editable rows send
                ' their Details text as typed, even when it is empty.
                If dgvSetup.Rows(i).Cells("gDetails").ReadOnly = False Then
                    ' The column name goes to UpdateDetails with a "w" added in front of it.
                    UpdateDetails("CompanySetup", "w" & dgvSetup.Rows(i).Cells("gShortName").Value, dgvSetup.Rows(i).Cells("gDetails").Value, "CompanyID=1")
                ElseIf dgvSetup.Rows(i).Cells("gSelect").Value = "No" Then
                    ' Locked (Int32) rows are saved from gSelect: No is written as 0 and Yes as 1,
                    ' the reverse of how Load maps them.
                    UpdateDetails("CompanySetup", "w" & dgvSetup.Rows(i).Cells("gShortName").Value, 0, "CompanyID=1")
                ElseIf dgvSetup.Rows(i).Cells("gSelect").Value = "Yes" Then
                    UpdateDetails("CompanySetup", "w" & dgvSetup.Rows(i).Cells("gShortName").Value, 1, "CompanyID=1")
                End If
            End If
        Next
        ' Shown after the loop ends, without checking the result of any UpdateDetails call.
        MessageBox.Show("Record Saved.")
    End Sub
End Class
