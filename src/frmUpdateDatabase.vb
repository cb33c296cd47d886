''' <summary>
''' Brings the schema of the OleDb database on the shared connection con up to date. The update
''' button walks a fixed list of table names and gets each table's column specs from tblClm. Tables
''' that DoesTableExist cannot find are created, and each column of an existing table goes to
''' DoesFieldExist, which adds the column if it is missing or alters it if its type differs. Every
''' spec uses one encoding: the first letter picks the SQL type (i Integer DEFAULT 0, w Text(255), d
''' DateTime, c Currency DEFAULT 0, anything else Text(255)) and the rest is the column name.
''' FieldExist reads that encoding back from a live table into the class-level strFld. Tables and
''' columns are only created or altered here, never dropped.
''' </summary>
Public Class frmUpdateDatabase
    ''' <summary>
    ''' Written only by FieldExist; the click handler declares its own local strFld, which hides
    ''' this field.
    ''' </summary>
    Dim strFld As String = ""

    Private Sub btnUpdateDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateDB.Click
        ' Every name here must have an entry in tblClm, since an unmatched name returns Nothing
        ' and UBound on Nothing throws.
        Dim tbl() As String = Split("BarcodeSetting,CompanyName,CompanySetup,ContactBook,ContactBookDetail,Coupon,CouponDetail,CutOffMaster,DiscountMaster,EmailMaster,EmailSend,EnglishMarathi,Entries,Expenses,InvoiceReport,JobCard,PackDetail,PackInformation,Path,PriceChange,ProductMaster,ProductPriceList,PurchaseDetail,PurchaseInformation,PurchaseReturn,PurchaseReturnDetail,PurchaseSale,RackMaster,RecieptDetail,Repair,ReportVAT,SalesDetail,SalesInformation,SalesReportInvoice,SettingInvoice,SizeMaster,SoftVersion,StockCheck,StockSerialNo,TaxMaster,tblBank,Transfer,Users,VendorOS,VendorOSDetail", ",")
        Dim tblField() As String, strFld As String = "", strSQL As String
        ' Skips the work when the list holds one name; with the list above the condition is true.
        If UBound(tbl) <> 0 Then
            For i = 0 To UBound(tbl)
                tblField = tblClm(tbl(i))
                ' A table whose spec list has a single entry (UBound 0) is neither created nor
                ' checked.
                If UBound(tblField) = 0 Then Continue For
                ' For an existing table each spec is checked on its own, so any number of columns
                ' can be added or re-typed in one pass.
                If DoesTableExist(tbl(i)) Then
                    For j = 0 To UBound(tblField)
                        DoesFieldExist(tbl(i), tblField(j))
                    Next
                Else
                    strFld = ""
                    For j = 0 To UBound(tblField)
                        ' Only the first letter selects the type; dType starts as Text(255), which
                        ' also covers any letter not listed.
                        Dim ch As Char = tblField(j).Substring(0, 1), dType As String = "Text(255)"
                        If ch = "i" Then
                            dType = "Integer DEFAULT 0"
                        ElseIf ch = "w" Then
                            dType = "Text(255)"
                        ElseIf ch = "d" Then
                            dType = "DateTime"
                        ElseIf ch = "c" Then
                            dType = "Currency DEFAULT 0"
                        End If
                        ' Each definition is added with a leading comma, which Substring(1)
                        ' removes below. For Path this gives "CREATE TABLE Path([Program]
                        ' Text(255),[Path] Text(255))".
                        strFld = strFld & ",[" & (tblField(j).Substring(1) & "] " & dType)
                    Next
                    ' Wraps the joined definitions in parentheses, so the table name and column
                    ' list form one CREATE TABLE statement.
                    strFld = "(" & strFld.Substring(1) & ")"
                    strSQL = "CREATE TABLE " & (tbl(i) & strFld)
                    ' ExecuteNonQuery needs con already open. A failing statement throws out of
                    ' the handler, and any tables or columns changed before it stay changed.
                    Dim mycommand As New OleDb.OleDbCommand(strSQL, con)
                    mycommand.ExecuteNonQuery()
                End If
            Next
        End If
        ' Shown only after every listed table has been processed without an exception.
        MsgBox("Updation Complete.", , "Updation Complete.")
    End Sub

    ''' <summary>
    ''' Returns the encoded spec array for one table name, or Nothing when no name matches. The spec
    ''' letter comes off the front of the column name, so "dsDate" in EnglishMarathi becomes a
    ''' DateTime column named sDate.
    ''' </summary>
    Private Function tblClm(ByVal tbl As String) As String()
        'GET FIELDS OF TABLES AND TABLE
        If tbl = "BarcodeProblem" Then tblClm = Split("iBNo,dProbDate,wProbTime,wProduct,wProblem", ",")
        If tbl = "BarcodeSetting" Then tblClm = Split("wPrinterName,cBS,wSettingName,wPaperSize,cWidth,cHeight,iLRows,iLCols,iSrNo,wBarData,iDoubleQuotes,wDType,cALeft,cATop,wLFont,cLFontSize,iLBold,iLItalic,iLUL,iLST,wLinkedTo,cRotate,cLWidth,cLHeight,cHorGap,wPriceChange", ",")
        If tbl = "CompanyName" Then tblClm = Split("wCompanyID,wCompanyName,wDescription,wAddress,wTelephone,wEmail,wWebSite,wPath,wCompanyInitial,wLetterHead,wCST,wVAT,wServiceTaxNo,wSignatory,wBarcodePrinter,wInvoicePrinter,wBarcodeSetting,wPC,wReportPath", ",")
        If tbl = "CompanySetup" Then tblClm = Split("iCompanyID,iSerialNo,iSaleAmtOnDB,iPMRP,iPShopSalePer,iPShade,iSerialnEAN,iPrintViaLaser,iIMEI,iCM,iTaxExclusive", ",")
        If tbl = "ContactBook" Then tblClm = Split("iSrNo,wClientName,wCategory,wAddress,wCity,wStates,wEmailID,wZipcode,wCountry,wPhoneNo,wPerson,wBusiness,wOfficeNo,wVAT,wCST,dDate,wDOB,wAnniversary,iCreditLimit,iPoints,wCouponNo,wCtype,wValidFor,wCNo", ",")
        If tbl = "ContactBookDetail" Then tblClm = Split("iSrNo,wClientName,dDate,wTime,cPoints,wRefNo", ",")
        If tbl = "Coupon" Then tblClm = Split("iCNo,dFromDate,iValidFor,wCType,wCSubType,wName,wPhoneNo,cAmount,cOffer,cPercentage,wMemNo,wFilterCriteria,wFilterData,iInitalPoint,wProduct,iSaleDiscount,iMulti,iMultiPoint,wMainCategory,wCategory,wBrand,wDescription,iProdPoint,cUsedAmount,iUsedPoint", ",")
        If tbl = "CouponDetail" Then tblClm = Split("iCNo,wProductID,wProduct,cPercentage", ",")
        If tbl = "CutOffMaster" Then tblClm = Split("iSrNo,wCategory,iCutoff,wProductID", ",")
        If tbl = "DiscountMaster" Then tblClm = Split("wDiscountID,wProductID,dFrom,dTo,wType,cMRP,cDiscount,cAmount,wItem,wFreeItem,wFreeProductID,wVendor,wBillNo", ",")
        If tbl = "EmailMaster" Then tblClm = Split("iSrNo,dDate,wRecName,wEmailID,wDetails,wSendIt,wSendSelect,wSMS,wIMEI", ",")
        If tbl = "EmailSend" Then tblClm = Split("wEmailID,wName,wFileSend,dDate,dTime", ",")
        ' Here dsDate gives a DateTime column sDate, not a Text column.
        If tbl = "EnglishMarathi" Then tblClm = Split("iID,wEngWord,wMarWord,dsDate", ",")
        If tbl = "Entries" Then tblClm = Split("wSrNo,wBillNo,wDescription,wUser,dDate,wTime,wtName", ",")
        If tbl = "Expenses" Then tblClm = Split("iExpNo,dDate,wDetails,wAccount,cAmount,wPerson,wTime,iOB,iCashIn,wDrawer", ",")
        If tbl = "InvoiceReport" Then tblClm = Split("wName,wAddress,wInvoice,wDate,wParticulars,wQuantity,wRate,wAmount,wTotal,wMVAT,wMVATLabel,wGrandTotal,wRupees,wDiscount,cCash,cCashReturn,wTime,cDiscountTotal,cMRP", ",")
        If tbl = "JobCard" Then tblClm = Split("iCNo,wClientName,wAddress,wLocation,wCName,wCDate,wCTime,wEName,wEDate,wETime,wAName,wADate,wATime,wLDate,wLTime,wProblem,wRemark,wClientType,cAmount,cBadDebt,cPaid,cBalance,cExpense,wStatus,wPhoneNo,wEmailID", ",")
        If tbl = "PackDetail" Then tblClm = Split("iSrNo,wName,wPackNo,wProductID,iQuantity,cPurRate,cSaleRate,cAmount,iBarcodeCreated,iGray,wCompanyID,cSaleAmount,wExpDate,cDiscPer,cDisc,cTaxPer,cTax,iFreeQty,wBatchNo,wPurCode,iSale,cShopSalePer,cShopSale", ",")
        If tbl = "PackInformation" Then tblClm = Split("wPackNo,dDate,wPackID,wProduct,cPackQty,wCompanyID,wUser,wEditUser", ",")
        If tbl = "Path" Then tblClm = Split("wProgram,wPath", ",")
        If tbl = "PriceChange" Then tblClm = Split("iTransaction,wProductID,wSerialNo,wDescription,cMRP,cChanged,dDate,wTime", ",")
        If tbl = "ProductMaster" Then tblClm = Split("wProductID,wMainCategory,wCategory,wBrand,wSSize,wStyleCode,wDescription,wShade,cQuantity,cInnerQty,cGQty,cApproval,iPicSize,wBarcode,iCutOff,wMarCategory,wMarBrand,wMarSize,wMarDescription,iLoose,wLastSold", ",")
        If tbl = "ProductPriceList" Then tblClm = Split("wProductID,cPurRate,cMRP,cShopSale,cTax,iTransaction,dBillDate", ",")
        If tbl = "PurchaseDetail" Then tblClm = Split("iTransaction,iSrNo,wName,wBillNo,wProductID,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iBarcodeCreated,iGray,iCompanyID,cSaleAmount,wExpDate,cDiscPer,cDisc,cTaxPer,cTax,iFreeQty,wBatchNo,wPurCode,iSale,wParticulars", ",")
        If tbl = "PurchaseInformation" Then tblClm = Split("iTransaction,wName,wAddress,wBillNo,dDate,cTotal,wMVATLabel,cMVAT,iDiscountPercent,cDiscount,cOthers,cGrandTotal,wDueDate,wCompanyID,cPaid,cBalance,wChequeNo,wUser,wEditUser,cShopSalePer,cGRAmt,cTotalSaleAmt,iCreditDay", ",")
        If tbl = "PurchaseReturn" Then tblClm = Split("iPRNo,iTransaction,wPRName,wBillNo,dPRDate,wPRTime,wStatus,wPerson,wAction,wExpectedDate,cGrandtotal,cPaid,cBalance", ",")
        If tbl = "PurchaseReturnDetail" Then tblClm = Split("iPRNo,wProductID,iQuantity,cTax,cDiscount,cAmount,cDisc,cPurRate,wSerialNo", ",")
        If tbl = "PurchaseSale" Then tblClm = Split("wName,iPurQty,cPurAmt,iSaleQty,cSaleAmt,cInvAmt,wDate,wBillNo,wItem", ",")
        If tbl = "RackMaster" Then tblClm = Split("wRackNo,wBarcode,wParticular,wQuantity,wProductID", ",")
        If tbl = "RecieptDetail" Then tblClm = Split("iRecieptNo,wBillNo,dBillDate,wName,cAmount,cPaid,cBalance,dRecieptDate,wPerson,wChequeNo,cRecieptAmount,iSale,wUser,wEditUser,dCheqDate", ",")
        If tbl = "Repair" Then tblClm = Split("wBillNo,wWindow,wRemark,wFix,wName,wProductID,dDate,dTime", ",")
        If tbl = "ReportVAT" Then tblClm = Split("wSrNo,wName,wAddress,dDate,wBillNo,cTax,wTaxPer,cAmount", ",")
        If tbl = "SalesDetail" Then tblClm = Split("iSrNo,wInvoiceNo,wProductID,wSerialNo,wParticulars,cQuantity,cMRP,cRate,cAmount,wName,wAddress,wCompanyID,wMargin,wFree,iDiscountPer,cDiscount,dEditDate,dEditTime,cTax,cTaxPer,cShopSalePer,cShopSale", ",")
        If tbl = "SalesInformation" Then tblClm = Split("wInvoiceNo,dDate,wTime,cTotal,wMVATLabel,cMVAT,cDiscountPercent,cDiscount,cGrandTotal,cMargin,wAddress,wCreditCardNo,cPaid,cBalance,wStatus,iCompanyID,wName,wUser,wEditUser,wCST,wVAT,wNaration,dDueDate,iCreditDay,iEditBill,cCash,cCashReturn,wPC,iPoints,cTotalQty,cAmountSaved,wSeller,iApproval,cCC", ",")
        If tbl = "SalesReportInvoice" Then tblClm = Split("wInvoiceNo,dDate,dTime,cTotal,wMVATLabel,cMVAT,iDiscountPercent,cDiscount,cGrandTotal,cMargin,wAddress,wCreditCardNo,cPaid,cBalance,wStatus,wCompanyID,wName,wUser,wEditUser,wCST,wVAT,wNaration,dDueDate,iCreditDay,iEditBill,cSold,cReturned", ",")
        If tbl = "SettingInvoice" Then tblClm = Split("wPrinterName,wSettingName,wPaperSize,cWidth,cHeight,iLRows,iLCols,iSrNo,wBarData,iCenterAlign,wDType,cALeft,cATop,wLFont,cLFontSize,iLBold,iLItalic,iLUL,iLST,wLinkedTo,iRotate,iFromSrNo,wDataPos,iDiscount,iDataLen,cLWidth,cLHeight", ",")
        ' wsSize gives a Text(255) column named sSize; the lower-case s belongs to the name.
        If tbl = "SizeMaster" Then tblClm = Split("iSrNo,wCategory,wsSize,wMainCategory", ",")
        If tbl = "SoftVersion" Then tblClm = Split("iID,wSoftChange,dDate,dTime,iSoftInstall,wWinForm", ",")
        If tbl = "StockCheck" Then tblClm = Split("wProductID,wBarcode,iQuantity,iScanQty,iRemQty,wRemark,dSCDate,dSCTime,wSCUser,wProduct,cAmount,cWSP,iPcs", ",")
        If tbl = "StockSerialNo" Then tblClm = Split("wProductID,wSerialNo,wBarcode,iFlag,iJobNo,wInvoiceNo,wOfficeID,iJobSrNo,wIMEI1,wIMEI2", ",")
        If tbl = "TaxMaster" Then tblClm = Split("iSrNo,wCategory,wTaxName,cTaxRate", ",")
        If tbl = "tblBank" Then tblClm = Split("wBankCode,wCompName,wBankName,wShortForm,wPlace,wAddress,wPhone1,wPhone2,wRemarks,wSettings,wCompanyID", ",")
        If tbl = "Transfer" Then tblClm = Split("wTransferNo,dDate,dTime,wName,wDesignation,wRemark,wVendorName,wBillNo,wAccYear,iTransfer", ",")
        If tbl = "Users" Then tblClm = Split("iUID,wName,wDOB,wUserName,wPassword,wType,iFile,iCompany,iWindowTheme,iMasters,iProduct,iSize,iUserMaster,iTaxMaster,iTelephone,iPurchase,iInvoice,iSR,iPR,iSV,iCB,iRPurchase,iRInvoice,iRS,iRST,iRBank,iRBS,iRCA,iBE,iExpense,iOS,iCOS,iVOS,iDiscount,iBank,iCoff,iSO,wSaleDelete,wSaleEdit,wPurDelete,wPurEdit,iProgram,iTrans,iReports,iSaleDelAll,iSaleEditAll,iPurDelAll,iPurEditAll,iSaleUnpaid,iSaleDiscount,iSaleCommission", ",")
        If tbl = "VendorOS" Then tblClm = Split("iRNo,wVName,dPayDate,wRemark,wMode,wDetails,wCheqDate,cAmount,iPurchase,cDrawerCash", ",")
        If tbl = "VendorOSDetail" Then tblClm = Split("iRNo,wTransaction,cGrandtotal,cBalance,cAmount", ",")
    End Function

    Function DoesTableExist(ByVal tblName As String) As Boolean
        Dim blnDBexists As Boolean
        ' The restriction array is catalog, schema, table name and table type; only the name is
        ' given, so any table type with that name counts as found.
        Dim dt As DataTable = con.GetSchema("Tables", New String() {Nothing, Nothing, tblName, Nothing})
        If dt.Rows.Count = 0 Then
            blnDBexists = False
        Else
            blnDBexists = True
        End If
        dt.Dispose()
        Return blnDBexists
    End Function

    ''' <summary>
    ''' Builds the reverse of tblClm's encoding from a live table. For Path it would give
    ''' ",wProgram,wPath", with the leading comma kept. Columns of any type other than String,
    ''' Decimal, Int32 or DateTime are left out. It resets and fills the class field strFld and
    ''' returns the same text.
    ''' </summary>
    Function FieldExist(ByVal tblName As String) As String
        strFld = ""
        Dim dt As New DataTable
        ' TOP 1 limits the fetch to at most one row; Fill still creates the DataTable's columns
        ' from the result schema when the table is empty.
        Dim strCom As String = "Select TOP 1 * from " & tblName
        Dim da As New OleDb.OleDbDataAdapter(strCom, con)
        da.Fill(dt)
        For i = 0 To dt.Columns.Count - 1
            If dt.Columns(i).DataType.Name = "String" Then
                strFld = strFld & ",w" & dt.Columns(i).ToString
            ElseIf dt.Columns(i).DataType.Name = "Decimal" Then
                strFld = strFld & ",c" & dt.Columns(i).ToString
            ElseIf dt.Columns(i).DataType.Name = "Int32" Then
                strFld = strFld & ",i" & dt.Columns(i).ToString
            ElseIf dt.Columns(i).DataType.Name = "DateTime" Then
                strFld = strFld & ",d" & dt.Columns(i).ToString
            End If
        Next
        FieldExist = strFld
        dt.Dispose()
    End Function

    ''' <summary>
    ''' Makes one column of an existing table match its spec. Fill reads the current columns, the
    ''' spec letter is turned into SQL type text, and that text is compared with text mapped from
    ''' the existing column's .NET type.
    ''' </summary>
    Sub DoesFieldExist(ByVal tblName As String, ByVal fldName As String)
        Dim dt As New DataTable
        Dim strCom As String = "Select TOP 1 * from " & tblName
        Dim da As New OleDb.OleDbDataAdapter(strCom, con)
        da.Fill(dt)
        ' Substring(1) and Mid(fldName, 1, 1) split the same spec: Mid is 1-based, so it returns
        ' the first letter that Substring(1) drops.
        Dim fName As String = fldName.Substring(1)
        Dim dType As String = "Text(255)"
        If Mid(fldName, 1, 1) = "i" Then
            dType = "Integer DEFAULT 0"
        ElseIf Mid(fldName, 1, 1) = "w" Then
            dType = "Text(255)"
        ElseIf Mid(fldName, 1, 1) = "d" Then
            dType = "DateTime"
        ElseIf Mid(fldName, 1, 1) = "c" Then
            dType = "Currency DEFAULT 0"
        End If
        ' Dt1 stays Nothing when the column is missing, so after the ADD the comparison below is
        ' also true and an ALTER COLUMN with the same type follows.
        Dim fldID As Integer = dt.Columns.IndexOf(fName), Dt1 As String
        ' IndexOf returns -1 when no column with that name is in the fetched schema.
        If fldID = -1 Then
            Dim mycommand As New OleDb.OleDbCommand("ALTER TABLE " & tblName & " ADD [" & fName & "] " & dType, con)
            mycommand.ExecuteNonQuery()
            ' Only Integer and Currency columns, the two types declared with DEFAULT 0, go on to
            ' UpdateDetails.
            If Mid(fldName, 1, 1) = "i" Then
                UpdateDetails(tblName, fldName, CInt(0), "")
            ElseIf Mid(fldName, 1, 1) = "c" Then
                UpdateDetails(tblName, fldName, CInt(0), "")
            End If
        Else
            ' Maps the .NET type back to the same text tblClm's letters produce, so a matching
            ' column compares equal. For example, an Int32 column whose spec is cAmount gives
            ' "Integer DEFAULT 0", which differs from "Currency DEFAULT 0", and the column is
            ' altered to Currency.
            Dt1 = dt.Columns(fName).DataType.Name
            If Dt1 = "String" Then
                ' Any string column maps to Text(255), so a text column of another length is never
                ' altered. A type not listed, such as Double, keeps its .NET name and always
                ' differs.
                Dt1 = "Text(255)"
            ElseIf Dt1 = "Decimal" Then
                Dt1 = "Currency DEFAULT 0"
            ElseIf Dt1 = "Int32" Then
                Dt1 = "Integer DEFAULT 0"
            ElseIf Dt1 = "DateTime" Then
                Dt1 = "DateTime"
            End If
        End If
        If dType <> Dt1 Then
            Dim mycommand2 As New OleDb.OleDbCommand("ALTER TABLE " & tblName & " ALTER COLUMN [" & fName & "] " & dType, con)
            mycommand2.ExecuteNonQuery()
        End If
        dt.Dispose()
    End Sub
    ''' <summary>
    ''' Closes the form without touching the database.
    ''' </summary>
    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class
