' Prints a sale invoice's item table and totals, and runs the sale form's new-invoice toggle,
' save-and-print start, footer totals with loyalty points, invoice deletion with stock reversal,
' and customer lookup. SetInvoiceData draws the column headers and the dgvDetails rows from
' PrintRow onward, asking for another page when a row would pass bottomMargin, and calls
' SetInvoiceTotal only once every row has printed. The two printing methods share the form fields
' CurrentY and AmountPosition, so SetInvoiceTotal depends on the values SetInvoiceData leaves
' there. TotalQty rebuilds the footer labels from every grid row and calls GetPoints for each row
' when the sale type is POINT. Deletion first reverses the invoice shown in lblPrevApproval, then
' removes the current invoice's records and returns each grid row's quantity to stock or approval.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class frmSale
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Prints one page of the item table; PrintRow holds the first grid row not yet printed, so
    ''' repeated PrintPage calls resume where the previous page stopped.
    ''' </summary>
    Private Sub SetInvoiceData(ByVal g As Graphics, ByVal e As PrintPageEventArgs)
        Dim temp As String = ""
        Dim indx As Integer = 0
        Dim ColumnSpacing As Integer = 20
        Dim remLines As Decimal = 0.0
        Dim FirstTime As Boolean = False

        ' GetHeight(g) gives the line spacing in the units of this Graphics, so row spacing
        ' follows the target device.
        InvoiceFontHeight = InvoiceFont.GetHeight(g)
        GovFontHeight = GovFont.GetHeight(g)
        'code Start Here
        Dim a As Integer
        Dim b As Integer
        ' a is the left x of the serial column; each later column starts after the previous
        ' header's measured width plus a gap.
        a = 2
        CurrentY = CurrentY + InvoiceFontHeight
        g.DrawString("SrNo", InvoiceFont, BlueBrush, a, CurrentY)

        b = (a) + g.MeasureString("SrNo", InvoiceFont).Width() + 4

        g.DrawString("Particulars", InvoiceFont, BlueBrush, b, CurrentY)
        Dim c As Integer
        ' The extra 80 widens the Particulars column so item names fit before the MRP column.
        c = b + g.MeasureString("Particulars", InvoiceFont).Width() + 80

        g.DrawString("MRP", InvoiceFont, BlueBrush, c, CurrentY)
        Dim d As Integer

        ' The Qty column's x is MRP's x plus the width of the text "Rate" plus 4.
        d = c + g.MeasureString("Rate", InvoiceFont).Width() + 4

        g.DrawString("Qty", InvoiceFont, BlueBrush, d, CurrentY)
        ' AmountPosition stays in a field because SetInvoiceTotal right-aligns its labels against
        ' it.
        AmountPosition = d + g.MeasureString("Qty", InvoiceFont).Width() + 4

        g.DrawString("Amount", InvoiceFont, BlueBrush, AmountPosition, CurrentY)
        CurrentY = CurrentY + InvoiceFontHeight + 8
        g.DrawLine(myPen, leftMargin, CurrentY - 2, rightMargin, CurrentY - 2)


        ' The loop stops at RowCount - 2, so the grid's last row is never printed. The "indx >
        ' PrintRow" test in the page check lets each page take at least one row, so a page can't
        ' end before printing anything.
        For indx = PrintRow To dgvDetails.RowCount - 2
            ' A row that would pass the page's bottom starts the next page, which PrintPage heads again.
            If CurrentY + InvoiceFontHeight > bottomMargin And indx > PrintRow Then PrintRow = indx : e.HasMorePages = True : Exit Sub
            ' Serial numbers are 1-based: grid row 0 prints as 1.
            temp = indx + 1
            g.DrawString(temp, InvoiceFont, BlackBrush, a, CurrentY)
            temp = dgvDetails.Rows(indx).Cells("Particulars").Value
            ' Names shorter than 25 characters take one line. Longer ones are split after
            ' character 25 onto a second line, and CurrentY moves down an extra line. A
            ' 30-character name prints 25 characters, then 5 below.
            If temp.Length < 25 Then
                g.DrawString(temp, InvoiceFont, BlackBrush, b, CurrentY)
            Else
                g.DrawString(Mid(temp, 1, 25), InvoiceFont, BlackBrush, b, CurrentY)
                g.DrawString(Mid(temp, 26), InvoiceFont, BlackBrush, b, CurrentY + g.MeasureString("Particulars", InvoiceFont).Height())
                CurrentY = CurrentY + InvoiceFontHeight
            End If

            temp = dgvDetails.Rows(indx).Cells("ShopSale").Value
            g.DrawString(temp, InvoiceFont, BlackBrush, c, CurrentY)

            temp = dgvDetails.Rows(indx).Cells("Quantity").Value
            g.DrawString(temp, InvoiceFont, BlackBrush, d, CurrentY)

            temp = dgvDetails.Rows(indx).Cells("Amount").Value
            Dim c1 As Integer
            ' Amounts are right-aligned to the right edge of the "Amount" header. If the header is
            ' at 200 and is 40 wide, the edge is 240, and a value 30 wide is drawn at 210.
            c1 = (AmountPosition) + g.MeasureString("Amount", InvoiceFont).Width()
            c1 = c1 - g.MeasureString(temp, InvoiceFont).Width()
            g.DrawString(temp, InvoiceFont, BlackBrush, c1, CurrentY)

            CurrentY = CurrentY + InvoiceFontHeight
        Next

        ' This is reached only after every row fits. Resetting PrintRow makes the next print job
        ' start from the first row.
        PrintRow = 0
        ' Totals are drawn only on the last page, below the final row.
        SetInvoiceTotal(g)
    End Sub
    ''' <summary>
    ''' Draws the totals block and footer, continuing from the CurrentY and AmountPosition that
    ''' SetInvoiceData left.
    ''' </summary>
    Private Sub SetInvoiceTotal(ByVal g As Graphics)
        TotalFontHeight = TotalFont.GetHeight(g)
        CurrentY = CurrentY + 48 'space
        g.DrawLine(myPen, leftMargin, CurrentY, rightMargin, CurrentY)

        Dim AmountPosition2 As Integer
        ' Values end at AmountPosition2. Labels end at AmountPosition, which keeps each label to
        ' the left of its value.
        AmountPosition2 = AmountPosition + g.MeasureString("Amount", TotalFont).Width()

        Dim TotalsY As Integer
        ' The label's x is AmountPosition minus its width, so the label ends exactly where the
        ' Amount column starts.
        TotalsY = AmountPosition - g.MeasureString("Total", TotalFont).Width
        CurrentY = CurrentY + 8 'LineSpacing
        g.DrawString("Total", TotalFont, RedBrush, TotalsY, CurrentY)
        'Values 
        Dim TotalString As String
        ' Val reads the leading number of the label text, and text without a number gives 0. For
        ' example, "1234.5" prints as "1234.50".
        TotalString = String.Format("{0:0.00}", Val(lblGrandtotal.Text))

        Dim a As Integer
        a = AmountPosition2 - g.MeasureString(TotalString, TotalFont).Width()
        g.DrawString(TotalString, TotalFont, BlackBrush, a, CurrentY)

        Dim vatsY As Integer
        vatsY = AmountPosition - g.MeasureString("Paid", TotalFont).Width
        CurrentY = CurrentY + TotalFontHeight 'LineSpacing

        g.DrawString("Paid", TotalFont, RedBrush, vatsY, CurrentY)
        'Values 
        Dim vatstring As String

        vatstring = String.Format("{0:0.00}", Val(txtPaid.Text))

        Dim b As Integer
        b = AmountPosition2 - g.MeasureString(vatstring, TotalFont).Width()
        g.DrawString(vatstring, TotalFont, BlackBrush, b, CurrentY)

        ' Returns price
        Dim ReturnsY As Integer
        ReturnsY = AmountPosition - g.MeasureString("Return", TotalFont).Width
        CurrentY = CurrentY + TotalFontHeight 'LineSpacing
        ' CurrentX = 2 matches the serial column's left edge and is used by all the footer lines
        ' below.
        CurrentX = 2
        g.DrawString("Return", TotalFont, RedBrush, ReturnsY, CurrentY)
        'Values 
        Dim Returnsstring As String

        Returnsstring = String.Format("{0:0.00}", Val(txtReturn.Text))
        Dim C1 As Integer
        C1 = AmountPosition2 - g.MeasureString(Returnsstring, TotalFont).Width()
        g.DrawString(Returnsstring, TotalFont, BlackBrush, C1, CurrentY)


        CurrentY = CurrentY + TotalFontHeight
        g.DrawLine(myPen, leftMargin, CurrentY, rightMargin, CurrentY)

        ' The saving is rounded to two decimals here, independent of TotalQty's rounding.
        g.DrawString("Amount Saved On M.R.P.: " & Math.Round(Val(lblAS.Text), 2), TotalFont, BlackBrush, CurrentX, CurrentY)
        CurrentY = CurrentY + TotalFontHeight
        g.DrawString("Good once sold will not be taken back.", GovFont, BlackBrush, CurrentX, CurrentY)
        CurrentY = CurrentY + TotalFontHeight
        g.DrawString("No Exchange.", GovFont, BlackBrush, CurrentX, CurrentY)
        CurrentY = CurrentY + TotalFontHeight
        g.DrawString("Original bill compulsory while Exchange.", GovFont, BlackBrush, CurrentX, CurrentY)
        CurrentY = CurrentY + TotalFontHeight
        g.DrawString("Do not remove barcode.", GovFont, BlackBrush, CurrentX, CurrentY)

        CurrentY = CurrentY + TotalFontHeight

        Dim ThankY As Integer
        ' The centre is found by halving the gap between rightMargin and the measured text width.
        ' For example, rightMargin 300 and width 140 give x = 80.
        ThankY = g.MeasureString("Thank you..Visit Again..", TotalFont).Width()
        Dim z As Integer
        z = ((rightMargin) - (ThankY)) / 2
        g.DrawString("Thank you..Visit Again..", InvoiceFont, BlackBrush, z, CurrentY)
    End Sub
    
    ''' <summary>
    ''' Acts only while a new invoice is open, meaning Add has changed cmdAdd's caption to
    ''' "&amp;Cancel". It then opens the payment panel with cash preselected for the full grand
    ''' total.
    ''' </summary>
    Private Sub btnSavePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePrint.Click
        If cmdAdd.Text = "&Add" Then
            Exit Sub
        End If
        CurrentInvoice = cboTransaction.Text
        ' The customer is saved only when a name was entered.
        If txtName.Text.Trim <> "" Then SaveCustomer()
        pnlPayType.Visible = True
        blnOnlySave = False
        cbCard.Checked = False : cbCash.Checked = True : cbCash.Focus() : txtPayCash.Text = lblGrandtotal.Text
    End Sub
    ''' <summary>
    ''' Toggles on cmdAdd's caption. The first click opens a blank new invoice, and the next click
    ''' cancels it and reloads the form.
    ''' </summary>
    Private Sub Add()
        If cmdAdd.Text <> "&Cancel" Then
            ' The next invoice number for the current company comes from GetID and is zero-padded
            ' to six digits, so 42 becomes "000042".
            cboTransaction.Text = Format(GetID("SalesInformation", "InvoiceNo", "CompanyID=" & strCompanyID & ""), "000000")
            blnEdit = False
            cmdAdd.Text = "&Cancel"
            cmdSave.Enabled = True
            cmdEdit.Enabled = False
            cmdDelete.Enabled = False
            cmdExit.Enabled = False
            cmdPrint.Enabled = False
            btnSavePrint.Enabled = True
            chkReturn.Checked = False
            ClearFields()

            dtpDate.Value = FormatDateTime(Today.Date, DateFormat.ShortDate)
            lblTime.Text = FormatDateTime(TimeOfDay.ToString, DateFormat.ShortTime)
            txtScan.Focus()

            dgvDetails.Rows.Clear()
            lblTotalQty.Text = 0
            ' Price, quantity and discount cells are made editable for entering the new sale.
            dgvDetails.Columns("Quantity").ReadOnly = False
            dgvDetails.Columns("ShopSale").ReadOnly = False
            dgvDetails.Columns("DiscPer").ReadOnly = False
            dgvDetails.Columns("Discount").ReadOnly = False
            lblFixAmount.Visible = False : lblFixAmtBal.Visible = False : lblFixAmtUsed.Visible = False
            rbApproval.Enabled = True : rbSale.Checked = True : cboStatus.SelectedIndex = 0
            ' Only panels placed directly on the form are re-enabled; Me.Controls does not include
            ' panels nested inside other containers.
            For Each CTRL As Control In Me.Controls
                If TypeOf CTRL Is Panel Then CTRL.Enabled = True
            Next
            pnlDuplicateTriplicate.Visible = False
            chkInvoiceNo.Checked = True
            checkInvoice()
        Else
            ' Cancel path: restores the browse-mode buttons and reloads the form's data.
            cmdAdd.Text = "&Add"
            cmdSave.Enabled = False : cmdEdit.Enabled = True : cmdDelete.Enabled = True : cmdExit.Enabled = True : btnSavePrint.Enabled = False
            LoadForm()
        End If
    End Sub
    ''' <summary>
    ''' Recomputes every footer total from the grid. Each label is reset to 0 first, so repeated
    ''' calls don't accumulate.
    ''' </summary>
    Private Sub TotalQty()
        lblTotalQty.Text = 0
        lblAS.Text = 0 : lblPointsGain.Text = 0 : lblTotalTax.Text = 0 : lblTotalSGST.Text = 0
        Dim iCtr As Integer
        For iCtr = 0 To dgvDetails.RowCount - 1
            lblTotalQty.Text = Val(lblTotalQty.Text) + Val(dgvDetails.Rows(iCtr).Cells("Quantity").Value)
            ' The saving for each row is (MRP − ShopSale) × Quantity + Discount. For example, MRP
            ' 100, ShopSale 90, Qty 2 and Discount 5 give 25.
            lblAS.Text = Val(lblAS.Text) + (Val(dgvDetails.Rows(iCtr).Cells("MRP").Value) - Val(dgvDetails.Rows(iCtr).Cells("ShopSale").Value)) * (Val(dgvDetails.Rows(iCtr).Cells("Quantity").Value)) + Val(dgvDetails.Rows(iCtr).Cells("Discount").Value)

            ' Points are added only when the type is "POINT", in any letter case.
            If UCase(cboType.Text) = "POINT" Then lblPointsGain.Text = Val(lblPointsGain.Text) + GetPoints(dgvDetails.Rows(iCtr).Cells("ProductID").Value, dgvDetails.Rows(iCtr).Cells("Amount").Value, Val(dgvDetails.Rows(iCtr).Cells("Quantity").Value))
            lblTotalTax.Text = Val(lblTotalTax.Text) + Val(dgvDetails.Rows(iCtr).Cells("Tax").Value)
            lblTotalSGST.Text = Val(lblTotalSGST.Text) + Val(dgvDetails.Rows(iCtr).Cells("gSGST").Value)
        Next

        lblAS.Text = Math.Round(Val(lblAS.Text), 2)
    End Sub
    ''' <summary>
    ''' Returns the loyalty points for one product line from the POINT coupon rules.
    ''' </summary>
    Private Function GetPoints(ByVal ProductID As String, ByVal Amount As String, ByVal Qty As Decimal) As Integer
        Dim TotPoints As Integer = 0
        ' A blank product, zero amount or zero quantity earns no points and skips the database.
        If ProductID = "" Or Amount = 0 Or Qty = 0 Then Return TotPoints
        ' Only POINT rules named 'ALL' that have at least one of the four product filters set to
        ' something other than 'ALL' are read.
        Dim cmdC3 As New OleDbCommand("SELECT MainCategory,Category,Brand,[Description],[Multi],[Multipoint],[ProdPoint] FROM Coupon WHERE [Name]='ALL' AND Ctype='POINT' AND (MainCategory <> 'ALL' OR Category <> 'ALL' OR Brand <> 'ALL' OR [Description]<> 'ALL')", con)
        Dim drC3 As OleDbDataReader = cmdC3.ExecuteReader
        Dim strPC3 As String = ""
        If drC3.HasRows Then
            Do While drC3.Read
                strPC3 = ""
                ' Only the first field other than 'ALL' becomes the filter, checked in the order
                ' MainCategory, Category, Brand, Description; any later fields are ignored.
                If drC3(0).ToString <> "ALL" Then : strPC3 = strPC3 + ",AND [MainCategory]='" & drC3(0).ToString.Replace("'", "''") & "'"
                ElseIf drC3(1).ToString <> "ALL" Then : strPC3 = strPC3 + ",AND [Category]='" & drC3(1).ToString.Replace("'", "''") & "'"
                ElseIf drC3(2).ToString <> "ALL" Then : strPC3 = strPC3 + ",AND [Brand]='" & drC3(2).ToString.Replace("'", "''") & "'"
                ElseIf drC3(3).ToString <> "ALL" Then : strPC3 = strPC3 + ",AND [Description]='" & drC3(3).ToString.Replace("'", "''") & "'"
                End If
                ' Substring(5) removes the leading ",AND " (five characters), leaving a condition
                ' such as "[Brand]='x'". The Coupon query only returns rows where one branch above
                ' adds text.
                strPC3 = strPC3.Substring(5)
                If Trim(strPC3) <> "" Then strPC3 += " AND ProductID='" & ProductID.Replace("'", "''") & "'"
                Dim cmdPC3 As New OleDbCommand("SELECT Count(*) FROM ProductMaster WHERE " & strPC3, con)
                Dim drPC3 As OleDbDataReader = cmdPC3.ExecuteReader
                If drPC3.HasRows Then
                    Do While drPC3.Read
                        ' The first rule whose filter matches this product adds Qty × ProdPoint,
                        ' and GoTo ext ends the rule loop. For example, Qty 3 and ProdPoint 5 give
                        ' 15.
                        If drPC3(0).ToString > 0 Then
                            TotPoints = TotPoints + (Qty * Val(drC3(6).ToString))
                            drPC3.Close()
                            GoTo ext
                        End If
                    Loop
                End If
                drPC3.Close()
                ' Without a product match, points come from the amount: Round(Amount / Multi) ×
                ' Multipoint, with Multi 0 giving 0. For example, Amount 250 and Multi 100 give
                ' Round(2.5) = 2, because Math.Round rounds halves to even; with Multipoint 3 that
                ' is 6.
                Dim MltP As Integer = If(Val(drC3(4).ToString) = 0, 0, Math.Round(Val(Amount) / Val(drC3(4).ToString)))
                TotPoints = TotPoints + (MltP * Val(drC3(5).ToString))
            Loop
        End If
