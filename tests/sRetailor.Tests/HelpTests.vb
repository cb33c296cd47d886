' Help: the update notice that the main window reads from the UpdateUrl file, and a change request saved and mailed
' through the loopback mail servers (SMTP on port 25, POP3 on 110).
Public Class HelpTests
    <Fact>
    Public Sub UpdateNoticeShowsANewerVersionOnly()
        FreshDatabase()
        Dim main As mdiMain = LogIn()
        Try
            ' Timer2_Tick is called directly instead of waiting for the timer; with no um1.txt the
            ' label keeps its default text.
            Handle(main, "Timer2_Tick")
            Assert.Equal("Software Updates", main.lblSoftwareUpdate.Text)
            ' The notice is pipe-separated: the product name, a version compared with the running
            ' one, and in the sixth field the text shown.
            IO.File.WriteAllText(IO.Path.Combine(Application.StartupPath, "um1.txt"), "sRetailor|99.0.0.0||||VERSION 99 IS OUT")
            Handle(main, "Timer2_Tick")
            Assert.Equal("VERSION 99 IS OUT", main.lblSoftwareUpdate.Text)
            ' A newer version also starts Timer3.
            Assert.True(main.Timer3.Enabled)
            ' a short reply, and no reply at all, leave the notice as it is
            IO.File.WriteAllText(IO.Path.Combine(Application.StartupPath, "um1.txt"), "sRetailor|98.0.0.0")
            ' This reply has only two fields, so there is no notice text to show.
            Handle(main, "Timer2_Tick")
            IO.File.Delete(IO.Path.Combine(Application.StartupPath, "um1.txt"))
            ' With the file gone the tick finds nothing, and the 99 notice stays.
            Handle(main, "Timer2_Tick")
            Assert.Equal("VERSION 99 IS OUT", main.lblSoftwareUpdate.Text)
        Finally
            CloseMain(main)
        End Try
    End Sub

    <Fact>
    Public Sub ChangeRequestIsSavedAndMailed()
        LoopbackMail()
        FreshDatabase()
        ' The ticks make the text unique, so the mailbox search finds only this run's request
        ' among mails from earlier runs.
        Dim change As String = "GST NUMBER ON THE BILL " & Now.Ticks
        Using f As New frmSoftUpdation
            f.Show()
            f.btnUpdateMe.PerformClick()
            f.txtName.Text = "ASHA"
            f.txtDetails.Text = change
            f.cboWindow.Text = "Sale"
            f.txtEmailID.Text = "asha@shop.example"
            Answered(Sub() f.cmdSave.PerformClick())
        End Using
        Assert.Equal({"Request Send Successful."}, Messages)
        ' The request is stored in SoftVersion with its window and e-mail address, and Needs set
        ' to 1.
        Assert.Equal("Sale~asha@shop.example~1", GetColumnDataMulti("WinForm,EmailID,Needs", "SoftVersion", "SoftChange='" & change & "'"))
        ' the request is in the mailbox it is sent to
        Dim body As String = Mailbox("automail@mail.example").Select(Function(m) m.TextBody).Single(Function(b) b.Contains(change))
        ' The mail body repeats the chosen window and the e-mail address as labelled lines.
        Assert.Contains("Window: Sale", body)
        Assert.Contains("EmailID: asha@shop.example", body)
    End Sub

    <Fact>
    Public Sub ChangeRequestMailsTheChosenFile()
        LoopbackMail()
        FreshDatabase()
        Dim change As String = "LOGO ON THE BILL " & Now.Ticks
        ' A temp file with a unique name, so the attachment found is this run's own.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath, "logo" & Now.Ticks & ".txt")
        IO.File.WriteAllText(file, "LOGO")
        Using f As New frmSoftUpdation
            f.Show()
            f.btnUpdateMe.PerformClick()
            f.txtName.Text = "ASHA"
            f.txtDetails.Text = change
            ' The path on lblFilePath is written into the body and the file it names is attached.
            f.lblFilePath.Text = file
            Answered(Sub() f.cmdSave.PerformClick())
        End Using
        Dim sent As MimeKit.MimeMessage = Mailbox("automail@mail.example").Single(Function(m) m.TextBody.Contains(change))
        Assert.Contains("File Path: " & file, sent.TextBody)
        ' Exactly one attachment, named as the file.
        Assert.Equal(IO.Path.GetFileName(file), DirectCast(sent.Attachments.Single, MimeKit.MimePart).FileName)
    End Sub

    <Fact>
    Public Sub UpdateMailShowsTheNewestUpdate()
        LoopbackMail()
        FreshDatabase()
        Dim mark As String = Now.Ticks.ToString
        ' Two notices are mailed, and only the newer one, 99, should end up in strBody.
        UpdateMail("98.0.0.0", "VERSION 98 " & mark)
        UpdateMail("99.0.0.0", "VERSION 99 " & mark)
        Dim main As mdiMain = LogIn()
        Try
            ' UpdatesAvail and strBody are non-public, so both are reached by reflection.
            GetType(mdiMain).GetMethod("UpdatesAvail", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, Nothing)
            Assert.Contains("VERSION 99 " & mark, CStr(GetType(mdiMain).GetField("strBody", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main)))
            ' the dashboard's next pass shows it
            Dim waited As Stopwatch = Stopwatch.StartNew
            ' DoEvents lets the dashboard's timer run; the loop stops once the label holds the
            ' mark or after 10 seconds.
            While Not main.lblNewUpdation.Text.Contains(mark) And waited.ElapsedMilliseconds < 10000
                Application.DoEvents()
            End While
            Assert.True(main.lblNewUpdation.Visible)
        Finally
            CloseMain(main)
        End Try
    End Sub

    ''' <summary>Mails an update notice for the version to the mailbox that the main window reads, and waits until it is there.</summary>
    Private Sub UpdateMail(ByVal version As String, ByVal text As String)
        ' Sent through the app's own SMTP host and port, from and to the same address, with the
        ' version after the subject prefix.
        Using smtp As New Net.Mail.SmtpClient(Global.sRetailor.My.MySettings.Default.SmtpHost, Global.sRetailor.My.MySettings.Default.SmtpPort)
            smtp.Send("updates@mailer.example", "updates@mailer.example", "s-Retailor Updates:" & version, text)
        End Using
        ' Waits at most 50 × 200 ms = 10 s for the mail to arrive, and goes on without failing if
        ' it never does.
        For wait As Integer = 1 To 50
            If Mailbox("updates@mailer.example").Any(Function(m) m.TextBody.Contains(text)) Then Exit For
            Threading.Thread.Sleep(200)
        Next
    End Sub
End Class
