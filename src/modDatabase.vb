''' <summary>
''' Keeps the database behind the shared connection con in line with the column specs returned by
''' tblClm, where the first letter of each spec entry picks a column type and the rest is the column
''' name. UpdateDB walks a list of table names. For a table that does not exist it builds and runs a
''' CREATE TABLE; for a table that exists it passes each entry to DoesFieldExist, which adds a
''' missing column or alters a column whose current type differs. DoesTableExist reads the
''' provider's schema collection, and FieldExist performs the reverse mapping from an existing table
''' to prefixed entries. The prefix-to-type mapping is written out separately in UpdateDB and in
''' DoesFieldExist, so both copies must change together, and each DDL statement is followed by a
''' two-second pause.
''' </summary>
Module modDatabase
    ''' <summary>
    ''' Module-level, so its text outlives each call; within the shown code only FieldExist writes
    ''' it.
    ''' </summary>
    Dim strFld As String = ""
    ''' <summary>
    ''' Called with no argument, it processes the built-in list; otherwise tbl is split on single
    ''' spaces, so several tables can be given as "Coupon CouponDetail".
    ''' </summary>
    Public Sub UpdateDB(Optional tbl As String = "")
        Dim vTables() As String
        ' The built-in list is comma-separated while a caller's list is space-separated, so a
        ' table name containing a space cannot be passed through tbl.
        If tbl = "" Then
            vTables = Split("BarcodeProblem,BarcodeSetting,BrandItemMaster,CompanyName,CompanySetup,ContactBook,ContactBookDetail,Coupon,CouponDetail,CutOffMaster,DiscountMaster,EmailMaster,EmailSend,EnglishMarathi,Entries,Expenses,InvoiceReport,JobCard,Notifications,PackDetail,PackInformation,Path,POReportSizes,POReportSizewise,PriceChange,ProductMaster,ProductPriceList,PurchaseDetail,PurchaseInformation,PurchaseOrder,PurchaseOrderDetail,PurchaseReturn,PurchaseReturnDetail,PurchaseSale,RackMaster,RecieptDetail,Repair,ReportVAT,SalesDetail,SalesInformation,SalesReportInvoice,SettingInvoice,SizeMaster,SoftVersion,StockCheck,StockSerialNo,TaxMaster,tblBank,Transfer,Users,VendorOS,VendorOSDetail", ",")
        Else
            vTables = Split(tbl, " ")
        End If
        Dim vTbl() As String
        Dim strField As String = ""
        If UBound(vTables) >= 0 Then
            For i As Integer = 0 To UBound(vTables)
                ' tblClm returns Nothing for a name it has no spec for.
                vTbl = tblClm(vTables(i))
                ' Nothing is skipped, and so is a spec with exactly one entry (UBound 0);
                ' POReportSizes in the built-in list has no spec and is passed over.
                If vTbl IsNot Nothing AndAlso UBound(vTbl) <> 0 Then
                    ' An existing table is never recreated; its columns are checked one at a time,
                    ' and each check can issue its own ALTER TABLE.
                    If DoesTableExist(vTables(i)) Then
                        ' Runs once for every spec entry, and each DoesFieldExist call does its
                        ' own one-row SELECT on the table.
                        For k As Integer = 0 To UBound(vTbl)
                            DoesFieldExist(vTables(i), vTbl(k))
                        Next
                    Else
                        ' strField is declared outside the loop, so it must be reset for each new
                        ' table.
                        strField = ""
                        For j As Integer = 0 To UBound(vTbl)
                            ' The first character selects the type and the rest becomes the column
                            ' name, so every entry needs at least two characters.
                            Dim strLeftChar As Char = vTbl(j).Substring(0, 1)
                            ' Text(255) is also the fallback for any first letter other than i, w,
                            ' d or c. For example, "dsDate" in EnglishMarathi yields [sDate]
                            ' DateTime and "wtName" in Entries yields [tName] Text(255).
                            Dim strVType As String = "Text(255)"
                            If strLeftChar = "i" Then
                                strVType = "Number DEFAULT 0"
                            Else
                                If strLeftChar = "w" Then
                                    strVType = "Text(255)"
                                Else
                                    If strLeftChar = "d" Then
                                        strVType = "DateTime"
                                    Else
                                        If strLeftChar = "c" Then
                                            strVType = "Currency DEFAULT 0"
                                        End If
                                    End If
                                End If
                            End If
                            ' Column names are bracketed so that reserved words are allowed; for
                            ' example, "dDate" adds ",[Date] DateTime" and "cPaid" adds ",[Paid]
                            ' Currency DEFAULT 0".
                            strField = strField & ",[" & vTbl(j).Substring(1) & "] " & strVType
                        Next
                        ' Substring(1) drops the leading comma. For example, ",[BNo] Number
                        ' DEFAULT 0,[ProbDate] DateTime" becomes "([BNo] Number DEFAULT
                        ' 0,[ProbDate] DateTime)".
                        strField = "(" & strField.Substring(1) & ")"
                        ' The table name is not bracketed, unlike the column names, so it must be
                        ' a plain identifier.
                        Dim strQuerry As String = "CREATE TABLE " & vTables(i) & strField
                        Dim cmd As New OleDb.OleDbCommand(strQuerry, con)
                        cmd.ExecuteNonQuery()
                        ' Blocks the calling thread for two seconds after each table it creates.
                        System.Threading.Thread.Sleep(2000)
                        ' Shown once per created table, not once per run; tables that already
                        ' existed produce no message here.
                        MsgBox("Updation Complete.", , "Updation Complete.")
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns the spec for a table name by exact string comparison. Every If is evaluated, and
    ''' when none matches, the implicit return value stays Nothing, which UpdateDB treats as skip.
    ''' The entry order sets column order only when a table is newly created.
    ''' </summary>
    Public Function tblClm(ByVal tbl As String) As String()
        ' Each entry is a one-letter type prefix followed by the column name, and the lists
        ' contain no spaces because Split would keep them as part of the names.
        If tbl = "BarcodeProblem" Then tblClm = Split("iBNo,dProbDate,wProbTime,wProduct,wProblem", ",")
        If tbl = "BarcodeSetting" Then tblClm = Split("wPrinterName,cBS,wSettingName,wPaperSize,cWidth,cHeight,iLRows,iLCols,iSrNo,wBarData,iDoubleQuotes,wDType,cALeft,cATop,wLFont,cLFontSize,iLBold,iLItalic,iLUL,iLST,wLinkedTo,cRotate,cLWidth,cLHeight,cHorGap,wPriceChange,iPackDate,iBackColor,iPSHeight,iPSWidth", ",")
        If tbl = "BrandItemMaster" Then tblClm = Split("iBINo,wBrand,wItem,wColor,wSizes,wDetails,wRate", ",")
        If tbl = "CompanyName" Then tblClm = Split("iCompanyID,wCompanyName,wDescription,wAddress,wTelephone,wEmail,wWebSite,wPath,wCompanyInitial,wLetterHead,wCST,wVAT,wServiceTaxNo,wSignatory,wBarcodePrinter,wInvoicePrinter,wBarcodeSetting,wPC,wReportPath,wSaleFile,wInvoicePrinter2,wSaleDuplicateFile,wSaleTriplicateFile,wBackupPath,wPOPrinter", ",")
        If tbl = "CompanySetup" Then tblClm = Split("iCompanyID,iSerialNo,iSaleAmtOnDB,iPMRP,iPShopSalePer,iPShade,iSerialnEAN,iPrintViaLaser,iIMEI,iCM,iTaxExclusive,iFixSizeBill,wSalesPrintItem,iDuplicateTriplicate,iChallan,wChallanFile,wOriginalReportTitle,wDupReportTitle,wTripReportTitle,iInvoiceLongFormat,iShowSaleBillBeforePrint,wDifferSerial,iDiscountSalesReturn,iAutoOB,wBrandwise,wSaleParticular,iBatchwise,iGarmentTax,iHideSale", ",")
        If tbl = "ContactBook" Then tblClm = Split("iSrNo,wClientName,wCategory,wAddress,wCity,wStates,wEmailID,wZipcode,wCountry,wPhoneNo,wPerson,wBusiness,wOfficeNo,wVAT,wCST,dDate,wDOB,wAnniversary,iCreditLimit,iPoints,wCouponNo,wCtype,wValidFor,wCNo", ",")
        If tbl = "ContactBookDetail" Then tblClm = Split("iSrNo,wClientName,dDate,wTime,cPoints,wRefNo", ",")
        If tbl = "Coupon" Then tblClm = Split("iCNo,dFromDate,iValidFor,wCType,wCSubType,wName,wPhoneNo,cAmount,cOffer,cPercentage,wMemNo,wFilterCriteria,wFilterData,iInitalPoint,wProduct,iSaleDiscount,iMulti,iMultiPoint,wMainCategory,wCategory,wBrand,wDescription,iProdPoint,cUsedAmount,iUsedPoint", ",")
        If tbl = "CouponDetail" Then tblClm = Split("iCNo,wProductID,wProduct,cPercentage", ",")
        If tbl = "CutOffMaster" Then tblClm = Split("iSrNo,wCategory,iCutoff,wProductID", ",")
        If tbl = "DiscountMaster" Then tblClm = Split("wDiscountID,wProductID,dFrom,dTo,wType,cMRP,cDiscount,cAmount,wItem,wFreeItem,wFreeProductID,wVendor,wBillNo", ",")
        If tbl = "EmailMaster" Then tblClm = Split("iSrNo,dDate,wRecName,wEmailID,wDetails,wSendIt,wSendSelect,wSMS,wIMEI", ",")
        If tbl = "EmailSend" Then tblClm = Split("wEmailID,wName,wFileSend,dDate,dTime", ",")
        If tbl = "EnglishMarathi" Then tblClm = Split("iID,wEngWord,wMarWord,dsDate", ",")
        If tbl = "Entries" Then tblClm = Split("wSrNo,wBillNo,wDescription,wUser,dDate,wTime,wtName", ",")
        If tbl = "Expenses" Then tblClm = Split("iExpNo,dDate,wDetails,wAccount,cAmount,wPerson,wTime,iOB,iCashIn,wDrawer", ",")
        If tbl = "InvoiceReport" Then tblClm = Split("wName,wAddress,wInvoice,wDate,wParticulars,wQuantity,wRate,wAmount,wTotal,wMVAT,wMVATLabel,wGrandTotal,wRupees,wDiscount,cCash,cCashReturn,wTime,cDiscountTotal,cMRP,wWarranty,wIMEI,iCompanyID,wProductID,wsSize,wShade,wSGSTPer,cSGST,wHSN", ",")
        If tbl = "JobCard" Then tblClm = Split("iCNo,wClientName,wAddress,wLocation,wCName,wCDate,wCTime,wEName,wEDate,wETime,wAName,wADate,wATime,wLDate,wLTime,wProblem,wRemark,wClientType,cAmount,cBadDebt,cPaid,cBalance,cExpense,wStatus,wPhoneNo,wEmailID,wServiceType", ",")
        If tbl = "Notifications" Then tblClm = Split("iNNo,wMessage,wSentBy,wTo,wPerson", ",")
        If tbl = "PackDetail" Then tblClm = Split("iSrNo,wName,iPackNo,wProductID,cQuantity,cPurRate,cSaleRate,cAmount,iBarcodeCreated,iGray,iCompanyID,cSaleAmount,wExpDate,cDiscPer,cDisc,cTaxPer,cTax,iFreeQty,wBatchNo,wPurCode,iSale,cShopSalePer,cShopSale,wSGSTPer,cSGST", ",")
        If tbl = "PackInformation" Then tblClm = Split("iPackNo,dDate,wPackID,wProduct,cPackQty,wCompanyID,wUser,wEditUser,wRemark", ",")
        If tbl = "Path" Then tblClm = Split("wProgram,wPath", ",")
        If tbl = "POReportSizewise" Then tblClm = Split("wName,iPONo,wPODate,wPattern,wColor,wCup,i30,i32,i34,i36,i38,i40,i42,i44,i46,i48,i50,iS,iM,iL,iXL,i2XL,i3XL,i4XL,i5XL,wTotal", ",")
        If tbl = "PriceChange" Then tblClm = Split("iTransaction,wProductID,wSerialNo,wDescription,cMRP,cChanged,dDate,wTime", ",")
        If tbl = "ProductMaster" Then tblClm = Split("wProductID,wMainCategory,wCategory,wBrand,wSSize,wStyleCode,wDescription,wShade,cQuantity,cInnerQty,cGQty,cApproval,iPicSize,wBarcode,iCutOff,wMarCategory,wMarBrand,wMarSize,wMarDescription,iLoose,wLastSold,iWarranty,iServiceAfter,wBatch,iTaxChangeAfter,wCGSTPer,cCGST,wSGSTPer,cSGST,wCGSTPerAfter,cCGSTAfter,wSGSTPerAfter,cSGSTAfter,wHSNCode", ",")
        If tbl = "ProductPriceList" Then tblClm = Split("iPNo,wProductID,cPurRate,cMRP,cShopSale,wTax,iTransaction,dBillDate,wBarcode,wSGST", ",")
        If tbl = "PurchaseDetail" Then tblClm = Split("iTransaction,iSrNo,wName,wBillNo,wProductID,cQuantity,cPurRate,cSaleRate,cShopSalePer,cShopSale,cAmount,iBarcodeCreated,iGray,iCompanyID,cSaleAmount,wExpDate,cDiscPer,cDisc,wTaxPer,cTax,iFreeQty,wBatchNo,wPurCode,iSale,wParticulars,wSGSTPer,cSGST,wBarcode", ",")
        If tbl = "PurchaseInformation" Then tblClm = Split("iTransaction,wName,wAddress,wBillNo,dDate,cTotal,wMVATLabel,cMVAT,iDiscountPercent,cDiscount,cOthers,cGrandTotal,wDueDate,wCompanyID,cPaid,cBalance,wChequeNo,wUser,wEditUser,cShopSalePer,cGRAmt,cTotalSaleAmt,iCreditDay", ",")
        If tbl = "PurchaseOrder" Then tblClm = Split("iTransaction,wName,wAddress,dDate,cGrandTotal,wExpDate,wCompanyID,wUser,wEditUser,wStatus", ",")
        If tbl = "PurchaseOrderDetail" Then tblClm = Split("iTransaction,iSrNo,wName,wProductID,cQuantity,cPurRate,iCompanyID,iFreeQty,wParticulars", ",")
        If tbl = "PurchaseReturn" Then tblClm = Split("iPRNo,iTransaction,wPRName,wBillNo,dPRDate,wPRTime,wStatus,wPerson,wAction,wExpectedDate,cGrandtotal,cPaid,cBalance", ",")
        If tbl = "PurchaseReturnDetail" Then tblClm = Split("iPRNo,wProductID,iQuantity,cTax,cDiscount,cAmount,cDisc,cPurRate,wSerialNo,wParticulars", ",")
        If tbl = "PurchaseSale" Then tblClm = Split("wName,iPurQty,cPurAmt,iSaleQty,cSaleAmt,cInvAmt,wDate,wBillNo,wItem,wProductID,cOB,wCustName,wInvoiceNo", ",")
        If tbl = "RackMaster" Then tblClm = Split("wRackNo,wBarcode,wParticular,wQuantity,wProductID", ",")
        If tbl = "RecieptDetail" Then tblClm = Split("iRecieptNo,wBillNo,dBillDate,wName,cAmount,cPaid,cBalance,dRecieptDate,wPerson,wChequeNo,cRecieptAmount,iSale,wUser,wEditUser,dCheqDate", ",")
        If tbl = "Repair" Then tblClm = Split("wBillNo,wWindow,wRemark,wFix,wName,wProductID,dDate,dTime", ",")
        If tbl = "ReportVAT" Then tblClm = Split("wSrNo,wName,wAddress,dDate,wBillNo,cTax,wTaxPer,cAmount", ",")
        If tbl = "SalesDetail" Then tblClm = Split("iSrNo,wInvoiceNo,wProductID,wSerialNo,wParticulars,cQuantity,cMRP,cRate,cAmount,wName,wAddress,wCompanyID,wMargin,wFree,iDiscountPer,cDiscount,dEditDate,dEditTime,cTax,wTaxPer,cShopSalePer,cShopSale,wIMEI,wSGSTPer,cSGST,wBarcode", ",")
        If tbl = "SalesInformation" Then tblClm = Split("wInvoiceNo,dDate,wTime,cTotal,wMVATLabel,cMVAT,cDiscountPercent,cDiscount,cGrandTotal,cMargin,wAddress,wCreditCardNo,cPaid,cBalance,wStatus,iCompanyID,wName,wUser,wEditUser,wCST,wVAT,wNaration,dDueDate,iCreditDay,iEditBill,cCash,cCashReturn,wPC,iPoints,cTotalQty,cAmountSaved,wSeller,iApproval,cCC,wPrevApproval,wPI,iHide", ",")
        If tbl = "SalesReportInvoice" Then tblClm = Split("wInvoiceNo,dDate,dTime,cTotal,wMVATLabel,cMVAT,iDiscountPercent,cDiscount,cGrandTotal,cMargin,wAddress,wCreditCardNo,cPaid,cBalance,wStatus,wCompanyID,wName,wUser,wEditUser,wCST,wVAT,wNaration,dDueDate,iCreditDay,iEditBill,cSold,cReturned,cCC,cCash", ",")
        If tbl = "SettingInvoice" Then tblClm = Split("wPrinterName,wSettingName,wPaperSize,cWidth,cHeight,iLRows,iLCols,iSrNo,wBarData,iCenterAlign,wDType,cALeft,cATop,wLFont,cLFontSize,iLBold,iLItalic,iLUL,iLST,wLinkedTo,iRotate,iFromSrNo,wDataPos,iDiscount,iDataLen,cLWidth,cLHeight", ",")
        If tbl = "SizeMaster" Then tblClm = Split("iSrNo,wCategory,wsSize,wMainCategory", ",")
        If tbl = "SoftVersion" Then tblClm = Split("iID,wSoftChange,dDate,dTime,iSoftInstall,wWinForm,wETA,wTockenNo,iNeeds,wUpdateName,wUDate,wEmailID,wFilePath", ",")
        If tbl = "StockCheck" Then tblClm = Split("wProductID,wBarcode,iQuantity,iScanQty,iRemQty,wRemark,dSCDate,wSCTime,wSCUser,wProduct,cAmount,cWSP,iPcs,wSerialNo,dDate,wTime", ",")
        If tbl = "StockSerialNo" Then tblClm = Split("wProductID,wSerialNo,wBarcode,iFlag,iJobNo,wInvoiceNo,wOfficeID,iJobSrNo,wIMEI1,wIMEI2,iPackNo", ",")
        If tbl = "TaxMaster" Then tblClm = Split("iSrNo,wCategory,wTaxName,cTaxRate", ",")
        If tbl = "tblBank" Then tblClm = Split("wBankCode,wCompName,wBankName,wShortForm,wPlace,wAddress,wPhone1,wPhone2,wRemarks,wSettings,wCompanyID", ",")
        If tbl = "Transfer" Then tblClm = Split("wTransferNo,dDate,dTime,wName,wDesignation,wRemark,wVendorName,wBillNo,wAccYear,iTransfer", ",")
        If tbl = "Users" Then tblClm = Split("iUID,wName,wDOB,wUserName,wPassword,wType,iFile,iCompany,iWindowTheme,iMasters,iProduct,iSize,iUserMaster,iTaxMaster,iTelephone,iPurchase,iInvoice,iSR,iPR,iSV,iCB,iRPurchase,iRInvoice,iRS,iRST,iRBank,iRBS,iRCA,iBE,iExpense,iOS,iCOS,iVOS,iDiscount,iBank,iCoff,iSO,wSaleDelete,wSaleEdit,wPurDelete,wPurEdit,iProgram,iTrans,iReports,iSaleDelAll,iSaleEditAll,iPurDelAll,iPurEditAll,iSaleUnpaid,iSaleDiscount,iSaleCommission,iChangeMRP,iStock,iScrap,iPriceList,iEmail,iCoupon,iPO,iJobCard,iPacking,iTSale,iTPurchase,iTStock,iDECD,iDatabaseDesign,iShowHidden,iSaleDateChange,iDashboard", ",")
        If tbl = "VendorOS" Then tblClm = Split("iRNo,wVName,dPayDate,wRemark,wMode,wDetails,wCheqDate,cAmount,iPurchase,cDrawerCash", ",")
        If tbl = "VendorOSDetail" Then tblClm = Split("iRNo,wTransaction,cGrandtotal,cBalance,cAmount", ",")
    End Function
    ''' <summary>
    ''' Queries the Tables schema collection instead of selecting from the table, so a missing table
    ''' gives False rather than an error.
    ''' </summary>
    Public Function DoesTableExist(tblName As String) As Boolean
        ' The four restrictions are catalog, schema, table name and table type; only the name is
        ' fixed, so a table of any type with that name counts.
        Dim da As DataTable = con.GetSchema("Tables", New String(3) {Nothing, Nothing, tblName, Nothing})
        If Not da.Rows.Count = 0 Then
            DoesTableExist = True
        Else
            DoesTableExist = False
        End If
        da.Dispose()
    End Function
    ''' <summary>
    ''' Rebuilds prefixed entries from an existing table, the reverse of the mapping in UpdateDB.
    ''' For example, a Decimal column "Paid" becomes ",cPaid". strFld is cleared at the start of
    ''' each call and returned. Columns of any other .NET type are left out.
    ''' </summary>
    Public Function FieldExist(tblName As String) As String
        strFld = ""
        Dim strf As New DataTable
        ' TOP 1 limits the read to at most one row, because only the column types of the result
        ' are used; the table name is concatenated unbracketed.
        Dim strSQL As String = "Select TOP 1 * from " & tblName
        Dim da As New OleDb.OleDbDataAdapter(strSQL, con)
        da.Fill(strf)
        For Clm = 0 To strf.Columns.Count - 1
            ' DataType.Name is the .NET type reported for the column, for example String for a
            ' text column; Double, Boolean and other types fall through every branch and are
            ' omitted.
            If strf.Columns(Clm).DataType.Name = "String" Then
                strFld = strFld & ",w" & strf.Columns(Clm).ToString
            Else
                If strf.Columns(Clm).DataType.Name = "Decimal" Then
                    strFld = strFld & ",c" & strf.Columns(Clm).ToString
                Else
                    If strf.Columns(Clm).DataType.Name = "Int32" Then
                        strFld = strFld & ",i" & strf.Columns(Clm).ToString
                    Else
                        If strf.Columns(Clm).DataType.Name = "DateTime" Then strFld = strFld & ",d" & strf.Columns(Clm).ToString
                    End If
                End If
            End If
        Next Clm
        FieldExist = strFld
        strf.Dispose()
    End Function
    ''' <summary>
    ''' Brings one column of an existing table in line with its prefixed spec entry fldName. It adds
    ''' the column when missing, otherwise alters it when its current type, mapped back to the same
    ''' type strings, differs. The table must exist, because the SELECT below fails otherwise.
    ''' </summary>
    Public Sub DoesFieldExist(tblName As String, fldName As String)
        Dim tmpt As New DataTable
        ' The same one-row read as FieldExist, used here only to learn the column names and types.
        Dim strSQL As String = "Select TOP 1 * from " & tblName
        Dim da As New OleDb.OleDbDataAdapter(strSQL, con)
        da.Fill(tmpt)

        ' For example, "iBNo" gives the column name BNo and, from the prefix, the type Number
        ' DEFAULT 0.
        Dim strfname As String = fldName.Substring(1)
        Dim strfType As String = "Text(255)"
        If Mid(fldName, 1, 1) = "i" Then
            strfType = "Number DEFAULT 0"
        Else
            If Mid(fldName, 1, 1) = "w" Then
                strfType = "Text(255)"
            Else
                If Mid(fldName, 1, 1) = "d" Then
                    strfType = "DateTime"
                Else
                    If Mid(fldName, 1, 1) = "c" Then
                        strfType = "Currency DEFAULT 0"
                    End If
                End If
            End If
        End If

        ' IndexOf returns -1 when the result has no column of that name, which selects the add
        ' branch.
        Dim i As Integer = tmpt.Columns.IndexOf(strfname)
        Dim tType As String
        If i = -1 Then
            ' Adds the column with the type chosen from the prefix, then pauses two seconds before
            ' continuing.
            Dim cmd As New OleDb.OleDbCommand("ALTER TABLE " & tblName & " ADD [" + strfname + "] " & strfType, con)
            cmd.ExecuteNonQuery()
            System.Threading.Thread.Sleep(2000)
            ' Only numeric (i) and currency (c) columns are handed to UpdateDetails, with 0 and an
            ' empty string as the last two arguments; text and date columns are not.
            If Mid(fldName, 1, 1) = "i" Then
                UpdateDetails(tblName, fldName, 0, "")
            Else
                If Mid(fldName, 1, 1) = "c" Then
                    UpdateDetails(tblName, fldName, 0, "")
                End If
            End If
            ' MessageBox.Show is modal, so a dialog appears and must be closed for every column
            ' added.
            MessageBox.Show("Table :" & tblName & "new fld: " & strfname & " type: " & strfType)
        Else
            ' Maps the reported .NET type back to the type strings chosen above so the two can be
            ' compared as text; every text column maps to Text(255) whatever its width, so width
            ' differences are not detected.
            tType = tmpt.Columns(strfname).DataType.Name
            If tType = "String" Then
                tType = "Text(255)"
            Else
                If tType = "Decimal" Then
                    tType = "Currency DEFAULT 0"
                Else
                    ' Both Int32 and Double count as Number, so a numeric column of either size
                    ' matches an i entry without an ALTER.
                    If tType = "Int32" Or tType = "Double" Then
                        tType = "Number DEFAULT 0"
                    Else
                        ' Types outside these five keep their .NET name, which never equals a
                        ' prefix type, so the ALTER below runs for them.
                        If tType = "DateTime" Then tType = "DateTime"
                    End If
                End If
            End If
        End If
        ' On the add branch tType is still Nothing, which VB compares as an empty string, so a
        ' column added just above also gets an ALTER COLUMN to the same type. Example: spec
        ' "cPaid" against an existing Int32 column Paid compares "Currency DEFAULT 0" with "Number
        ' DEFAULT 0", so Paid is altered to Currency.
        If strfType <> tType Then
            Dim cmd As New OleDb.OleDbCommand("ALTER TABLE " & tblName & " ALTER COLUMN [" + strfname + "] " & strfType, con)
            cmd.ExecuteNonQuery()
            System.Threading.Thread.Sleep(2000)
        End If
        tmpt.Dispose()
    End Sub
End Module
