' Mail: the daily summary sent when the main window closes, and a supplier's bill imported from the mailbox, both through
' the loopback servers that .ci/services.sh starts (SMTP on port 25, POP3 on 110, no TLS).
Imports MailKit.Net.Pop3
Imports MimeKit

Public Class MailTests
    Private ReadOnly mail As Global.sRetailor.My.MySettings = Global.sRetailor.My.MySettings.Default

    Public Sub New()
        mail("SmtpHost") = "127.0.0.1"
        mail("SmtpPort") = 25
        mail("SmtpSsl") = False
        mail("PopHost") = "127.0.0.1"
        mail("PopPort") = 110
        mail("PopSsl") = False
        FreshDatabase()
        strCompanyID = GetColumnData("CompanyID", "CompanyName")
        strUName = "admin"
    End Sub

    ''' <summary>The messages in the user's POP3 mailbox, waiting up to 10 seconds for the first to arrive.</summary>
    Private Function Mailbox(ByVal user As String) As List(Of MimeMessage)
        Using pop As New Pop3Client()
            For wait As Integer = 1 To 50
                pop.Connect(mail.PopHost, mail.PopPort, mail.PopSsl)
                pop.Authenticate(user, "any")
                If pop.Count > 0 Then Return pop.GetMessages(0, pop.Count).ToList
                pop.Disconnect(True)
                Threading.Thread.Sleep(200)
            Next
        End Using
        Return New List(Of MimeMessage)
    End Function

    <Fact>
    Public Sub ClosingMainWindowMailsTheDaysSummaryToTheDailyRecipient()
        Dim owner As String = "owner" & Now.Ticks & "@shop.example"
        SaveDetails("SalesInformation", "wInvoiceNo,dDate,cGrandtotal,cBalance", "1~" & FormatDateTime(Date.Today, DateFormat.ShortDate) & "~1575~75")
        Dim main As mdiMain = LogIn()
        ' the recipient saved in Masters > E-mail with DAILY in its Details
        Click(main.lblEmail)
        Dim list As frmEmail = Application.OpenForms.OfType(Of frmEmail).Single
        list.cmdAdd.PerformClick()
        list.txtName.Text = "OWNER"
        list.cboDetails.Text = "DAILY"
        list.txtEmail.Text = owner
        Answered(Sub() list.cmdSave.PerformClick())
        list.btclose.PerformClick()
        CloseMain(main, True)
        Dim sent As MimeMessage = Mailbox(owner).Single
        Assert.StartsWith("s-Retailor Today's Summary: ", sent.Subject)
        Assert.Contains("Total Sale: Grandtotal: 1575 Balance: 75", sent.TextBody)
    End Sub

    <Fact>
    Public Sub SupplierBillMailIsImportedAsPurchase()
        Using smtp As New Net.Mail.SmtpClient(mail.SmtpHost, mail.SmtpPort)
            smtp.Send("supplier@cedar.example", "importbox@mail.example", "Lexicon Export",
                "InvoiceNo: 004512@@" & vbCrLf & "Total: 1500@@" & vbCrLf & "Discount: 0@@" & vbCrLf & "TaxType: GST 5%@@" & vbCrLf &
                "Tax: 75@@" & vbCrLf & "Grandtotal: 1575@@" & vbCrLf &
                "Barcode:1000010001/\Item:SHIRT~CEDAR~FORMAL~CS~101~40/\Q:1/\M:1299/\R:800@@" & vbCrLf &
                "Barcode:1000020001/\Item:TROUSER~CEDAR~CASUAL~CT~205~32/\Q:1/\M:1099/\R:700@@" & vbCrLf)
        End Using
        Mailbox("importbox@mail.example")
        Dim f As New frmPurchaseSize
        f.Show()
        f.btnImport.PerformClick()
        Answered(Sub() f.btnAuto.PerformClick())
        f.Dispose()
        Assert.Equal(1575, Val(GetColumnData("Grandtotal", "PurchaseInformation", "BillNo='004512' AND Name='CEDAR TEXTILES'")))
        Assert.Equal("2", GetColumnData("COUNT(*)", "PurchaseDetail", "BillNo='004512'"))
        Assert.Equal(1500, Val(GetColumnData("SUM(Amount)", "PurchaseDetail", "BillNo='004512'")))
    End Sub
End Class
