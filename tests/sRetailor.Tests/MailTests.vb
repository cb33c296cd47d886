' Mail: the daily summary sent when the main window closes, and a supplier's bill imported from the mailbox, both through
' the loopback servers that .ci/services.sh starts (SMTP on port 25, POP3 on 110, no TLS).
Imports MimeKit

Public Class MailTests
    ''' <summary>
    ''' The app's mail settings, whose SMTP host and port are used to send the supplier's bill.
    ''' </summary>
    Private ReadOnly mail As Global.sRetailor.My.MySettings = Global.sRetailor.My.MySettings.Default

    Public Sub New()
        LoopbackMail()
        FreshDatabase()
        strCompanyID = GetColumnData("CompanyID", "CompanyName")
        strUName = "admin"
    End Sub

    <Fact>
    Public Sub ClosingMainWindowMailsTheDaysSummaryToTheDailyRecipient()
        ' A unique address each run, so Mailbox(owner).Single sees only the mail from this close.
        Dim owner As String = "owner" & Now.Ticks & "@shop.example"
        ' A sale dated today, 1575 in total with 75 outstanding, gives the summary's sale line.
        SaveDetails("SalesInformation", "wInvoiceNo,dDate,cGrandtotal,cBalance", "1~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~1575~75")
        Dim main As mdiMain = LogIn()
        ' the recipient saved in Masters > E-mail with DAILY in its Details
        Dim list As frmEmail = Opened(Of frmEmail)(main.lblEmail)
        list.cmdAdd.PerformClick()
        list.txtName.Text = "OWNER"
        ' DAILY in Details is what makes this contact the summary's recipient.
        list.cboDetails.Text = "DAILY"
        list.txtEmail.Text = owner
        Answered(Sub() list.cmdSave.PerformClick())
        list.btclose.PerformClick()
        CloseMain(main, True)
        ' Single fails if the summary was sent more than once or not at all.
        Dim sent As MimeMessage = Mailbox(owner).Single
        Assert.StartsWith("s-Retailor Today's Summary: ", sent.Subject)
        Assert.Contains("Total Sale: Grandtotal: 1575 Balance: 75", sent.TextBody)
    End Sub

    <Fact>
    Public Sub SupplierBillMailIsImportedAsPurchase()
        Using smtp As New Net.Mail.SmtpClient(mail.SmtpHost, mail.SmtpPort)
            ' Each line of the body ends with @@, and an item line separates Barcode, Item, Q, M
            ' and R with /\; the two rates, 800 and 700, make the 1500 total.
            smtp.Send("supplier@cedar.example", "importbox@mail.example", "Lexicon Export",
                "InvoiceNo: 004512@@" & vbCrLf & "Total: 1500@@" & vbCrLf & "Discount: 0@@" & vbCrLf & "TaxType: GST 5%@@" & vbCrLf &
                "Tax: 75@@" & vbCrLf & "Grandtotal: 1575@@" & vbCrLf &
                "Barcode:1000010001/\Item:SHIRT~CEDAR~FORMAL~CS~101~40/\Q:1/\M:1299/\R:800@@" & vbCrLf &
                "Barcode:1000020001/\Item:TROUSER~CEDAR~CASUAL~CT~205~32/\Q:1/\M:1099/\R:700@@" & vbCrLf)
        End Using
        ' The mailbox is read and the result dropped before the import fetches the bill.
        Mailbox("importbox@mail.example")
        Dim f As New frmPurchaseSize
        f.Show()
        f.btnImport.PerformClick()
        Answered(Sub() f.btnAuto.PerformClick())
        f.Dispose()
        ' The grand total 1575 is the 1500 of the two detail rows plus the 75 tax.
        Assert.Equal(1575, Val(GetColumnData("Grandtotal", "PurchaseInformation", "BillNo='004512' AND Name='CEDAR TEXTILES'")))
        Assert.Equal("2", GetColumnData("COUNT(*)", "PurchaseDetail", "BillNo='004512'"))
        Assert.Equal(1500, Val(GetColumnData("SUM(Amount)", "PurchaseDetail", "BillNo='004512'")))
    End Sub
End Class
