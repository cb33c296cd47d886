Imports System.Drawing.Drawing2D
Imports System.Net.Mail
Imports System.Net
Imports System.Data.OleDb
Imports System.Text
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.IO
Imports System.Web.Services
Imports Microsoft.Win32
Imports System.Management
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms

Partial Public Class mdiMain
    Inherits System.Windows.Forms.Form

#Region "ComponentFacility"
    ''' <summary>
    ''' Runs on the BackgroundWorker thread and only fills form-level fields for the day picked in
    ''' dtpDate. It never touches a control's Text. bwDB_RunWorkerCompleted copies these fields onto
    ''' the dashboard and then starts this method again, so the two handlers form a continuous
    ''' refresh cycle.
    ''' </summary>
    Public Sub bwDB_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwDB.DoWork

        ' Exiting early still raises RunWorkerCompleted. The dashboard then shows the previous
        ' cycle's values, and the worker is restarted, so the cycle keeps polling until the
        ' connection opens.
        If con.State = ConnectionState.Closed Then
            Exit Sub
        End If

        ' One command object serves several scalar counts; only its CommandText is swapped between
        ' calls.
        Dim cmd As New OleDbCommand

        cmd.Connection = con
        ' The date goes into a #...# literal in month/day/year order, which is the form the OLE DB
        ' date comparison here is written for.
        cmd.CommandText = "SELECT Count(*) FROM Entries WHERE Date = #" & Format(dtpDate.Value, "MM/dd/yyyy") & "# AND [Description] = 'Invoice Deleted'"
        ' Count(*) comes back as a number; it is turned into a string and run through Val to store
        ' it in the numeric field.
        BD = Val(cmd.ExecuteScalar.ToString())
        cmd.CommandText = "SELECT Count(*) FROM Entries WHERE Date = #" & Format(dtpDate.Value, "MM/dd/yyyy") & "# AND [Description] = 'Invoice Edited'"
        SBE = Val(cmd.ExecuteScalar.ToString())
        ' The % wildcards make LIKE match any log description that contains the phrase. The tName
        ' filter keeps only entries logged against the SalesDetail table.
        cmd.CommandText = "SELECT Count(*) FROM Entries WHERE Date = #" & Format(dtpDate.Value, "MM/dd/yyyy") & "# AND [Description] LIKE '%Item Deleted%' AND tName='SalesDetail'"
        IRS = Val(cmd.ExecuteScalar.ToString())

        ' Cleared on every cycle so drawer totals from the previous pass are not appended again.
        CashDrawer = ""

        ' Lists each drawer that has at least one expense row on the chosen day; each drawer is
        ' then summed separately below.
        Dim da As New OleDbDataAdapter("SELECT DISTINCT Drawer FROM Expenses WHERE Date = #" & Format(dtpDate.Value, "MM/dd/yyyy") & "#", con)
        Dim ds As New DataSet
        da.Fill(ds)

        If ds.Tables(0).Rows.Count > 0 Then

            Dim i As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1

                ' The drawer's net is money in (CashIn=1) minus money out (CashIn=0). Apostrophes
                ' are doubled so a drawer name like O'Neil stays a valid SQL literal. For example,
                ' 500 in and 120 out gives 380.
                Dim temp As Integer = GetColumnData("SUM(Amount)", "Expenses", "Drawer='" & ds.Tables(0).Rows(i).Item(0).ToString().Replace("'", "''") & "' AND Date = #" & Format(dtpDate.Value, "MM/dd/yyyy") & "# AND CashIn=1")
                temp -= Val(GetColumnData("SUM(Amount)", "Expenses", "Drawer='" & ds.Tables(0).Rows(i).Item(0).ToString().Replace("'", "''") & "' AND Date = #" & Format(dtpDate.Value, "MM/dd/yyyy") & "# AND CashIn=0"))
                ' Each net total is prefixed with a backslash, so two drawers with 380 and 75
                ' build "\380\75".
                CashDrawer &= "\" & temp

            Next

            ' Drops the leading backslash, turning "\380\75" into "380\75". This only runs when
            ' rows exist, so a day with no expenses leaves CashDrawer as "".
            CashDrawer = CashDrawer.Substring(1)

        End If

        ' Approval=0 and Approval=1 split the day's sold quantity into plain sales and sales on
        ' approval.
        SaleQty = GetColumnData("SUM(TotalQty)", "SalesInformation", "Date = #" & Format(dtpDate.Value, "MM/dd/yyyy") & "# AND Approval=0")
        AprlQty = GetColumnData("SUM(TotalQty)", "SalesInformation", "Date = #" & Format(dtpDate.Value, "MM/dd/yyyy") & "# AND Approval=1")

        ' No date condition here, so this is the quantity on approval across all dates.
        AprlQtyStill = GetColumnData("SUM(TotalQty)", "SalesInformation", "Approval=1")

        ' The comma-separated tables plus the Transaction equality in the condition act as an
        ' inner join between detail and header rows.
        PurQty = GetColumnData("SUM(Quantity)", "PurchaseDetail,PurchaseInformation", "PurchaseDetail.Transaction=PurchaseInformation.Transaction AND Date = #" & Format(dtpDate.Value, "MM/dd/yyyy") & "#")
        ' Return lines are stored with negative quantities, so this sum is zero or negative.
        SaleReturnQty = GetColumnData("SUM(Quantity)", "SalesDetail,SalesInformation", "SalesDetail.InvoiceNo=SalesInformation.InvoiceNo AND Date = #" & Format(dtpDate.Value, "MM/dd/yyyy") & "# AND Quantity<0")
        ' The trailing period is part of the matched description text, so the log entry must be
        ' written with it.
        PurDel = GetColumnData("Count(*)", "Entries", "Date = #" & Format(dtpDate.Value, "MM/dd/yyyy") & "# AND [Description] = 'Bill Deleted.'")
        cmd.CommandText = "SELECT Count(*) FROM Entries WHERE Date = #" & Format(dtpDate.Value, "MM/dd/yyyy") & "# AND [Description] LIKE '%Item Deleted%' AND tName='PurchaseDetail'"
        PurIR = Val(cmd.ExecuteScalar.ToString())
        PurEdit = GetColumnData("Count(*)", "Entries", "Date = #" & Format(dtpDate.Value, "MM/dd/yyyy") & "# AND [Description] = 'Bill Edited' AND tName='PurchaseInformation'")
        ' UCase makes the status match regardless of how its letters were cased when stored.
        UDSale = GetColumnData("Count(*)", "SalesInformation", "UCase(Status) = 'UNDELIVERED'")

        BarProb = GetColumnData("Count(*)", "BarcodeProblem", "")

        ServicePending = GetColumnData("Count(*)", "JobCard", "Status='Pending'")
        ' Products whose CutOff is 0 are left out, so only items with a set threshold that stock
        ' has reached or fallen below are counted.
        CutOff = GetColumnData("COUNT(*)", "ProductMaster", "Quantity<=CutOff AND CutOff <>0")

        ' The update check runs only if a cycle reads the clock during second 0 of minute 0. Once
        ' blnVesion is True it is not repeated.
        If TimeOfDay.Minute = 0 And TimeOfDay.Second = 0 Then
            If blnVesion = False Then
                If (CheckForInternetConnection()) Then
                    ' From here on, any error in this method, including one thrown by
                    ' UpdatesAvail, is passed over and execution continues at the next statement.
                    On Error Resume Next
                    ' Cleared first so the completed handler shows the update label only when this
                    ' check finds a message.
                    strBody = ""
                    UpdatesAvail()
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Connects to the POP3 server named in My.Settings and logs in. It then looks through the
    ''' mailbox for an update message and leaves that message's plain-text body in strBody.
    ''' </summary>
    Private Function UpdatesAvail() As Boolean
        Dim y As Boolean = False
        Dim pop3Client As OpenPop.Pop3.Pop3Client
        Try
        If pop3Client Is Nothing Then
            pop3Client = New OpenPop.Pop3.Pop3Client()
            pop3Client.Connect(My.Settings.PopHost, My.Settings.PopPort, My.Settings.PopSsl)
            pop3Client.Authenticate(My.Settings.MailUser, My.Settings.MailPassword)
        Else
        End If
        Dim messageCount As Integer = pop3Client.GetMessageCount()
        Dim count As Integer = 0
        ' Walks message numbers from the highest down to 1, so the first match found is the one
        ' with the highest number.
        For i As Integer = messageCount To 1 Step -1
            Dim message As OpenPop.Mime.Message = pop3Client.GetMessage(i)
            ' InStr is 1-based and Substring is 0-based, so passing the colon's position starts
            ' the text just after it. For "Abc:2.1", InStr gives 4 and Substring(4) gives "2.1". A
            ' subject with no colon gives 0, and the whole subject is compared. And evaluates both
            ' sides.
            If message.Headers.Subject.Contains("s-Retailor Updates:") And (message.Headers.Subject.Substring(InStr(message.Headers.Subject, ":", CompareMethod.Text)) <> strVersion) Then
                Dim body As OpenPop.Mime.MessagePart = message.FindFirstPlainTextVersion()
                ' Only the first matching message's body is kept; Exit For ends the scan.
                strBody = body.GetBodyAsText()
                Exit For
            End If
            count = count + 1
        Next
        Finally
            ' Finally releases the client even when Connect, Authenticate or a fetch throws. The
            ' exception then reaches bwDB_DoWork, where On Error Resume Next carries on.
            If pop3Client IsNot Nothing Then pop3Client.Dispose()
        End Try
        Return y
    End Function

    ''' <summary>
    ''' Runs on the UI thread after each DoWork pass, so control updates belong here rather than in
    ''' the worker. Numeric fields are converted implicitly to button and label text.
    ''' </summary>
    Private Sub bwDB_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwDB.RunWorkerCompleted

        lblCutOff.Text = CutOff
        lblSD.Text = BD
        lblSIR.Text = IRS
        lblSBE.Text = SBE
        btnPurchase.Text = PurQty
        btnSaleApproval.Text = AprlQty
        btnSaleQty.Text = SaleQty
        lblPurD.Text = PurDel
        lblPIR.Text = PurIR
        lblPurE.Text = PurEdit
        btnSApproval.Text = AprlQtyStill
        btnUDSale.Text = UDSale
        lblBarcodeProb.Text = BarProb
        btnService.Text = ServicePending
        Dim SaleAmtOnDB As Integer
        ' CompanySetup is read for the current strCompanyID on every cycle. A value of 1 shows the
        ' per-drawer totals; any other value hides them.
        SaleAmtOnDB = GetColumnData("SaleAmtOnDB", "CompanySetup", "CompanyID=" & strCompanyID & "")
        If SaleAmtOnDB = 1 Then
            btnCashBook.Visible = True
            ' Shows the backslash-separated drawer nets, e.g. "380\75", in the order the DISTINCT
            ' query returned the drawers.
            btnCashBook.Text = CashDrawer
            lblDC.Visible = True
        Else
            btnCashBook.Visible = False
            lblDC.Visible = False
        End If

        btnSaleReturn.Text = SaleReturnQty

        ' strBody is non-empty only when UpdatesAvail found a message. Setting blnVesion stops
        ' later hourly checks, so the label keeps its text.
        If strBody <> "" Then
            ' Chr(13) & Chr(10) is a CR LF pair, placing the message body on the line below the
            ' heading.
            lblNewUpdation.Text = "New Updatation" & Chr(13) & Chr(10) & strBody
            lblNewUpdation.Visible = True
            blnVesion = True
        Else
            lblNewUpdation.Visible = False
        End If

        ' This must stay last. RunWorkerAsync throws if the worker is still busy, and by the time
        ' this handler runs the worker has finished.
        bwDB.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Toggles ctrl.Visible inside a loop whose condition depends on the stopwatch's elapsed
    ''' milliseconds; Timer1 calls it with lblSoftwareUpdate.
    ''' </summary>
    Private Sub BlinkControl(ByVal ctrl As Control)
        Dim st As New Stopwatch
        st.Reset()
        st.Start()

        Do While st.ElapsedMilliseconds = 100000

            If ctrl.Visible Then
                ctrl.Visible = False
            Else
                ctrl.Visible = True
            End If

        Loop

    End Sub