' Both the normal end of the loop and the early jump close the rule reader here.
ext:    drC3.Close()
        Return TotPoints
    End Function
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim strCaption As String = "Confirm"
        Dim strMessage As String = "really delete Sale?"
        Dim intButtons As MessageBoxButtons = MessageBoxButtons.OKCancel

        Dim iCtr As Integer
        If MessageBox.Show(strMessage, strCaption, intButtons) = Windows.Forms.DialogResult.OK Then
            ' The invoice shown in lblPrevApproval is reopened as an approval. Its iApproval
            ' becomes 1, and its lines' quantities are added back to ProductMaster.Approval below.
            UpdateDetails("SalesInformation", "iApproval", 1, "InvoiceNo='" + lblPrevApproval.Text.Replace("'", "''") + "'")
            Dim da1 As OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM SalesDetail WHERE InvoiceNo='" & lblPrevApproval.Text.Replace("'", "''") & "'", con)
            Dim ds1 As DataSet = New DataSet
            da1.Fill(ds1)

            ' The progress bar's maximum is the number of detail lines, and it advances one step
            ' per line.
            mdiMain.PBLoad.Visible = True : mdiMain.PBLoad.Value = 0 : mdiMain.PBLoad.Maximum = ds1.Tables(0).Rows.Count
            Dim cmd1 As OleDbCommand = New OleDbCommand

            For iCtr = 0 To ds1.Tables(0).Rows.Count - 1
                cmd1.CommandText = "UPDATE ProductMaster SET Approval= Approval + @Approval WHERE ProductID=@ProductID"
                cmd1.Parameters.Clear()
                cmd1.Parameters.Add("@Approval", OleDb.OleDbType.Currency).Value = Val(ds1.Tables(0).Rows(iCtr).Item("Quantity").ToString)
                cmd1.Parameters.AddWithValue("@ProductID", ds1.Tables(0).Rows(iCtr).Item("ProductID").ToString)
                cmd1.Connection = con
                cmd1.ExecuteNonQuery()
                cmd1.Dispose()
                ' UpdateDetails takes a comma list of columns and a "~"-joined list of values.
                ' Serialised items get iFlag 2 and wInvoiceNo set to the reopened invoice.
                If ds1.Tables(0).Rows(iCtr).Item("SerialNo").ToString <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 2 & "~" & lblPrevApproval.Text, "ProductID='" & ds1.Tables(0).Rows(iCtr).Item("ProductID").ToString.Replace("'", "''") & "' AND SerialNo='" & ds1.Tables(0).Rows(iCtr).Item("SerialNo").ToString.Replace("'", "''") & "'")
                mdiMain.PBLoad.PerformStep()
            Next
            mdiMain.PBLoad.Value = 0 : mdiMain.PBLoad.Visible = False
            ' The sale header, its lines, its points entry and its SALE expense entry are removed by
            ' invoice number before the grid rows are walked. The grid still holds the deleted
            ' invoice's lines at this point.
            DeleteDetails("SalesInformation", "InvoiceNo='" & cboTransaction.Text.Replace("'", "''") & "'")
            DeleteDetails("Expenses", "Account='SALE' AND Details='" & cboTransaction.Text.Replace("'", "''") & "'")
            Dim cmdDel As New OleDbCommand("DELETE FROM SalesDetail WHERE InvoiceNo=@InvoiceNo", con)
            cmdDel.Parameters.AddWithValue("@InvoiceNo", cboTransaction.Text)
            cmdDel.ExecuteNonQuery()
            ' The same command and @InvoiceNo value are reused, so ContactBookDetail rows whose
            ' RefNo is this invoice are removed.
            cmdDel.CommandText = "DELETE FROM ContactBookDetail WHERE RefNo=@InvoiceNo"
            cmdDel.ExecuteNonQuery()
            Dim lngProdID As String
            ' Grid rows whose SrNo is blank or zero are skipped.
            For iCtr = 0 To dgvDetails.RowCount - 1
                If Val(dgvDetails.Rows(iCtr).Cells("SrNo").Value) <> 0 Then
                    Dim SerNo As String
                    lngProdID = ""
                    ' A 10-character code splits into a 6-character product ID and a 4-character
                    ' serial, so "1234560007" becomes "123456" and "0007". Other codes keep their
                    ' first six characters with no serial, and codes shorter than six give an
                    ' empty product ID.
                    If dgvDetails.Rows(iCtr).Cells("ProductID").Value.ToString.Length = 10 Then
                        lngProdID = dgvDetails.Rows(iCtr).Cells("ProductID").Value.ToString.Substring(0, 6)
                        SerNo = dgvDetails.Rows(iCtr).Cells("ProductID").Value.ToString.Substring(6, 4)
                    Else
                        If dgvDetails.Rows(iCtr).Cells("ProductID").Value.ToString.Length >= 6 Then lngProdID = dgvDetails.Rows(iCtr).Cells("ProductID").Value.ToString.Substring(0, 6)
                        SerNo = ""
                    End If
                    ' Sale mode returns the quantity to stock, and approval mode subtracts it from
                    ' Approval. In both modes the serial's iFlag is reset to 0 with an empty
                    ' wInvoiceNo, limited to this invoice.
                    If rbSale.Checked = True Then
                        Dim cmd2 As OleDbCommand = New OleDbCommand
                        cmd2.CommandText = "UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID"
                        cmd2.Parameters.Clear()
                        cmd2.Parameters.Add("@Quantity", OleDb.OleDbType.Currency).Value = Val(dgvDetails.Rows(iCtr).Cells("Quantity").Value)
                        cmd2.Parameters.AddWithValue("@ProductID", lngProdID & "")
                        cmd2.Connection = con
                        cmd2.ExecuteNonQuery()
                        If SerNo <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 0 & "~" & "", "ProductID='" & (lngProdID & "").Replace("'", "''") & "' AND SerialNo='" & SerNo.Replace("'", "''") & "' AND InvoiceNo ='" & cboTransaction.Text.Replace("'", "''") & "'")
                    Else
                        Dim cmd2 As OleDbCommand = New OleDbCommand
                        cmd2.CommandText = "UPDATE ProductMaster SET Approval= Approval - @Approval WHERE ProductID=@ProductID"
                        cmd2.Parameters.Clear()
                        cmd2.Parameters.Add("@Approval", OleDb.OleDbType.Currency).Value = Val(dgvDetails.Rows(iCtr).Cells("Quantity").Value)
                        cmd2.Parameters.AddWithValue("@ProductID", lngProdID & "")
                        cmd2.Connection = con
                        cmd2.ExecuteNonQuery()
                        If SerNo <> "" Then UpdateDetails("StockSerialNo", "iFlag,wInvoiceNo", 0 & "~" & "", "ProductID='" & (lngProdID & "").Replace("'", "''") & "' AND SerialNo='" & SerNo.Replace("'", "''") & "' AND InvoiceNo ='" & cboTransaction.Text.Replace("'", "''") & "'")

                    End If
                End If
            Next iCtr
            cmd.Dispose()

            ' Logs the deletion against the invoice number, then reloads the form.
            SaveEntries(cboTransaction.Text, "Invoice Deleted", "SalesInformation")
            MsgBox("Transaction Deleted.")
            LoadForm()
        End If
    End Sub
    ''' <summary>
    ''' Fills the address from earlier sales under the same name; if several exist, the last one
    ''' read wins.
    ''' </summary>
    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.LostFocus
        Dim cmd As New OleDbCommand("SELECT [Address] FROM SalesInformation WHERE Name=?", con)
        cmd.Parameters.AddWithValue("@Name", txtName.Text)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        If dr.HasRows Then
            Do While dr.Read
                txtAddress.Text = dr("Address").ToString
            Loop
            dr.Close()
            cmd.Dispose()
        Else
            dr.Close()
            ' With no earlier sale, the phone list is filled from ContactBook entries for that
            ' client name.
            FillCombo(cboPhone, "SELECT DISTINCT PhoneNo FROM ContactBook WHERE ClientName='" & txtName.Text.Trim.Replace("'", "''") & "'", "ContactBook", 0)
        End If
        ' Previous transactions and coupons are looked up only for a non-blank name.
        If Trim(txtName.Text) <> "" Then
            prevTransaction()
            ShowCoupon()
        End If
        BackColorL(txtName)
    End Sub
    ''' <summary>
    ''' Handling DataError stops the DataGridView from showing its default error dialog, and this
    ''' handler ignores the error.
    ''' </summary>
    Private Sub dgvDetails_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvDetails.DataError
        On Error Resume Next
    End Sub
End Class
