Imports System.IO
Imports OpenPop.Pop3

Partial Public Class frmPurchaseSize
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disables the import button, then reads the import mailbox over POP3. Each message whose
    ''' subject contains "Lexicon Export" has its plain-text body parsed into one purchase bill with
    ''' item, serial, stock and price rows. The button is enabled again after the connection is
    ''' released.
    ''' </summary>
    Private Sub btnAuto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAuto.Click
        btnImport.Enabled = False
        '========================================
        Dim pop As Pop3Client
        Try
        If pop Is Nothing Then
            pop = New Pop3Client()
            ' Host, port, SSL flag and login all come from application settings, and Connect has
            ' to run before Authenticate.
            pop.Connect(My.Settings.PopHost, My.Settings.PopPort, My.Settings.PopSsl)
            pop.Authenticate(My.Settings.ImportMailUser, My.Settings.ImportMailPassword)
        Else
        End If
        ' POP3 numbers messages from 1 to this count, and the loop walks from the count down to 1.
        Dim Count As Integer = pop.GetMessageCount
        Dim i, Total As Integer
        Dim Body As String = ""
        Total = Count
        For i = Total To 1 Step -1
            ' Messages are only read and never deleted, so the same mail is seen again on the next
            ' run. The bill-number check below is what stops it from being stored twice.
            Dim Message As OpenPop.Mime.Message = pop.GetMessage(i)
            If Message.Headers.Subject.Contains("Lexicon Export") = True Then
                ' Only the first plain-text part is parsed, so the labels below must appear in
                ' that part.
                Dim msg As OpenPop.Mime.MessagePart = Message.FindFirstPlainTextVersion()
                Body = msg.GetBodyAsText()
                Dim BillNo As String
                ' InStr is 1-based and Substring is 0-based, so InStr + 10 starts one character
                ' past "InvoiceNo:", skipping the separator after the colon. If the six characters
                ' there begin with "@@", the invoice field is empty and the eight characters after
                ' "Challan:" are used instead. For example, "InvoiceNo: 123456@@" gives "123456".
                If Body.Substring(InStr(Body, "InvoiceNo:", CompareMethod.Text) + 10, 6).Substring(0, 2) = "@@" Then
                    BillNo = Body.Substring(InStr(Body, "Challan:", CompareMethod.Text) + 8, 8)
                Else : BillNo = Body.Substring(InStr(Body, "InvoiceNo:", CompareMethod.Text) + 10, 6)
                End If
                ' A bill number already present in PurchaseInformation skips the whole message.
                ' Quotes are doubled because the number is placed inside a SQL string literal.
                If GetColumnData("COUNT(*)", "PurchaseInformation", "BillNo='" & BillNo.Replace("'", "''") & "'") = 0 Then
                    ' Each header value is the text after its label and one separator, up to the
                    ' next "@@". Matching ignores case. For example, "Total: 1500.00@@" starts at
                    ' "1", finds "@@" at position 8 and keeps "1500.00".
                    Dim Total1 As String = Body.Substring(InStr(Body, "Total:", CompareMethod.Text) + 6)
                    Dim Index As Integer = InStr(Total1, "@@", CompareMethod.Text)
                    Total1 = Total1.Substring(0, Index - 1)
                    Dim Discount As String = Body.Substring(InStr(Body, "Discount:", CompareMethod.Text) + 9)
                    Index = InStr(Discount, "@@", CompareMethod.Text)
                    Discount = Discount.Substring(0, Index - 1)
                    Dim TaxType As String = Body.Substring(InStr(Body, "TaxType:", CompareMethod.Text) + 8)
                    Index = InStr(TaxType, "@@", CompareMethod.Text)
                    TaxType = TaxType.Substring(0, Index - 1)
                    ' "Tax:" is not found inside "TaxType:" because a "T", not a colon, follows
                    ' "Tax" there.
                    Dim Tax As String = Body.Substring(InStr(Body, "Tax:", CompareMethod.Text) + 4)
                    Index = InStr(Tax, "@@", CompareMethod.Text)
                    Tax = Tax.Substring(0, Index - 1)
                    Dim Grandtotal As String = Body.Substring(InStr(Body, "Grandtotal:", CompareMethod.Text) + 11)
                    Index = InStr(Grandtotal, "@@", CompareMethod.Text)
                    Grandtotal = Grandtotal.Substring(0, Index - 1)

                    ' This number ties the header to every detail, serial and price row written
                    ' for this bill.
                    Dim Transaction As Integer = GetID("PurchaseInformation", "Transaction", "")
                    ' Values are joined with "~" in the same order as the column list. Val turns
                    ' text into a number and gives 0 when the text does not start with one. Paid
                    ' is 0, balance equals the grand total, credit days are 21 and the due date
                    ' comes from dtpDueDate.
                    SaveDetails("PurchaseInformation", "wTransaction,wName,wAddress,wBillNo,dDate,cTotal,wMVATLabel,cMVAT,cDiscount,cOthers,cGrandtotal,cPaid,cBalance,wCompanyID,wDueDate,iCreditDay,wUser,cShopSalePer", _
                               Val(Transaction) & "~CEDAR TEXTILES~RIVERSIDE~" & BillNo & "~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~" & Val(Total1) & "~" & _
                               TaxType & "~" & Val(Tax) & "~" & Val(Discount) & "~" & 0 & "~" & Val(Grandtotal) & "~" & 0 & "~" & Val(Grandtotal) & "~" & Val(strCompanyID) & "~" & _
                               FormatDateTime(dtpDueDate.Text, DateFormat.ShortDate) & "~" & 21 & "~" & strUName & "~" & 0)

                    ' Splitting on "Barcode" removes that word from every piece. Piece 0 is the
                    ' text before the first item and is skipped because the loop starts at 1, so
                    ' each later piece holds one item.
                    Dim s2() As String = Body.Substring(Index + 2).Split(New String() {"Barcode"}, StringSplitOptions.None)
                    Dim I2 As Integer = UBound(s2)
                    For I1 As Integer = 1 To I2
                        ' The split already removed "Barcode", so InStr normally returns 0 here
                        ' and Substring(1) just drops the leading colon. The barcode then ends at
                        ' the first "/\".
                        Dim Barcode As String = s2(I1).Substring(InStr(s2(I1), "Barcode:", CompareMethod.Text) + 1)
                        Index = InStr(Barcode, "/\", CompareMethod.Text)
                        Barcode = Barcode.Substring(0, Index - 1)
                        Dim ICode As String = s2(I1).Substring(InStr(s2(I1), "Item:", CompareMethod.Text) + 4)
                        Index = InStr(ICode, "/\", CompareMethod.Text)
                        ICode = ICode.Substring(0, Index - 1)
                        ' Quantity and MRP each end at the next "/\", while the rate is the last
                        ' field and ends at "@@".
                        Dim Qty As String = s2(I1).Substring(InStr(s2(I1), "Q:", CompareMethod.Text) + 1)
                        Index = InStr(Qty, "/\", CompareMethod.Text)
                        Qty = Qty.Substring(0, Index - 1)
                        Dim MRP As String = s2(I1).Substring(InStr(s2(I1), "/\M:", CompareMethod.Text) + 3)
                        Index = InStr(MRP, "/\", CompareMethod.Text)
                        MRP = MRP.Substring(0, Index - 1)
                        Dim Rate As String = s2(I1).Substring(InStr(s2(I1), "/\R:", CompareMethod.Text) + 3)
                        Index = InStr(Rate, "@@", CompareMethod.Text)
                        Rate = Rate.Substring(0, Index - 1)
                        ' The item text must split on "~" into at least six parts. Parts 3 and 4
                        ' are joined with no space between them, both in the particulars and in
                        ' the style code.
                        Dim s1() As String = ICode.Split(New Char() {"~"})
                        ' The line number is I1 + 1, so the first item gets 2. The amount is
                        ' quantity times rate, so 3 × 250 gives 750.
                        SaveDetails("PurchaseDetail", "iTransaction,iSrNo,wName,wBillNo,wProductID,wParticulars,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iCompanyID", _
                                Transaction & "~" & I1 + 1 & "~CEDAR TEXTILES~" & BillNo & "~" & Barcode.Substring(0, 6) & "~MEN " & s1(0) & " " & s1(1) & " " & _
                                s1(2) & " " & s1(3) & s1(4) & " " & s1(5) & "~" & Val(Qty) & "~" & Val(Rate) & "~" & Val(MRP) & "~" & 0 & "~" & Val(MRP) & "~" & Val(Qty) * Val(Rate) & "~" & _
                                strCompanyID)
                        ' The first six barcode characters are the product ID and the next four
                        ' are the serial number, so a barcode shorter than ten characters throws
                        ' here.
                        SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wJobNo,wOfficeID,iJobSrNo", Barcode.Substring(0, 6) & "~" & Barcode.Substring(6, 4) & "~" & 0 & "~" & Transaction & "~" & 0 & "~" & I1 + 1)
                        ' An unknown product is inserted with this line's quantity and a cut-off
                        ' of 5. A known product has its stock quantity increased instead.
                        If GetColumnData("COUNT(*)", "ProductMaster", "ProductID='" & Barcode.Substring(0, 6).Replace("'", "''") & "'") = 0 Then
                            SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wDescription,wStyleCode,wShade,wsSize,cQuantity,wBarcode,iCutOff,iLoose", _
                                    Barcode.Substring(0, 6) & "~MEN~" & s1(0) & "~" & s1(1) & "~" & s1(2) & "~" & s1(3) & s1(4) & "~" & "~" & s1(5) & "~" & _
                                    Val(Qty) & "~" & "~" & 5 & "~" & 0)
                        Else
                            ' OleDb binds parameters by position, so they must be added in the
                            ' same order as their placeholders in the SQL text.
                            Dim qryUpdateCom As New OleDb.OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID", con)
                            qryUpdateCom.Parameters.Clear()
                            qryUpdateCom.Parameters.Add("@Quantity", OleDb.OleDbType.Currency).Value = Qty
                            qryUpdateCom.Parameters.Add("@ProductID", OleDb.OleDbType.VarWChar).Value = Barcode.Substring(0, 6)
                            qryUpdateCom.ExecuteNonQuery()
                            qryUpdateCom.Dispose()
                        End If
                        ' Each item gets its own price-list row with a fresh number from GetID,
                        ' and the bill date is taken from dtpDate.
                        SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate", GetID("ProductPriceList", "PNo", "") & "~" & Barcode.Substring(0, 6) & "~" & Val(Rate) & "~" & Val(MRP) & "~" & _
                                Val(MRP) & "~" & Transaction & "~" & dtpDate.Value)
                    Next
                End If
            End If
        Next
        Finally
            ' Releases the POP3 connection even when parsing or saving throws part way through the
            ' messages.
            If pop IsNot Nothing Then pop.Dispose()
        End Try
        btnImport.Enabled = True
    End Sub

    ''' <summary>
    ''' Imports one export file chosen by the user, using the same field rules and table writes as
    ''' the mailbox import.
    ''' </summary>
    Private Sub btnManual_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnManual.Click
        btnImport.Enabled = False
        ' Cancelling the dialog re-enables the button and stops before anything is read or saved.
        If ofdOpen.ShowDialog() <> DialogResult.OK Then
            btnImport.Enabled = True
            Exit Sub
        End If
        Dim stFile As String = ofdOpen.FileName
        Dim Body As String = ""
        ' With detectEncoding set to True, a byte-order mark at the start of the file decides how
        ' the text is decoded.
        Using sr As New StreamReader(stFile, True)
            Body = sr.ReadToEnd()
        End Using
        Dim BillNo As String
        ' Uses the same bill-number rule as the mail import: a leading "@@" after "InvoiceNo:"
        ' switches to the eight characters after "Challan:".
        If Body.Substring(InStr(Body, "InvoiceNo:", CompareMethod.Text) + 10, 6).Substring(0, 2) = "@@" Then
            BillNo = Body.Substring(InStr(Body, "Challan:", CompareMethod.Text) + 8, 8)
        Else : BillNo = Body.Substring(InStr(Body, "InvoiceNo:", CompareMethod.Text) + 10, 6)
        End If
        ' A file whose bill number is already stored saves nothing, so importing it again has no
        ' effect.
        If GetColumnData("COUNT(*)", "PurchaseInformation", "BillNo='" & BillNo.Replace("'", "''") & "'") = 0 Then
            Dim Total1 As String = Body.Substring(InStr(Body, "Total:", CompareMethod.Text) + 6)
            Dim Index As Integer = InStr(Total1, "@@", CompareMethod.Text)
            Total1 = Total1.Substring(0, Index - 1)
            Dim Discount As String = Body.Substring(InStr(Body, "Discount:", CompareMethod.Text) + 9)
            Index = InStr(Discount, "@@", CompareMethod.Text)
            Discount = Discount.Substring(0, Index - 1)
            Dim TaxType As String = Body.Substring(InStr(Body, "TaxType:", CompareMethod.Text) + 8)
            Index = InStr(TaxType, "@@", CompareMethod.Text)
            TaxType = TaxType.Substring(0, Index - 1)
            Dim Tax As String = Body.Substring(InStr(Body, "Tax:", CompareMethod.Text) + 4)
            Index = InStr(Tax, "@@", CompareMethod.Text)
            Tax = Tax.Substring(0, Index - 1)
            Dim Grandtotal As String = Body.Substring(InStr(Body, "Grandtotal:", CompareMethod.Text) + 11)
            Index = InStr(Grandtotal, "@@", CompareMethod.Text)
            Grandtotal = Grandtotal.Substring(0, Index - 1)

            Dim Transaction As Integer = GetID("PurchaseInformation", "Transaction", "")
            SaveDetails("PurchaseInformation", "wTransaction,wName,wAddress,wBillNo,dDate,cTotal,wMVATLabel,cMVAT,cDiscount,cOthers,cGrandtotal,cPaid,cBalance,wCompanyID,wDueDate,iCreditDay,wUser,cShopSalePer", _
                       Val(Transaction) & "~CEDAR TEXTILES~RIVERSIDE~" & BillNo & "~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~" & Val(Total1) & "~" & _
                       TaxType & "~" & Val(Tax) & "~" & Val(Discount) & "~" & 0 & "~" & Val(Grandtotal) & "~" & 0 & "~" & Val(Grandtotal) & "~" & Val(strCompanyID) & "~" & _
                       FormatDateTime(dtpDueDate.Text, DateFormat.ShortDate) & "~" & 21 & "~" & strUName & "~" & 0)

            ' As in the mail import, piece 0 before the first "Barcode" is skipped and each later
            ' piece is one item.
            Dim s2() As String = Body.Substring(Index + 2).Split(New String() {"Barcode"}, StringSplitOptions.None)
            Dim I2 As Integer = UBound(s2)
            For I1 As Integer = 1 To I2
                Dim Barcode As String = s2(I1).Substring(InStr(s2(I1), "Barcode:", CompareMethod.Text) + 1)
                Index = InStr(Barcode, "/\", CompareMethod.Text)
                Barcode = Barcode.Substring(0, Index - 1)
                Dim ICode As String = s2(I1).Substring(InStr(s2(I1), "Item:", CompareMethod.Text) + 4)
                Index = InStr(ICode, "/\", CompareMethod.Text)
                ICode = ICode.Substring(0, Index - 1)
                Dim Qty As String = s2(I1).Substring(InStr(s2(I1), "Q:", CompareMethod.Text) + 1)
                Index = InStr(Qty, "/\", CompareMethod.Text)
                Qty = Qty.Substring(0, Index - 1)
                Dim MRP As String = s2(I1).Substring(InStr(s2(I1), "/\M:", CompareMethod.Text) + 3)
                Index = InStr(MRP, "/\", CompareMethod.Text)
                MRP = MRP.Substring(0, Index - 1)
                Dim Rate As String = s2(I1).Substring(InStr(s2(I1), "/\R:", CompareMethod.Text) + 3)
                Index = InStr(Rate, "@@", CompareMethod.Text)
                Rate = Rate.Substring(0, Index - 1)
                Dim s1() As String = ICode.Split(New Char() {"~"})
                SaveDetails("PurchaseDetail", "iTransaction,iSrNo,wName,wBillNo,wProductID,wParticulars,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iCompanyID", _
                        Transaction & "~" & I1 + 1 & "~CEDAR TEXTILES~" & BillNo & "~" & Barcode.Substring(0, 6) & "~MEN " & s1(0) & " " & s1(1) & " " & _
                        s1(2) & " " & s1(3) & s1(4) & " " & s1(5) & "~" & Val(Qty) & "~" & Val(Rate) & "~" & Val(MRP) & "~" & 0 & "~" & Val(MRP) & "~" & Val(Qty) * Val(Rate) & "~" & _
                        strCompanyID)
                ' The barcode is cut into a six-character product ID and a four-character serial
                ' number. The bill's transaction is stored as the job number.
                SaveDetails("StockSerialNo", "wProductID,wSerialNo,iFlag,wJobNo,wOfficeID,iJobSrNo", Barcode.Substring(0, 6) & "~" & Barcode.Substring(6, 4) & "~" & 0 & "~" & Transaction & "~" & 0 & "~" & I1 + 1)
                If GetColumnData("COUNT(*)", "ProductMaster", "ProductID='" & Barcode.Substring(0, 6).Replace("'", "''") & "'") = 0 Then
                    SaveDetails("ProductMaster", "wProductID,wMainCategory,wCategory,wBrand,wDescription,wStyleCode,wShade,wsSize,cQuantity,wBarcode,iCutOff,iLoose", _
                            Barcode.Substring(0, 6) & "~MEN~" & s1(0) & "~" & s1(1) & "~" & s1(2) & "~" & s1(3) & s1(4) & "~" & "~" & s1(5) & "~" & _
                            Val(Qty) & "~" & "~" & 5 & "~" & 0)
                Else
                    ' Adds this line's quantity to an existing product's stock. Parameters are
                    ' added in placeholder order because OleDb binds them by position.
                    Dim qryUpdateCom As New OleDb.OleDbCommand("UPDATE ProductMaster SET Quantity= Quantity + @Quantity WHERE ProductID=@ProductID", con)
                    qryUpdateCom.Parameters.Clear()
                    qryUpdateCom.Parameters.Add("@Quantity", OleDb.OleDbType.Currency).Value = Qty
                    qryUpdateCom.Parameters.Add("@ProductID", OleDb.OleDbType.VarWChar).Value = Barcode.Substring(0, 6)
                    qryUpdateCom.ExecuteNonQuery()
                    qryUpdateCom.Dispose()
                End If
                SaveDetails("ProductPriceList", "iPNo,wProductID,cPurRate,cMRP,cShopSale,iTransaction,wBillDate", GetID("ProductPriceList", "PNo", "") & "~" & Barcode.Substring(0, 6) & "~" & Val(Rate) & "~" & Val(MRP) & "~" & _
                        Val(MRP) & "~" & Transaction & "~" & dtpDate.Value)
            Next
        End If
        btnImport.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns a purchase rate into letters by replacing each digit with its own fixed letter and
    ''' keeping ".". Any other character is dropped. For example, "120.5" becomes "POM.S".
    ''' </summary>
    Function FindPurchaseCode(ByVal PurRate As String) As String
        Dim I, p As Integer
        Dim S As String = ""
        Dim AC1 As String
        p = Len(PurRate)
        For I = 1 To p
            If Mid(PurRate, I, 1) = "0" Then
                AC1 = "M"
                S = S + AC1
            ElseIf Mid(PurRate, I, 1) = "1" Then
                AC1 = "P"
                S = S + AC1
            ElseIf Mid(PurRate, I, 1) = "2" Then
                AC1 = "O"
                S = S + AC1
            ElseIf Mid(PurRate, I, 1) = "3" Then
                AC1 = "N"
                S = S + AC1
            ElseIf Mid(PurRate, I, 1) = "4" Then
                AC1 = "D"
                S = S + AC1
            ElseIf Mid(PurRate, I, 1) = "5" Then
                AC1 = "S"
                S = S + AC1
            ElseIf Mid(PurRate, I, 1) = "6" Then
                AC1 = "C"
                S = S + AC1
            ElseIf Mid(PurRate, I, 1) = "7" Then
                AC1 = "R"
                S = S + AC1
            ElseIf Mid(PurRate, I, 1) = "8" Then
                AC1 = "E"
                S = S + AC1
            ElseIf Mid(PurRate, I, 1) = "9" Then
                AC1 = "A"
                S = S + AC1
            ElseIf Mid(PurRate, I, 1) = "." Then
                AC1 = "."
                S = S + AC1
            End If
        Next
        Return S
    End Function

End Class