#End Region


#Region "Navigation"
    'Navigation


    Private Sub picCashVoucher_Click(sender As Object, e As EventArgs) Handles lblCashVoucher.Click

        ' ViewChildForm opens the form, and the label turns Brown to mark the entry as opened;
        ' most navigation handlers below follow the same pattern.
        ViewChildForm(frmCashVoucher)
        lblCashVoucher.ForeColor = Color.Brown

    End Sub

    Private Sub picSizes_Click(sender As Object, e As EventArgs) Handles lblSizes.Click

        ViewChildForm(frmSizes)
        lblSizes.ForeColor = Color.Brown

    End Sub


    Private Sub picProductMaster_Click(sender As Object, e As EventArgs) Handles lblStock.Click

        ViewChildForm(frmProductMaster)
        lblStock.ForeColor = Color.Brown


    End Sub

    ''' <summary>
    ''' Creates a new frmSale on each click instead of reusing one, so several sale windows can be
    ''' open at once inside this MDI parent.
    ''' </summary>
    Private Sub picSale_Click(sender As Object, e As EventArgs) Handles lblSale.Click

        Dim abc As New frmSale
        abc.MdiParent = Me
        abc.StartPosition = FormStartPosition.CenterParent

        pnlDB.Visible = False

        abc.Show()

        ' pnlInfo takes the width left beside the sale form, less a 40-pixel margin. With a
        ' 1366-wide main form and a 900-wide sale form, that is 426.
        pnlInfo.Width = Me.Width - abc.Width - 40

        lblSale.ForeColor = Color.Brown

        ' Only the first sale window is pinned to the top-left corner; iSaleWin counts the sale
        ' windows opened so far.
        If iSaleWin = 0 Then
            abc.Top = 0
            abc.Left = 0
        End If
        iSaleWin = iSaleWin + 1

        pnlSale.Visible = True
        pnlPurchase.Visible = False

        pnlSale.BringToFront()

    End Sub

    Private Sub picTax_Click(sender As Object, e As EventArgs) Handles lblTax.Click

        ViewChildForm(frmTaxMaster)
        lblTax.ForeColor = Color.Brown
    End Sub

    Private Sub picPO_Click(sender As Object, e As EventArgs)

        ViewChildForm(frmPurchaseOrder)
        lblPurchaseOrder.ForeColor = Color.Brown


    End Sub

    ''' <summary>
    ''' This group of handlers marks its label White rather than Brown.
    ''' </summary>
    Private Sub picCompany_Click(sender As Object, e As EventArgs) Handles lblCompany.Click

        ViewChildForm(frmCompanyMaster)
        lblCompany.ForeColor = Color.White
    End Sub

    Private Sub picUser_Click(sender As Object, e As EventArgs) Handles lblUser.Click

        ViewChildForm(frmusermaster)
        lblUser.ForeColor = Color.White
    End Sub

    Private Sub pbContactBook_Click(sender As Object, e As EventArgs) Handles lblContactBook.Click

        ViewChildForm(frmContactBook)
        lblContactBook.ForeColor = Color.White

    End Sub

    Private Sub pbEmail_Click(sender As Object, e As EventArgs) Handles lblEmail.Click

        ViewChildForm(frmEmail)
        lblEmail.ForeColor = Color.White

    End Sub

    Private Sub pbCouponMaster_Click(sender As Object, e As EventArgs) Handles lblCouponMaster.Click

        ViewChildForm(frmCouponMaster)
        lblCouponMaster.ForeColor = Color.White
    End Sub

    Private Sub pbDiscount_Click(sender As Object, e As EventArgs) Handles lblDiscount.Click

        ViewChildForm(frmDiscountMaster)
    End Sub

    Private Sub pbPriceList_Click(sender As Object, e As EventArgs) Handles lblProductPriceList.Click

        ViewChildForm(frmPriceList)
        lblProductPriceList.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' The cash-book button opens the same voucher form as lblCashVoucher and marks that label as
    ''' opened.
    ''' </summary>
    Private Sub btnCashBook_Click(sender As Object, e As EventArgs) Handles btnCashBook.Click
        ViewChildForm(frmCashVoucher)
        lblCashVoucher.ForeColor = Color.Brown
    End Sub

    Private Sub picVendorOS_Click(sender As Object, e As EventArgs) Handles lblVendorOS.Click
        ViewChildForm(frmOSVendor)
        lblVendorOS.ForeColor = Color.Brown
    End Sub
    Private Sub pbImportOldData_Click(sender As Object, e As EventArgs) Handles lblImportOldData.Click
        ViewChildForm(frmOldData)
        lblImportOldData.ForeColor = Color.Brown
    End Sub
    Private Sub picReportSale_Click(sender As Object, e As EventArgs) Handles lblReportSale.Click
        ViewChildForm(frmReportSale)
        lblReportSale.ForeColor = Color.Brown
    End Sub

    Private Sub picClientOS_Click(sender As Object, e As EventArgs) Handles lblClientOS.Click
        ViewChildForm(frmOSClient)
        lblClientOS.ForeColor = Color.Brown
    End Sub

    Private Sub pbHelp_Click(sender As Object, e As EventArgs) Handles lblHelp.Click, pbHelp.Click
        ' frmChat's default instance is shown as a separate window, not as an MDI child. TopMost
        ' keeps it above the main form.
        frmChat.Show()
        frmChat.TopMost = True
        lblHelp.ForeColor = Color.Brown
    End Sub
#End Region

#Region "DatabaseUpdation"

    Private Sub picUpdateDB_Click(sender As Object, e As EventArgs) Handles picUpdateDB.Click
        ' The picture and the label both open the database update form; only this picture handler
        ' recolors the label.
        ViewChildForm(frmUpdateDatabase)
        lblUpdateDB.ForeColor = Color.Brown
    End Sub


    Private Sub lblUpdateDB_Click(sender As Object, e As EventArgs) Handles lblUpdateDB.Click

        ViewChildForm(frmUpdateDatabase)

    End Sub

    Private Sub lblNewUpdation_Click(sender As Object, e As EventArgs) Handles lblNewUpdation.Click

        ' Uses frmSoftUpdation's default instance directly as an MDI child instead of going
        ' through ViewChildForm. It also hides the pnlDB dashboard.
        frmSoftUpdation.MdiParent = Me
        frmSoftUpdation.StartPosition = FormStartPosition.CenterParent
        frmSoftUpdation.Show()
        pnlDB.Visible = False

    End Sub
    Private Sub lblReportPurchase_Click(sender As Object, e As EventArgs) Handles lblReportPurchase.Click
        ViewChildForm(frmReportPurchase)
        lblReportPurchase.ForeColor = Color.Brown
    End Sub

    Private Sub lblReportStock_Click(sender As Object, e As EventArgs) Handles lblReportStock.Click
        ViewChildForm(frmReportStock)
        lblReportStock.ForeColor = Color.Brown
    End Sub

    Private Sub lblBarcodeProblem_Click(sender As Object, e As EventArgs) Handles lblBarcodeProblem.Click
        ViewChildForm(frmBarcodeProblem)
        lblBarcodeProblem.ForeColor = Color.Brown
    End Sub

    Private Sub lblPriceChange_Click(sender As Object, e As EventArgs) Handles lblPriceChange.Click
        ViewChildForm(frmPriceChange)
        lblPriceChange.ForeColor = Color.Brown
    End Sub


    Private Sub lblJobCard_Click(sender As Object, e As EventArgs) Handles lblJobCard.Click
        ViewChildForm(frmCallReport)
        lblJobCard.ForeColor = Color.Brown
    End Sub


    Private Sub lblScrap_Click(sender As Object, e As EventArgs) Handles lblScrap.Click
        ViewChildForm(frmScrap)
        lblScrap.ForeColor = Color.Brown
    End Sub

    Private Sub lblPacking_Click(sender As Object, e As EventArgs) Handles lblPacking.Click
        ViewChildForm(frmPacking)
        lblPacking.ForeColor = Color.Brown
    End Sub

    Private Sub lblStockVerification_Click(sender As Object, e As EventArgs) Handles lblStockVerification.Click
        ViewChildForm(frmStockVerification)
        lblStockVerification.ForeColor = Color.Brown
        ' Opening this form also hides the pnlInfo side panel, as do the handlers that follow.
        pnlInfo.Visible = False
    End Sub


    Private Sub lblCompanySetup_Click(sender As Object, e As EventArgs) Handles lblCompanySetup.Click
        ViewChildForm(frmCompanySetup)
        lblCompanySetup.ForeColor = Color.Brown
        pnlInfo.Visible = False
    End Sub

    Private Sub Label34_Click(sender As Object, e As EventArgs) Handles lblGraph.Click
        ViewChildForm(frmGraph)
        lblGraph.ForeColor = Color.Brown
        pnlInfo.Visible = False
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ViewChildForm(frmSoftUpdation)
        lblSoftwareUpdate.ForeColor = Color.Brown
        pnlInfo.Visible = False
    End Sub

    Private Sub lblSoftwareUpdate_Click(sender As Object, e As EventArgs) Handles lblSoftwareUpdate.Click
        ViewChildForm(frmSoftUpdation)
        lblSoftwareUpdate.ForeColor = Color.Brown
        pnlInfo.Visible = False
    End Sub


    Private Sub lblDatabaseUpdate_Click(sender As Object, e As EventArgs) Handles lblDatabaseUpdate.Click
        ViewChildForm(frmDatabaseManage)
        lblDatabaseUpdate.ForeColor = Color.Brown
        pnlInfo.Visible = False
    End Sub

    Private Sub lblDatabaseDesign_Click(sender As Object, e As EventArgs) Handles lblDatabaseDesign.Click
        ViewChildForm(frmDelete)
        lblDatabaseDesign.ForeColor = Color.Brown
        pnlInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Sends the day's summary by SMTP using the host, port, SSL flag and credentials from
    ''' My.Settings. The body comes from getTransDetails. Because of On Error Resume Next, a failing
    ''' step is skipped and the method still returns normally.
    ''' </summary>
    Private Sub sendTransaction()
        On Error Resume Next
        Dim SmtpServer As New SmtpClient
        Dim mail As New MailMessage
        SmtpServer.Credentials = New  _
        Net.NetworkCredential(My.Settings.MailUser, My.Settings.MailPassword)
        SmtpServer.Port = My.Settings.SmtpPort
        SmtpServer.Host = My.Settings.SmtpHost
        SmtpServer.EnableSsl = My.Settings.SmtpSsl
        mail = New MailMessage()
        mail.From = New MailAddress("updates@mailer.example", "s-Retailor ONLINE", Encoding.UTF8)
        Dim a As String = GetColumnData("EmailID", "EmailMaster", "SendIt='DAILY'")

        ' A result of "0" from GetColumnData is treated as having no DAILY recipient, and the
        ' fixed fallback address is used instead.
        If a <> "0" Then
            mail.[To].Add(a)
        Else
            mail.To.Add("updates@mailer.example")
        End If

        ' The subject joins strCompanyName, the values GetHDDSerialNumber returns for drives D and
        ' C, and strVersion.
        mail.Subject = "s-Retailor Today's Summary: " & strCompanyName & " Key: D" & GetHDDSerialNumber("D") & " C" & GetHDDSerialNumber("C") & strVersion
        mail.Body = getTransDetails()
        ' Asks the mail server for a delivery notice only when delivery fails.
        mail.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
        SmtpServer.Send(mail)
    End Sub

    ''' <summary>
    ''' Builds the plain-text summary body in this order: today's sale totals, sale returns,
    ''' purchase totals, one line per Entries log row, then an itemwise sale list. Lines are
    ''' separated by CR LF.
    ''' </summary>
    Private Function getTransDetails() As String
        Dim x As String = ""
        ' The slashes in the format are escaped so a literal "/" is written whatever the culture's
        ' date separator is. GetColumnDataMulti's two sums are split on "~" into str(0) and
        ' str(1).
        Dim str() As String = GetColumnDataMulti("SUM(Grandtotal),SUM(BALANCE)", "SalesInformation", "Date = #" & Format(Today.Date, "MM\/dd\/yyyy") & "#").Split("~")
        Dim saleAmt As String = ""
        Dim saleBal = ""
        If str.Length > 0 Then
            saleAmt = "Grandtotal: " & str(0)
            saleBal = " Balance: " & str(1)
        End If
        ' Quantity < 0 selects return lines, so both the quantity and amount sums here come out
        ' negative.
        Dim str1() As String = GetColumnDataMulti("SUM(Quantity),SUM(Amount)", "SalesInformation,SalesDetail", "SalesInformation.[InvoiceNO]=SalesDetail.[InvoiceNO] AND Date = #" & Format(Today.Date, "MM\/dd\/yyyy") & "# AND Quantity < 0").Split("~")
        Dim saleRtnQty As String = ""
        Dim saleRtnAmt = ""
        If str1.Length > 0 Then
            saleRtnQty = "Qty: " & str1(0)
            saleRtnAmt = " Amount: " & str1(1)
        End If
        Dim str2() As String = GetColumnDataMulti("SUM(Grandtotal),SUM(BALANCE)", "PurchaseInformation", "Date = #" & Format(Today.Date, "MM\/dd\/yyyy") & "#").Split("~")
        Dim purchAmt As String = ""
        Dim purchBal = ""
        If str2.Length > 0 Then
            purchAmt = "Grandtotal: " & str2(0)
            purchBal = " Balance: " & str2(1)
        End If
        ' Every Entries row dated today becomes one line such as "In SalesDetail with ref.No. 12:
        ' <time>: Invoice Edited".
        Dim da2 As New OleDbDataAdapter("SELECT * FROM Entries WHERE Date = #" & Format(Today.Date, "MM\/dd\/yyyy") & "#", con)
        Dim ds2 As New DataSet
        da2.Fill(ds2)
        Dim log As String = ""
        For i = 0 To ds2.Tables(0).Rows.Count - 1
            log &= "In " & ds2.Tables(0).Rows(i).Item("tName").ToString & " with ref.No. " & ds2.Tables(0).Rows(i).Item("BillNo").ToString & ": " & ds2.Tables(0).Rows(i).Item("Time").ToString & ": " & ds2.Tables(0).Rows(i).Item("Description").ToString & Chr(13) + Chr(10)
        Next
        x = "Total Sale: " & saleAmt & saleBal & Chr(13) + Chr(10) & "Total Sale Return: " & saleRtnQty & saleRtnAmt & Chr(13) + Chr(10) & "Total Purchase: " & purchAmt & purchBal & Chr(13) + Chr(10) & "log :" & Chr(13) + Chr(10) & log
        ' Only the itemwise section is inside Try. If it fails, a message box shows the error and
        ' the totals and log already built in x are still returned.
        Try
            ' Groups today's positive-quantity lines by Particulars. The two unnamed aggregates
            ' are read by position: 0 is the amount and 2 is the quantity.
            Dim da1 As New OleDbDataAdapter("SELECT SUM(Amount),Particulars,SUM(Quantity) FROM SalesDetail,SalesInformation WHERE SalesInformation.[InvoiceNo]=SalesDetail.[InvoiceNo] AND Date = #" & Format(Today.Date, "MM\/dd\/yyyy") & "# AND Quantity > 0 GROUP BY Particulars", con)
            Dim ds1 As New DataSet
            da1.Fill(ds1)
            If ds1.Tables(0).Rows.Count > 0 Then
                Dim detailSale As String = "Today's Itemwise sale as below," & Chr(13) + Chr(10)
                For i = 0 To ds1.Tables(0).Rows.Count - 1
                    detailSale &= Chr(13) + Chr(10) & ds1.Tables(0).Rows(i).Item("Particulars").ToString & ": Amount: " & ds1.Tables(0).Rows(i).Item(0).ToString & ": Qty: " & ds1.Tables(0).Rows(i).Item(2).ToString
                Next
                x &= detailSale
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' Assigning to the function name sets the return value.
        getTransDetails = x
    End Function

    Private Sub lblBIM_Click(sender As Object, e As EventArgs) Handles lblBIM.Click
        ViewChildForm(frmBrandStock)
        lblBIM.ForeColor = Color.Brown
    End Sub

    Private Sub lblNotification_Click(sender As Object, e As EventArgs) Handles lblNotification.Click
        ViewChildForm(frmNotification)
        lblNotification.ForeColor = Color.Brown
    End Sub

    Private Sub lblLangConvert_Click(sender As Object, e As EventArgs) Handles lblLangConvert.Click
        ViewChildForm(frmLangConvert)
        lblLangConvert.ForeColor = Color.Brown
    End Sub

    Private Sub lblRepair_Click(sender As Object, e As EventArgs) Handles lblRepair.Click
        ViewChildForm(frmRepair)
        lblRepair.ForeColor = Color.Brown
    End Sub

    Private Sub lblPrintBarcode_Click(sender As Object, e As EventArgs) Handles lblPrintBarcode.Click
        ' This label opens frmPriceChange, the same form as lblPriceChange.
        ViewChildForm(frmPriceChange)
        lblPrintBarcode.ForeColor = Color.Brown
    End Sub

    Private Sub lblDesignLabel_Click(sender As Object, e As EventArgs) Handles lblDesignLabel.Click
        ViewChildForm(frmBarcodeSetting)
        lblDesignLabel.ForeColor = Color.Brown
    End Sub

#End Region


#Region "PurchaseItems"

    Private Sub lblPurchaseStockwise_Click(sender As Object, e As EventArgs) Handles lblPurchaseStockwise.Click
        ViewChildForm(frmPurchaseStockwise)
        lblPurchaseStockwise.ForeColor = Color.Brown
    End Sub

    Private Sub lblPurchase_Click(sender As Object, e As EventArgs) Handles lblPurchase.Click
        ' Unlike the other purchase entries, this handler shows pnlPurchase without hiding
        ' pnlSale.
        ViewChildForm(frmPurchaseItem)
        lblPurchase.ForeColor = Color.Brown
        pnlPurchase.Visible = True
        pnlPurchase.BringToFront()
    End Sub



    Private Sub lblPurchaseSize_Click(sender As Object, e As EventArgs) Handles lblPurchaseSize.Click
        ViewChildForm(frmPurchaseSize)
        lblPurchaseSize.ForeColor = Color.Brown
        pnlPurchase.Visible = True
        pnlSale.Visible = False
        pnlPurchase.BringToFront()
    End Sub


    Private Sub lblPurchaseReturn_Click(sender As Object, e As EventArgs) Handles lblPurchaseReturn.Click
        ViewChildForm(frmPurchaseReturn)
        lblPurchaseReturn.ForeColor = Color.Brown
        pnlPurchase.Visible = True
        pnlSale.Visible = False
        pnlPurchase.BringToFront()
    End Sub

    Private Sub lblPurchaseOrder_Click(sender As Object, e As EventArgs) Handles lblPurchaseOrder.Click
        ViewChildForm(frmPurchaseOrder)
        lblPurchaseOrder.ForeColor = Color.Brown
        pnlPurchase.Visible = True
        pnlSale.Visible = False
        pnlPurchase.BringToFront()
    End Sub

#End Region

    Private Sub lblHotel_Click(sender As Object, e As EventArgs) Handles lblHotel.Click
        ' Opens the counter form and shows the sale panel without hiding the purchase panel.
        ViewChildForm(frmCounter)
        lblHotel.ForeColor = Color.Brown
        pnlSale.Visible = True
    End Sub


    ''' <summary>
    ''' Downloads a '|'-separated status text from My.Settings.UpdateUrl. If the second field
    ''' differs from strVersion, it shows the sixth field on lblSoftwareUpdate and starts Timer3.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Dim request As WebRequest = WebRequest.Create(My.Settings.UpdateUrl)

        Dim responseText As String = ""
        Dim responseArray As String()
        Dim info As New List(Of String)()
        Dim productCode As String = "M1234_"
        Dim appName As String = "s-Hotel"
        Dim dlname As String = Convert.ToString(Application.StartupPath & "\") & appName & ".exe"
        Dim patchExe As String = Application.StartupPath + "\update.exe"

        Try
        ' The nested Using blocks close the reader, stream and response in reverse order, even if
        ' reading throws.
        Using response As WebResponse = request.GetResponse()
            Using stream As Stream = response.GetResponseStream()
                Using sr As New StreamReader(stream)
                    responseText = sr.ReadToEnd()
                End Using
            End Using
        End Using
        Catch ex As WebException
            ' A WebException, such as no network, just ends this tick. Other exception types are
            ' not caught here.
            Exit Sub
        End Try
        responseArray = responseText.Split("|"c)
        For Each line As String In responseArray
            info.Add(line)
        Next

        ' Count > 5 guarantees that info(1) and info(5) exist, and AndAlso skips the version
        ' compare otherwise. For "a|2.0|b|c|d|New build", info(1) is "2.0" and info(5) is "New
        ' build".
        If info.Count > 5 AndAlso Not strVersion.Equals(info(1)) Then
            lblSoftwareUpdate.Text = info(5)
            lblSoftwareUpdate.BringToFront()
            lblSoftwareUpdate.Visible = True
            ' Timer3 flashes lblNewUpdation's background, not lblSoftwareUpdate.
            Timer3.Enabled = True
        End If

    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        BlinkControl(lblSoftwareUpdate)
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        ' Swaps the background between two colors. If the label starts with any other color,
        ' neither branch matches and it never changes.
        If lblNewUpdation.BackColor = Color.MediumSlateBlue Then
            lblNewUpdation.BackColor = Color.Red
        ElseIf lblNewUpdation.BackColor = Color.Red Then
            lblNewUpdation.BackColor = Color.MediumSlateBlue
        End If
    End Sub

    ''' <summary>
    ''' Runs only when no ProductPriceList row has a non-empty Barcode. It then copies each
    ''' product's barcode from ProductMaster, matched by ProductID. Rows with a Null barcode fail
    ''' the &lt;&gt;'' test and are not counted, so a table holding only Nulls still gets the copy.
    ''' </summary>
    Private Sub UpdateDBValues()

        If GetColumnData("COUNT(*)", "ProductPriceList", "Barcode <>''") = "0" Then
            Dim cmdPPL As New OleDbCommand("UPDATE ProductPriceList INNER JOIN ProductMaster ON ProductPriceList.ProductID= ProductMaster.ProductID SET ProductPriceList.Barcode = [ProductMaster].[Barcode]", con)
            cmdPPL.ExecuteNonQuery()
        End If

    End Sub
End Class
